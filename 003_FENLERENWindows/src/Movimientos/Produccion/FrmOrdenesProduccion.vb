' Edits a production order: header lookups for client, delegation, article, variant, formula and
' work centre feed the validation handlers, and a grid holds the estimated material consumption.
' Changing the formula, variant, centre or units rebuilds that grid from the formula's estimate,
' but only while no grid line has a consumed quantity above zero. Grid cells for article and
' variant are checked against lookups scoped to each row's article, and the article cell also
' accepts barcodes. The constructor applies company preferences once. Print, preview, PDF export
' and e-mail all need AskForSave to pass first, and cloning needs a saved, loaded record.
Option Explicit On

Imports System.ComponentModel

Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Windows.Cache.Plantillas
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Validations

Imports Pribeza.IO

Imports CrystalDecisions.Shared
Imports FENLEREN.Data.Maestros.Produccion


Namespace Movimientos.Produccion
    Partial Public Class FrmOrdenesProduccion
        Inherits BaseWindow

#Region "Código propio de la ventana"

        ''' <summary>
        ''' The designer-created controls must exist before they are configured, so
        ''' InitializeComponent runs first. The current company's preferences then set article code
        ''' length on both article lookups and decimals on every unit field. Variant,
        ''' unit-of-measure and per-line warehouse controls are hidden when the company does not
        ''' manage them. This is skipped at design time, where Preferences cannot be relied on.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            ' ESTA LLAMADA ES EXIGIDA POR EL DISEÑADOR.
            InitializeComponent()

            If LicenseManager.UsageMode <> LicenseUsageMode.Designtime Then
                ToolStripManager.Merge(SecondaryStrip, MainStrip)
                TArticulos.FixedLenght = Preferences.CurrentEmpresa.CdArFixed
                TArticulos.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars
                TArticulosConsumo.FixedLenght = Preferences.CurrentEmpresa.CdArFixed
                TArticulosConsumo.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars

                ClUnidades.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                ' The column's summary (totals) cell is a separate numeric cell, so it needs the
                ' same decimals set explicitly to match the column.
                CType(ClUnidades.SummaryCell, Pribeza.WinForms.DgvNumericCell).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                ClConsumidas.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                CType(ClConsumidas.SummaryCell, Pribeza.WinForms.DgvNumericCell).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                TxtUnidades.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                TxtFabricadas.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                TxtRechazadas.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades

                ClUndMedida.Visible = Preferences.CurrentEmpresa.GestionaUdMedida
                ClVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
                ClDescripcionVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
                ClAlmacen.Visible = Preferences.CurrentEmpresa.AlmacenPorLinea
                ClDescripcionAlmacen.Visible = Preferences.CurrentEmpresa.AlmacenPorLinea
                LblUndMedida.Visible = Preferences.CurrentEmpresa.GestionaUdMedida
                CmbUndMedida.Visible = Preferences.CurrentEmpresa.GestionaUdMedida
                TxtVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
                CmdBuscarVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
                TxtDescripcionVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
                LblVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
                LblDescripcionVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
                ' The header combo and the grid column both list units from the "UnidMedidas"
                ' table in the current schema, showing "Nombre".
                CmbUndMedida.LoadTable(Preferences.CurrentSchema, "UnidMedidas", "Nombre")
                ClUndMedida.LoadTable(Preferences.CurrentSchema, "UnidMedidas", "Nombre")
            End If
        End Sub

        ''' <summary>
        ''' Focuses the order code and fills the print, preview, PDF and e-mail dropdowns with the
        ''' cached production-order templates before the base load runs; design mode skips both.
        ''' </summary>
        Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
            If DesignMode = False Then
                TxtCodigo.Select()
                Cache.Plantillas.CachePlantillas.TemplateToToolStrip(TipoPlantillas.OrdenProduccion, CmdPrint, CmdPrintPreview, CmdExportPDF, CmdSendMail)
            End If
            MyBase.OnLoad(e)
        End Sub


#Region "Edição de campos ocultos"

        Private Sub Field_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                TxtCliente.Validated, TxtArticulo.Validated, TxtCentro.Validated, TxtFormula.Validated, TxtVariante.Validated

            ' Clears the icon left by the ValidationFails handler once the field validates.
            ErrorProvider.SetError(CType(sender, Control), Nothing)
        End Sub

#End Region
#Region "Eventos de artículo, variante y cliente"

        ''' <summary>
        ''' When the typed article exists and differs from the previous value, the unit-of-measure
        ''' combo defaults to that article's unit. Re-validating the same article keeps a unit the
        ''' user chose by hand.
        ''' </summary>
        Private Sub TxtArticulo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtArticulo.Validating
            If TArticulos.Read(TxtArticulo.Text) AndAlso TArticulos.Found Then
                If TxtArticulo.LastValue <> TArticulos.ID Then
                    CmbUndMedida.DataBaseValue = TArticulos.UndMedida
                End If
            End If
        End Sub

        Private Sub TxtDescripción_ValidationFails( _
                                ByVal sender As Object, _
                                ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles _
            TxtCliente.ValidationFails, TxtFormula.ValidationFails, _
            TxtArticulo.ValidationFails, TxtCentro.ValidationFails

            ' Negative padding pulls the error icon 20 pixels back over the control instead of
            ' beside it.
            ErrorProvider.SetIconPadding(CType(sender, Control), -20)
            ' Any failure reason other than a missing mandatory value is reported as a code not
            ' found in the database.
            If e.FailReason = Pribeza.WinForms.ValidationFailsReason.MissingMandatoryField Then
                ErrorProvider.SetError(CType(sender, Control), "Este campo es obligatorio")
            Else
                ErrorProvider.SetError(CType(sender, Control), "El código proporcionado no existe en la base de datos")
            End If
        End Sub

        Private Sub DgvConsumosEstimados_CellValidated(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DGVConsumosEstimados.CellValidated
            ' Clears the cell error set during validation once the cell passes.
            DGVConsumosEstimados.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
        End Sub

        Private Sub DgvConsumosEstimados_CellValidating( _
                            ByVal sender As Object, _
                            ByVal e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DGVConsumosEstimados.CellValidating

            ' Only the article and variant columns get custom checks here; other columns rely on
            ' the grid's own validation and the CellValidationFails messages.
            If e.ColumnIndex = ClArticulos.ColumnIndex Then
                ValidateArticulo(e)
            ElseIf e.ColumnIndex = ClVariante.ColumnIndex Then
                ValidateVariante(e)
            End If
        End Sub

        Private Sub DgvConsumosEstimados_CellValidationFails( _
                            ByVal sender As Object, _
                            ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DGVConsumosEstimados.CellValidationFails

            ' Article and warehouse cells share messages built from the column title; for example,
            ' a missing article gives "El Código de <title> es un campo obligatorio.". The variant
            ' and unit columns use fixed texts.
            If e.ColumnIndex = ClArticulos.ColumnIndex OrElse _
                e.ColumnIndex = ClAlmacen.ColumnIndex Then

                If e.FailReason = Pribeza.WinForms.ValidationFailsReason.MissingMandatoryField Then
                    DGVConsumosEstimados.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                        String.Format("El Código de {0} es un campo obligatorio.", _
                                    DGVConsumosEstimados.Columns(e.ColumnIndex).ColumnTitle)
                ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.InvalidData Then
                    DGVConsumosEstimados.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                        String.Format("El Código {0} que ha indicado no existe en la base de datos.", _
                                      DGVConsumosEstimados.Columns(e.ColumnIndex).ColumnTitle)
                End If
            ElseIf e.ColumnIndex = ClVariante.ColumnIndex Then
                DGVConsumosEstimados.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                    "El código de variante que ha indicado no existe en la base de datos"
            ElseIf e.ColumnIndex = ClUndMedida.ColumnIndex Then
                DGVConsumosEstimados.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                        "La unidad de medida es un campo obligatorio"
            End If
        End Sub

        Private Sub DgvConsumosEstimados_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVConsumosEstimados.Enter
            ' Scopes the consumption variant lookup to the article on the grid's current row, so a
            ' variant typed in that row is searched under the right article.
            TVariantesConsumo.Articulo = CStr(DGVConsumosEstimados.Rows(DGVConsumosEstimados.Row).Cells(ClArticulos).Value)
        End Sub

        Private Sub DgvConsumosEstimados_RowEnter(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DGVConsumosEstimados.RowEnter
            ' Same scoping as on Enter, but for the row being entered, so it stays right as the
            ' user moves between lines.
            TVariantesConsumo.Articulo = CStr(DGVConsumosEstimados.Rows(e.RowIndex).Cells(ClArticulos).Value)
        End Sub

        Private Sub DgvConsumosEstimados_UpdateSummaryCell(ByVal sender As Object, ByVal e As Pribeza.WinForms.UpdateSummaryEventArgs) Handles DGVConsumosEstimados.UpdateSummaryCell
            If e.ColumnIndex = ClArticulos.ColumnIndex Then
                ' The article column's summary shows the row count minus one; for example, 4 rows
                ' in the grid give "3 Lineas".
                DGVConsumosEstimados.Columns(ClArticulos.ColumnIndex).SummaryCell.Value = _
                    CStr(DGVConsumosEstimados.Rows.Count - 1) & " Lineas"
            End If
        End Sub

        ''' <summary>
        ''' A non-empty variant is left-padded with zeros to two characters before the lookup, so
        ''' "5" is read as "05". Marking the event handled replaces the grid's default check. A
        ''' missing or Bloqueado variant cancels the edit with a message; otherwise the description
        ''' is filled and the cell gets the stored ID. An empty value is left to the grid. The
        ''' arguments are ByRef so these changes reach the caller.
        ''' </summary>
        Private Sub ValidateVariante(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
            If e.NewValue <> String.Empty Then
                TVariantesConsumo.Read(e.NewValue.ToString.PadLeft(2, "0"c))
                e.Handled = True
                If Not TVariantesConsumo.Found Then
                    DGVConsumosEstimados.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                        "No se ha encontrado el código de variante especificado."
                    e.Cancel = True
                ElseIf TVariantesConsumo.Obsoleto = Obsolescencias.Bloqueado Then
                    DGVConsumosEstimados.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                        "El código de variante que ha proporcionado se encuentra obsoleto."
                    e.Cancel = True
                Else
                    DGVConsumosEstimados.Rows(e.RowIndex).Cells(ClDescripcionVariante).Value = TVariantesConsumo.Nombre
                    e.NewValue = TVariantesConsumo.ID
                End If
            End If
        End Sub

        ''' <summary>
        ''' The cell value may be a plain article code or a scanned barcode. For the code path,
        ''' companies with fixed-length codes get zero padding; for example, "42" with CdArChars 6
        ''' becomes "000042". UnPackEan128 parses the raw value into lot and expiry temporaries. The
        ''' barcode read may also fill the unit, variant code and quantity.
        ''' </summary>
        Private Sub ValidateArticulo(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
            If e.NewValue <> String.Empty Then
                ' Necesita un tratamiento especial, ya que se puede usar un lector de código de barras.
                ' Finalmente, el sistema comprueba que todos los datos son correctos y que existe lo que se está pidiendo 
                ' en las tablas correspondientes, y si todo está en orden deja el valor procesado en las celdas
                Dim Codigo As String = CStr(e.NewValue)

                If Preferences.CurrentEmpresa.CdArFixed = True Then
                    Codigo = Codigo.PadLeft(CInt(Preferences.CurrentEmpresa.CdArChars), "0"c)
                End If

                Dim CantidadTemp As Decimal = 0
                Dim UMTemp As String = String.Empty
                Dim CodigoVar As String = Nothing
                Dim LoteTemp As String = String.Empty
                Dim CaducidadTemp As Date?

                Validations.UnPackEan128(e.NewValue, LoteTemp, CaducidadTemp)

                ' OrElse means the padded-code lookup runs only when the barcode read returns
                ' False. If both return False, nothing is handled and the edit proceeds unchanged.
                If TArticulosConsumo.ReadByBarcode(e.NewValue, UMTemp, CodigoVar, CantidadTemp) OrElse TArticulosConsumo.Read(Codigo) Then
                    If TArticulosConsumo.Found = False Then
                        DGVConsumosEstimados.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
                        e.Cancel = True
                        e.Handled = True
                    Else
                        ' The typed text is replaced by the article ID, so a scanned barcode is
                        ' stored as the article code. The comparison below therefore uses the ID.
                        e.NewValue = TArticulosConsumo.ID()
                        e.Handled = True
                        If TArticulosConsumo.Obsoleto = Obsolescencias.Bloqueado Then
                            DGVConsumosEstimados.Rows(e.RowIndex).Cells(ClArticulos).ErrorText = "El artículo indicado está marcado como obsoleto."
                            e.Cancel = True
                        Else
                            ' Si no hay cambios de Artículo o Variante entonces no hace nada, para evitar
                            ' sobrescribir posibles datos modificados manualmente
                            With DGVConsumosEstimados.Rows(e.RowIndex)
                                ' Row details are rewritten only when the article differs from the
                                ' cell's current value, or when the barcode carried a variant
                                ' different from the row's. Re-validating the same article
                                ' therefore leaves edited description, unit and quantity alone.
                                If .Cells(ClArticulos).Value <> e.NewValue OrElse (CodigoVar IsNot Nothing AndAlso .Cells(ClVariante).DataValue <> CodigoVar) Then
                                    .Cells(ClDescripcionArticulos).Value = TArticulosConsumo.ComputedName

                                    If Preferences.CurrentEmpresa.GestionaVariantes Then
                                        ' The variant lookup is scoped to the new article before
                                        ' reading the barcode's variant. For a plain code
                                        ' CodigoVar stays Nothing, and that is what the variant
                                        ' cell receives.
                                        TVariantesConsumo.Articulo = CStr(e.NewValue)
                                        TVariantesConsumo.Read(CodigoVar)
                                        .Cells(ClVariante).DataValue = CodigoVar
                                        .Cells(ClDescripcionVariante).DataValue = TVariantesConsumo.Nombre
                                    End If
                                    'Si la unidad de medida no está definida, la calcula
                                    .Cells(ClUndMedida).DataValue = If(String.IsNullOrEmpty(UMTemp), TArticulosConsumo.UndMedida, UMTemp)

                                    ' Units take CantidadTemp, which starts at 0 and changes only
                                    ' if the barcode read supplies a quantity. Typing a different
                                    ' plain code therefore resets the line's units to 0.
                                    .Cells(ClUnidades).Value = CantidadTemp
                                End If
                            End With

                        End If
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' After a record loads, the variant lookup is scoped to the loaded article and the
        ''' delegation lookup to the loaded client. When a formula is found, the variant field
        ''' becomes read-only and untabbable unless the formula allows changing it. This happens
        ''' before the base handler continues.
        ''' </summary>
        Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)
            TVariantes.Articulo = TxtArticulo.Text
            TDelegaciones.Cliente = TxtCliente.Text

            If TFormulasEscandallo.Found Then
                TxtVariante.ReadOnly = Not TFormulasEscandallo.VarianteModificable
                TxtVariante.TabStop = TFormulasEscandallo.VarianteModificable
            End If

            MyBase.OnDBLoadFields(e)
        End Sub

        Private Sub TxtArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtArticulo.TextChanged
            ' Keeps the header variant lookup scoped to whatever article is typed, keystroke by
            ' keystroke.
            TVariantes.Articulo = TxtArticulo.Text
        End Sub

        Private Sub TxtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCliente.TextChanged
            ' Keeps the delegation lookup scoped to the typed client, so delegation codes are
            ' resolved under it.
            TDelegaciones.Cliente = TxtCliente.Text
        End Sub

        Private Sub TxtCliente_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtCliente.Validating
            ' A Warning lock shows the warning icon and text but lets focus leave. A Disable lock
            ' shows an error, selects the text and cancels, keeping focus on the client. Any other
            ' lock type clears the warning. Padding of minus icon width minus 2 places the icon
            ' inside the control's right edge.
            Select Case TClientes.TipoBloqueo
                Case LockTypes.Warning
                    WarningProvider.SetIconPadding(TxtCliente, ErrorProvider.Icon.Width * (-1) - 2)
                    WarningProvider.SetError(CType(sender, Control), "Advertencia de cliente:" & vbCrLf & TClientes.TextoBloqueo)
                    ErrorProvider.SetError(CType(sender, Control), Nothing)
                Case LockTypes.Disable
                    ErrorProvider.SetIconPadding(TxtCliente, ErrorProvider.Icon.Width * (-1) - 2)
                    ErrorProvider.SetError(CType(sender, Control), "Bloqueo de cliente:" & vbCrLf & TClientes.TextoBloqueo)
                    WarningProvider.SetError(CType(sender, Control), Nothing)
                    TxtCliente.SelectAll()
                    e.Cancel = True
                Case Else
                    WarningProvider.SetError(CType(sender, Control), Nothing)
            End Select
        End Sub

        Private Sub TxtDelegacion_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtDelegacion.Validating
            ' A non-empty delegation whose work is flagged as finished keeps focus here with an
            ' error; an empty delegation is never blocked.
            If TxtDelegacion.Text <> String.Empty AndAlso TDelegaciones.ObraFinalizada Then
                ErrorProvider.SetIconPadding(TxtDelegacion, ErrorProvider.Icon.Width * (-1) - 2)
                ErrorProvider.SetError(CType(sender, Control), "La delegación ha sido marcada como ""Finalizada""")
                TxtDelegacion.SelectAll()
                e.Cancel = True
            End If
        End Sub


#End Region

#Region "Cálculo de consumos"

        ''' <summary>
        ''' Shared by formula, variant and centre. Whenever a formula is typed, variant editability
        ''' follows that formula. Recalculation runs only when the sender's value differs from its
        ''' last value and it no longer has focus. On failure the message goes on the sender and
        ''' validation is cancelled. The sender is used late-bound through Object.
        ''' </summary>
        Private Sub TxtFormula_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtFormula.Validating, TxtVariante.Validating, TxtCentro.Validating
            If TxtFormula.Text <> String.Empty Then
                TxtVariante.ReadOnly = Not TFormulasEscandallo.VarianteModificable
                TxtVariante.TabStop = TFormulasEscandallo.VarianteModificable
            End If

            If sender.LastValue <> sender.Text AndAlso Not sender.Focused Then
                'Lanzar cálculo
                Dim Msg As String = String.Empty
                If RecalculoEstimacionConsumo(Msg) = False Then
                    ErrorProvider.SetIconPadding(CType(sender, Control), _
                                        ErrorProvider.Icon.Width * (-1) - 2)
                    ErrorProvider.SetError(CType(sender, Control), Msg)
                    sender.SelectAll()
                    e.Cancel = True
                End If
            End If
        End Sub

        ''' <summary>
        ''' Every units change recalculates at once. On failure the error is shown and the text
        ''' selected, but the new value is kept, so the grid keeps its previous lines.
        ''' </summary>
        Private Sub TxtUnidades_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUnidades.ValueChanged
            Dim Msg As String = String.Empty
            If RecalculoEstimacionConsumo(Msg) = False Then
                ErrorProvider.SetIconPadding(TxtUnidades, ErrorProvider.Icon.Width * (-1) - 2)
                ErrorProvider.SetError(TxtUnidades, Msg)
                TxtUnidades.SelectAll()
            Else
                ErrorProvider.SetError(TxtUnidades, Nothing)
            End If
        End Sub

        ''' <summary>
        ''' Returns True without touching the grid when no formula is found or the centre is empty.
        ''' Otherwise it refuses (False, reason in Msg) if any line has consumed units above zero,
        ''' and if none do it clears the grid and adds one line per row of the formula's estimate.
        ''' Or is not short-circuiting, so both conditions are always evaluated. Msg is "Ok" only on
        ''' the rebuild path.
        ''' </summary>
        Private Function RecalculoEstimacionConsumo(ByRef Msg As String) As Boolean
            If Not TFormulasEscandallo.Found Or TxtCentro.Text = "" Then
                'No se ha indicado fórmula
                Return True
            Else
                'Si hay al menos una línea de consumos leidos, no se puede recalcular el escandallo
                For Each Linea As Pribeza.WinForms.DGVRow In DgvConsumosEstimados.Rows
                    ' For example, one line with 2.5 consumed units stops the recalculation and
                    ' leaves every grid line as it was.
                    If Linea.Cells(ClConsumidas.ColumnIndex).DataValue > 0 Then
                        Msg = "Hay materiales consumidos en la orden de producción, no se puede cambiar la Fórmula de escandallo."
                        Return False
                    End If
                Next

                'Volver a generar la tabla de consumos estimados
                DgvConsumosEstimados.Rows.Clear()
                ' The estimate is requested for the centre code, the variant text (possibly empty)
                ' and the current units value.
                Dim Dt As DataTable = TFormulasEscandallo.GetEstimacionConsumo(TxtCentro.Text, TxtVariante.Text, TxtUnidades.Value)
                For Each Fila As DataRow In Dt.Rows()
                    LoadLineaConsumo(DgvConsumosEstimados.Rows.Add(), Fila)
                Next
                Msg = "Ok"
                Return True
            End If

        End Function

        ''' <summary>
        ''' Copies one estimate row into a grid line. Variant, variant name and warehouse name may
        ''' be DBNull and then stay empty. Article, article name, warehouse, unit and units are
        ''' assigned as they come, so those columns must exist in the table.
        ''' </summary>
        Private Sub LoadLineaConsumo(ByVal Item As Pribeza.WinForms.DGVRow, ByVal DR As DataRow)
            Item.Cells(ClArticulos).Value = DR("Articulo")
            Item.Cells(ClDescripcionArticulos).Value = DR("NombreArticulo")
            If Not IsDBNull(DR("Variante")) Then Item.Cells(ClVariante).Value = DR("Variante")
            If Not IsDBNull(DR("NombreVariante")) Then Item.Cells(ClDescripcionVariante).Value = DR("NombreVariante")
            Item.Cells(ClAlmacen).Value = DR("Almacen")

            If Not IsDBNull(DR("NombreAlmacen")) Then Item.Cells(ClDescripcionAlmacen).Value = DR("NombreAlmacen")
            Item.Cells(ClUndMedida).DataValue = DR("UndMedida")
            Item.Cells(ClUnidades).Value = DR("Unidades")
        End Sub

#End Region

#End Region

#Region "Code for Printing"

        Private Sub CmdExportPDF_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdExportPDF.DropDownItemClicked
            ' Each output handler closes the dropdown first, runs only if AskForSave allows it,
            ' and picks the template from the clicked item's Tag.
            CmdExportPDF.DropDown.Close()
            If AskForSave(SaveReasons.ExportPDF) Then
                If PrintHelper.ExportToDisk(TOrdenesProduccion.ID, ExportFormatType.PortableDocFormat, _
                                          CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag))) Then
                    ' The confirmation appears only when ExportToDisk reports success.
                    MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End Sub

        ''' <summary>
        ''' A single helper bound to production-order templates is shared by the print, preview, PDF
        ''' and e-mail handlers. As a field initializer it exists before the constructor body runs.
        ''' </summary>
        Private PrintHelper As New PrintHelper(TipoPlantillas.OrdenProduccion)

        Private Sub CmdPrint_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdPrint.DropDownItemClicked
            CmdPrint.DropDown.Close()
            If AskForSave(SaveReasons.Print) Then PrintHelper.Print(TOrdenesProduccion.ID, CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
        End Sub

        Private Sub CmdPrintPreview_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdPrintPreview.DropDownItemClicked
            CmdPrintPreview.DropDown.Close()
            If AskForSave(SaveReasons.PrintPreview) Then PrintHelper.PrintPreview(TOrdenesProduccion.ID, CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
        End Sub

        Private Sub CmdSendMail_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdSendMail.DropDownItemClicked
            CmdSendMail.DropDown.Close()
            If AskForSave(SaveReasons.SendEmail) Then
                Using DlgEmail As New DlgSelectEMail()
                    ' Offers the client's and delegation's addresses. A Nothing result means the
                    ' user chose no recipients, and nothing is sent.
                    Dim SelectedEmails As MAPI.Recipient() = DlgEmail.ShowClientes(TClientes.ID, TDelegaciones.ID, TDelegaciones.email, TClientes.Email)
                    If SelectedEmails IsNot Nothing Then
                        PrintHelper.SendByEmail(TOrdenesProduccion.ID, ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)), SelectedEmails)
                    End If
                End Using
            End If
        End Sub

#End Region


        ''' <summary>
        ''' Duplicates the current order under a new code. With unsaved changes the user may decline
        ''' and abort; otherwise Save must succeed before a loaded record is required.
        ''' </summary>
        Private Sub TsCloneOrden_Click(sender As Object, e As System.EventArgs) Handles TsCloneOrden.Click
            Dim NewId As String = String.Empty
            If Modified AndAlso MessageBox.Show("Debe guardar los cambios pendientes antes de duplicar la Orden de Producción. ¿Desea guardarlos ahora?", _
                                                "¿Guardar cambios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                                MessageBoxDefaultButton.Button1) = DialogResult.No Then _
                Return

            If Not Save() Then Return

            If Not DB.Found Then
                MessageBox.Show("Debe seleccionar la Orden de Producción que desea copiar.", "Seleccione una Orden de Producción", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If


            ' Cancelling the prompt aborts the copy; any other result continues with the entered
            ' code.
            If Pribeza.WinForms.InputBox.ShowDialog( _
                    "Copiar Orden de Producción", _
                    "Indique el Código o Serie que desea para la nueva Orden de Producción.", _
                    NewId, 10) <> DialogResult.Cancel Then

                ' The code is uppercased and trimmed, and an empty entry becomes ".". A code not
                ' ending in "." is left-padded with zeros to 10 characters, so "123" becomes
                ' "0000000123", while "A." is kept as is.
                NewId = NewId.ToUpper().Trim()

                If NewId = String.Empty Then
                    NewId = "."
                End If

                If Not NewId.EndsWith(".") Then
                    NewId = NewId.PadLeft(10, "0"c)
                End If

                ' The completion message is shown only when CopyTo reports success.
                If CopyTo(NewId) Then
                    MessageBox.Show("Proceso de copia completado. El nuevo registro cargado en pantalla.", "Copia completada", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End Sub
    End Class
End Namespace
