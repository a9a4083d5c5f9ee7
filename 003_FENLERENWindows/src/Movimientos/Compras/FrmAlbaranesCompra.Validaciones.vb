' Drives the purchase delivery note window: the constructor sets up the detail grid and hides or
' shows columns from the current company's settings, and the overrides hook into the base window's
' load, search and save cycle. Before a save the code requires at least one detail line and
' recalculates totals. After the header is written, the detail tables are stored through the
' shared Bases generator in the same transaction. Header fields report problems through
' ErrorProvider and WarningProvider. Changes to the supplier, tariff or warehouse can trigger
' price recalculation or warehouse rewrites on existing grid lines, and changes to the freight and
' discount fields trigger recalculation of the totals.
Imports System.ComponentModel
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Validations
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Movimientos.Contabilidad
Imports FENLEREN.Windows.Movimientos.Almacen.Management
Imports Pribeza.Injection
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports System
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Cache.Plantillas

Namespace Movimientos.Compras
Partial Public Class FrmAlbaranesCompra
    Inherits FENLEREN.Windows.Components.BaseWindow

    ''' <summary>
    ''' Raised only while the warehouse loop in TxtAlmacen_Validating writes cells, and lowered
    ''' straight after it.
    ''' </summary>
    Private AvoidCallStack As Boolean = False

    ''' <summary>
    ''' WithEvents lets Handles clauses in the class bind to the events of this purchase delivery
    ''' note print helper.
    ''' </summary>
    Protected WithEvents PrintHelper As New FENLEREN.Windows.Components.PrintHelper(FENLEREN.Data.Maestros.Otros.TipoPlantillas.AlbaranDeCompra)

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Merging puts the secondary strip's items into the main strip, so a single toolbar is
        ' shown.
        ToolStripManager.Merge(SecondaryStrip, MainStrip)

        ' Maps the grid's columns onto the roles BasesGenerator needs, so it can read articles,
        ' units, amounts, VAT, freight and the stock tracking columns from each row.
        Dim detailsColumns As New BasesRequiredValues With {
            .ClAlmacen = ClAlmacen,
            .DGV = DgvArticulos,
            .ClArticulo = ClArticulo,
            .ClImporte = ClImporte,
            .ClNeto = ClNeto,
            .ClUdMedida = ClUndMedida,
            .ClUnidades = ClUds,
            .ClIva = ClIVA,
            .ClPorte = ClPorte,
            .ClUbicacion = ClUbicacion,
            .ClLote = ClLote,
            .ClCaducidad = ClCaducidad,
            .ClVariante = ClVariante
        }

        Bases = New BasesGenerator(BasesGenerator.TipoDocumento.AlbaranCompra,
                                   detailsColumns)

        ' Article code rules come from the company: whether the code has a fixed length and how
        ' many characters it can have.
        TArticulos.FixedLenght = Preferences.CurrentEmpresa.CdArFixed
        TArticulos.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars

        ClUds.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        DirectCast(ClUds.SummaryCell, DgvNumericCell).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades

        ClPrecio.Decimals = Preferences.CurrentEmpresa.DecimalesCompra

        ' Visible discount columns follow the configured count; for example DescuentosCompra = 2
        ' shows Dto1 and Dto2 and hides Dto3.
        ClDto3.Visible = Preferences.CurrentEmpresa.DescuentosCompra >= 3
        ClDto2.Visible = Preferences.CurrentEmpresa.DescuentosCompra >= 2
        ClDto1.Visible = Preferences.CurrentEmpresa.DescuentosCompra >= 1

        ClUndMedida.Visible = Preferences.CurrentEmpresa.GestionaUdMedida
        ClVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
        ClNombreVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
        ' The warehouse columns appear only when the company assigns a warehouse per line;
        ' otherwise the header warehouse applies.
        ClAlmacen.Visible = Preferences.CurrentEmpresa.AlmacenPorLinea
        ClNombreAlmacen.Visible = Preferences.CurrentEmpresa.AlmacenPorLinea

        ClCaducidad.Visible = Preferences.CurrentEmpresa.GestionaCaducidad
        ClLote.Visible = Preferences.CurrentEmpresa.GestionaLotes
        ClUbicacion.Visible = Preferences.CurrentEmpresa.UbicacionesCaoticas

        CmbPais.LoadTable("Main", "Paises", "Nombre")
        CmbDivisa.LoadTable("Main", "Divisas", "Nombre")
        CmbIvaPortes.LoadTable(Preferences.CurrentSchema, "Impuestos", "Nombre")

        ClUndMedida.LoadTable(Preferences.CurrentSchema, "UnidMedidas", "Nombre")

        ' Print, preview, PDF export and mail buttons are filled from the purchase delivery note
        ' templates.
        CachePlantillas.TemplateToToolStrip(FENLEREN.Data.Maestros.Otros.TipoPlantillas.AlbaranDeCompra,
                                            {CmdPrint, CmdPrintPreview, CmdExportPDF, CmdSendMail})

        IDTextBox.Select()
    End Sub

    Protected Overrides Sub OnDBBeforeSave(e As DBSaveEventArgs)
        ' The grid keeps a trailing new row, so a count of 1 means no real detail lines; the save
        ' is cancelled before the base handler runs.
        If DgvArticulos.Rows.Count <= 1 Then
            MessageBox.Show("El albarán de Compra debe contener alguna línea de detalle antes de ser grabado.")
            e.Cancel = True

            Return
        End If

        ' Totals are recomputed right before the base save, so the stored header matches the
        ' current lines.
        CalculaTotales()

        MyBase.OnDBBeforeSave(e)
    End Sub

    ''' <summary>
    ''' Grabamos las tablas de detalles que usan esta Ventana.
    ''' </summary>
    Protected Overrides Sub OnDBAfterSave(ByRef e As DBSaveEventArgs)
        ' Detail lines are written with the header's transaction, so a False result from
        ' Bases.Save cancels the whole save.
        e.Cancel = Not Bases.Save(TAlbCompra, e.Transaction)

        If (e.Cancel) Then
            ' The text comes from the connection's last recorded error.
            MessageBox.Show("Se ha producido un error almacenando en la base de datos:" +
                            vbNewLine + Preferences.CurrentConection.LastErrorMsg.Message,
                            "Error de escritura en DDBB",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' Called on success and on failure, so the base handler sees the Cancel flag set above.
        MyBase.OnDBAfterSave(e)
    End Sub

    Protected Overrides Sub OnDBLoadFields(e As EventArgs)
        LoadDocuments()
        EnableForm()

        ' Mostrar columna pedido origen solo cuando traemos lineas de pedido.
        Dim columnaPedido As Boolean = False
        ' Under VB string comparison rules, a Nothing cell compares equal to String.Empty, so null
        ' and blank cells both count as having no origin order; the first filled cell ends the
        ' scan.
        Dim columnIndex = ClPedidoOrigen.ColumnIndex

        For Each row As DGVRow In DgvArticulos.Rows
            If row.Cells(columnIndex).Value <> String.Empty Then
                columnaPedido = True
                Exit For
            End If
        Next

        ClPedidoOrigen.Visible = columnaPedido

        MyBase.OnDBLoadFields(e)
    End Sub

    ''' <summary>
    ''' Permitimos que se puedan mostrar los articulos del Proveedor
    ''' </summary>
    Private Sub TArticulos_SearchReady(sender As Object, e As SearchReadyEventArgs) Handles TArticulos.SearchReady
        ' When no tariff is typed, the supplier's tariff is used instead; both values are
        ' SQL-quoted before they fill the search's two placeholders.
        Dim tarifa = TxtTarifa.Text

        If tarifa = String.Empty Then
            tarifa = TProveedores.Tarifa
        End If

        e.Variables(0) = DbFieldText.ToSqlString(tarifa)
        e.Variables(1) = DbFieldText.ToSqlString(TxtAlmacen.Text)

        ' The search query is rebuilt so the new variable values take effect.
        e.RegenerateSQL()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim ev As New KeyEventArgs(keyData)

        ' Ctrl+F9 must be tested before plain F9, because KeyCode ignores modifiers; in the other
        ' order Ctrl+F9 would export a PDF instead of sending mail.
        If ev.KeyCode = Keys.F3 AndAlso ActiveControl Is TxtCodPostal Then
            ev.Handled = True
            ev.SuppressKeyPress = True
            CmdSearchPobla_Click(CmdSearchPobla, EventArgs.Empty)
        ElseIf ev.KeyCode = Keys.F7 Then
            ev.Handled = True
            ev.SuppressKeyPress = True
            CmdPrintPreview.PerformButtonClick()
        ElseIf ev.KeyCode = Keys.F8 Then
            ev.Handled = True
            ev.SuppressKeyPress = True
            CmdPrint.PerformButtonClick()
        ElseIf ev.Control AndAlso ev.KeyCode = Keys.F9 Then
            ev.Handled = True
            ev.SuppressKeyPress = True
            CmdSendMail.PerformButtonClick()
        ElseIf ev.KeyCode = Keys.F9 Then
            ev.Handled = True
            ev.SuppressKeyPress = True
            CmdExportPDF.PerformButtonClick()
        ElseIf ev.KeyCode = Keys.F10 Then
            ev.Handled = True
            ev.SuppressKeyPress = True
            TsPrintLabels.PerformClick()
        End If

        ' Returning True stops the key here, so base handling never sees a shortcut that has been
        ' consumed.
        If ev.Handled Then
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Protected Overrides Sub OnDBSearch(e As HandledEventArgs)
        ' While the postal code field has focus, the search is redirected to towns and marked
        ' handled; the base handler still runs afterwards.
        If TxtCodPostal.Focused Then
            e.Handled = True
            TPoblaciones.Search()
        End If

        MyBase.OnDBSearch(e)
    End Sub

#Region "Data Entry Validations"
    ''' <summary>
    ''' Limpia del error provider el control que ha llamado a esta función
    ''' </summary>
    Private Sub ClearErrorText(sender As Object, e As EventArgs) Handles _
            TxtFecha.Validated, TxtAlmacen.Validated, TxtProveedor.Validated, TxtFPago.Validated, TxtNombre.Validated,
            TxtTarifa.Validated, TxtVendedor.Validated, TxtTransportista.Validated

        ' Validated fires only after validation succeeds, so any icon left over from an earlier
        ' failure is removed.
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtFecha_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
        ' Only an empty date gets a message; other failure reasons leave the provider unchanged.
        If e.FailReason = ValidationFailsReason.Empty Then
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(TxtFecha, "La Fecha es un campo obligatorio.")
        End If
    End Sub

    Private Sub TxtAlmacen_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtAlmacen.ValidationFails
        ' Padding of minus the icon width minus 2 (for example −18 for a 16-pixel icon) draws the
        ' icon inside the box's right edge.
        ErrorProvider.SetIconPadding(TxtAlmacen, ErrorProvider.Icon.Width * -1 - 2)

        If e.FailReason = ValidationFailsReason.Empty Then
            ErrorProvider.SetError(TxtAlmacen, "El Código de Almacén es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.Invalid Then
            ErrorProvider.SetError(TxtAlmacen, "El Código de Almacén que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtProveedor_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtProveedor.ValidationFails
        ErrorProvider.SetIconPadding(TxtProveedor, ErrorProvider.Icon.Width * -1 - 2)

        If e.FailReason = ValidationFailsReason.Empty Then
            ErrorProvider.SetError(TxtProveedor, "El Código de Proveedor es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.Invalid Then
            ErrorProvider.SetError(TxtProveedor, "El Código de Proveedor que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtFPago_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtFPago.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)

        If e.FailReason = ValidationFailsReason.Empty Then
            ErrorProvider.SetError(TxtFPago, "El Código de la Forma de Pago es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.Invalid Then
            ErrorProvider.SetError(TxtFPago, "El Código de la Forma de Pago que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtNombre_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ' Sets the message whatever the failure reason.
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "Debe indicar un nombre de cliente.")
    End Sub

    Private Sub TxtTarifa_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtTarifa.ValidationFails
        ErrorProvider.SetIconPadding(TxtTarifa, ErrorProvider.Icon.Width * -1 - 2)

        If e.FailReason = ValidationFailsReason.Empty Then
            ErrorProvider.SetError(TxtTarifa, "El Código de Tarifa es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.Invalid Then
            ErrorProvider.SetError(TxtTarifa, "El Código de Tarifa que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtVendedor_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtVendedor.ValidationFails
        ErrorProvider.SetIconPadding(TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)

        If e.FailReason = ValidationFailsReason.Empty Then
            ErrorProvider.SetError(TxtVendedor, "El Código de Vendedor es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.Invalid Then
            ErrorProvider.SetError(TxtVendedor, "El Código de Vendedor que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtTransportista_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtTransportista.ValidationFails
        ErrorProvider.SetIconPadding(sender, ErrorProvider.Icon.Width * -1 - 2)
        ' Every failure reason gets the same "does not exist" message.
        ErrorProvider.SetError(sender, "El Código de transportista que ha indicado no existe en la base de datos.")
    End Sub

    ''' <summary>
    ''' Permitimos entrar a corregir los datos, obligando a salir por mediante el botón "Cancel",
    ''' el botón de cerrar el formulario o el botón de salir de la gestión de documentos.
    ''' </summary>
    Private Sub TxtVendedor_Validating(sender As Object, e As CancelEventArgs) Handles TxtVendedor.Validating
        ' An empty code is not checked; a blocked seller cancels validation, which keeps focus in
        ' the field with the text selected.
        If TxtVendedor.Text <> String.Empty AndAlso TVendedores.Bloqueado Then
            ErrorProvider.SetIconPadding(TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(sender, "El Vendedor está bloqueado.")
            TxtVendedor.SelectAll()

            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Permitimos entrar a corregir los datos, obligando a salir por mediante el botón "Cancel",
    ''' el botón de cerrar el formulario o el botón de salir de la gestión de documentos.
    ''' </summary>
    Private Sub TxtProveedor_Validating(sender As Object, e As CancelEventArgs) Handles TxtProveedor.Validating
        ' A warning only annotates the field and clears any error; a block cancels validation and
        ' exits before payment terms and prices are touched.
        Select Case TProveedores.TipoBloqueo
            Case LockTypes.Advertencia
                WarningProvider.SetIconPadding(TxtProveedor, ErrorProvider.Icon.Width * -1 - 2)
                WarningProvider.SetError(sender, "Advertencia de Proveedor:" + ControlChars.NewLine + TProveedores.TextoBloqueo)
                ErrorProvider.SetError(sender, Nothing)

            Case LockTypes.Bloqueo
                ErrorProvider.SetIconPadding(TxtProveedor, ErrorProvider.Icon.Width * -1 - 2)
                ErrorProvider.SetError(sender, "Bloqueo de Proveedor:" + ControlChars.NewLine + TProveedores.TextoBloqueo)
                WarningProvider.SetError(sender, Nothing)
                TxtProveedor.SelectAll()
                e.Cancel = True
                Exit Sub

            Case Else
                WarningProvider.SetError(sender, Nothing)
        End Select

        ' Runs only when the code really changed; the payment method falls back to the company
        ' default when the supplier has none.
        If TxtProveedor.LastValue <> TxtProveedor.Text Then
            TxtFPago.Text = If(String.IsNullOrEmpty(TProveedores.FPago), Preferences.CurrentEmpresa.FPago, TProveedores.FPago)

            ' Focus must still be in the field, so changes that do not come from the user's own
            ' edit do not prompt for recalculation.
            If DgvArticulos.Rows.Count > 1 AndAlso TxtProveedor.Focused Then
                RecalculaPrecios("Ha cambiado el Código de Proveedor. ¿Desea recalcular los precios y descuentos del Albarán?")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Preguntamos y actualizamos en caso de que haya cambiado el Almacen del modo que deseemos
    ''' </summary>
    Private Sub TxtAlmacen_Validating(sender As Object, e As CancelEventArgs) Handles TxtAlmacen.Validating
        ' Nothing happens unless the warehouse changed and the grid holds real lines.
        If TxtAlmacen.LastValue <> TxtAlmacen.Text AndAlso DgvArticulos.Rows.Count > 1 Then
            ' Without per-line warehouses every line is rewritten without asking; with them, the
            ' question defaults to No and only Yes rewrites the lines.
            If Preferences.CurrentEmpresa.AlmacenPorLinea = False OrElse
                    MessageBox.Show("¿Desea actualizar el nuevo almacén en todas las lineas del documento?",
                                        "¿Actualizar almacén?", MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                        MessageBoxDefaultButton.Button2) <> DialogResult.No Then

                Dim clAlmacenIDIndex = ClAlmacen.ColumnIndex
                Dim clAlmacenNombreIndex = ClNombreAlmacen.ColumnIndex
                Dim clArticuloIndex = ClArticulo.ColumnIndex
                Dim clVarianteIndex = ClVariante.ColumnIndex

                AvoidCallStack = True ' avoid stack calls

                For rowIndex As Integer = 0 To DgvArticulos.Rows.Count - 1
                    Dim row = DgvArticulos.Rows(rowIndex)

                    ' The placeholder new row is skipped so that writing into it does not create a
                    ' line.
                    If Not row.IsNewRow Then
                        row.Cells(clAlmacenIDIndex).Value = TAlmacenes.ID
                        row.Cells(clAlmacenNombreIndex).Value = TAlmacenes.Nombre
                    End If
                Next

                ' Totals and the current row's stock are refreshed only after every line carries
                ' the new warehouse.
                AvoidCallStack = False

                ' Actualizamos los valores totales del documento
                CalculaTotales()

                ' Actualizmos los stocks
                UdpateStockInfo(DgvArticulos.Row)
            End If
        End If
    End Sub

#End Region

    Private Sub TxtTelefonos_TextChanged(sender As Object, e As EventArgs) Handles TxtTelefonos.TextChanged
        TxtTelfProveedor.Text = TxtTelefonos.Text
    End Sub

    Private Sub UpdateNombreFiscal(sender As Object, e As EventArgs) Handles TxtNombre.TextChanged, TxtApellido1.TextChanged, TxtApellido2.TextChanged
        ' The fiscal name is rebuilt from all three parts whenever any of them changes.
        TxtNombreFiscal.Text = Validations.CreateName(TxtNombre.Text, TxtApellido1.Text, TxtApellido2.Text)
    End Sub

    Private Sub TxtNif_Validating(sender As Object, e As CancelEventArgs) Handles TxtNif.Validating
        ' The NIF is normalised on leaving the field; validation is never cancelled here.
        TxtNif.Text = Validations.CalculaNIF(TxtNif.Text)
    End Sub

    Private Sub ValueChanged(sender As Object, e As EventArgs) Handles _
            TxtDtoPp.ValueChanged, TxtDtoGral.ValueChanged, TxtGasFinan.ValueChanged, TxtRappel.ValueChanged,
            TxtIRPF.ValueChanged, CmbRegimenIva.SelectedIndexChanged, TxtOtrosPortes.ValueChanged,
            CmbTipoPortes.SelectedIndexChanged, CmbIvaPortes.SelectedIndexChanged, TxtPortes.ValueChanged

        ' Skipped during record loading, so totals are not recalculated while the fields are still
        ' being filled.
        If Not IsLoading Then CalculaTotales()
    End Sub

    Private Sub PonePortes(sender As Object, e As EventArgs) Handles CmbTipoPortes.SelectedIndexChanged, TxtPortes.ValueChanged
        ' An index of −1 (nothing selected) leaves the freight total as it is; the cast relies on
        ' the combo order matching TiposDePortes.
        If CmbTipoPortes.SelectedIndex >= 0 Then
            Dim tipo As TiposDePortes = CType(CmbTipoPortes.SelectedIndex, TiposDePortes)

            Select Case tipo
                Case TiposDePortes.Debidos
                    ' Freight owed is stored as a negative amount, for example 25 becomes −25,
                    ' while paid freight keeps its sign and any other type gives 0.
                    TxtTotalPortes.Value = (TxtPortes.Value) * -1

                Case TiposDePortes.Pagados
                    TxtTotalPortes.Value = TxtPortes.Value

                Case Else
                    TxtTotalPortes.Value = 0
            End Select
        End If
    End Sub

    Private Sub TTarifas_LoadRow(sender As Object, e As CancelEventArgs) Handles TTarifas.LoadRow
        ' Prompts only for a user edit in the tariff field that names a different, existing
        ' tariff, and only when lines exist.
        If TxtTarifa.Focused AndAlso TTarifas.ID <> TxtTarifa.LastValue AndAlso TTarifas.Found() Then
            If DgvArticulos.Rows.Count > 1 Then
                RecalculaPrecios("Ha cambiado la Tarifa. ¿Desea recalcular los precios y descuentos del albarán?")
            End If
        End If
    End Sub

    Private Sub TxtTransportista_TextChanged(sender As Object, e As EventArgs) Handles TxtTransportista.TextChanged
        ' Freight is recalculated whenever the carrier or the weight changes.
        CalculaPortes()
    End Sub

    Private Sub TxtPeso_ValueChanged(sender As Object, e As EventArgs) Handles TxtPeso.ValueChanged
        CalculaPortes()
    End Sub

#Region "Documentos Asociados"
    Private Sub MoreDataTabControl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MoreDataTabControl.SelectedIndexChanged
        ' Related documents are reloaded each time the user switches tabs.
        LoadDocuments()
    End Sub

    Private Sub LstFacturas_ItemActivate(sender As Object, e As EventArgs) Handles LstFacturas.ItemActivate
        ' Guards against activation on a disposed form or with nothing selected.
        If IsDisposed OrElse LstFacturas.SelectedItems.Count = 0 Then
            Return
        End If

        ' Each item's Tag holds a pair: the Short is passed to ShowForm and the String is the
        ' invoice ID that gets loaded.
        Dim Documento = CType(LstFacturas.SelectedItems(0).Tag, Tuple(Of Short, String))
        Dim FrmFacturas = CType(Tools.Tools.ShowForm(GetType(FrmFacturasRecibidas), Documento.Item1), FrmFacturasRecibidas)

        ' ShowForm may return Nothing, in which case nothing is loaded; otherwise validating the
        ' ID field loads that invoice.
        If FrmFacturas IsNot Nothing Then
            FrmFacturas.IDTextBox.Text = Documento.Item2
            FrmFacturas.IDTextBox.Validar()
        End If
    End Sub

#End Region
    Private Sub Observaciones_TextChanged(sender As Object, e As EventArgs) Handles TxtObservacionesImpresora.TextChanged, TxtObservacionesPantalla.TextChanged
        ' Whitespace-only notes count as empty. The tab's Tag acts as a highlight flag and is only
        ' changed, with a repaint, when its state flips.
        If Not String.IsNullOrEmpty(TxtObservacionesImpresora.Text.Trim()) OrElse
                Not String.IsNullOrEmpty(TxtObservacionesPantalla.Text.Trim()) Then
            If TbpObservaciones.Tag Is Nothing Then
                TbpObservaciones.Tag = Color.Orange
                MoreDataTabControl.Invalidate()
            End If
        ElseIf (TbpObservaciones.Tag IsNot Nothing) Then
            TbpObservaciones.Tag = Nothing
            MoreDataTabControl.Invalidate()
        End If
    End Sub


    Private Sub DgvArticulos_CellButtonClick(sender As Object, e As CellButtonClickEventArgs) Handles DgvArticulos.CellButtonClick
        Select Case e.ColumnIndex
            Case ClUbicacion.ColumnIndex
                ' Opens the location or lot editor for the clicked row of this document.
                Bases.ShowUbicaciones(Me, DB.ID, e.RowIndex, 0, Nothing)

            Case ClLote.ColumnIndex
                Bases.ShowLotes(Me, DB.ID, e.RowIndex, 0, Nothing)
        End Select
    End Sub

    Private Sub DgvArticulos_CellKeyDown(sender As Object, e As KeyEventArgs) Handles DgvArticulos.CellKeyDown
        ' Tecla Alt + Return: Editar Texto de linea
        If DgvArticulos.CurrentRow.IsNewRow Then
            Return
        End If

        ' Alt+Enter edits the line text only when the row has an article; otherwise the key passes
        ' through.
        If e.Alt And e.KeyCode = Keys.Enter Then
            If DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value <> String.Empty Then
                e.Handled = True
                e.SuppressKeyPress = True
                EditaTextoLinea()
            End If
            ' Tecla Alt + F3: Información del Proveedor del Articulo
        ElseIf e.Alt And e.KeyCode = Keys.F3 AndAlso TxtProveedor.Text <> String.Empty _
                    AndAlso DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value <> String.Empty Then

            ' Alt+F3 needs both a supplier and an article. The dialog is disposed by Using, and if
            ' it cannot be resolved the key is left unhandled.
            Using win = Injection.Resolve(Of DlgHistoricoProveedorArticulo)(
                        TxtProveedor.Text, DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value)

                If win Is Nothing Then
                    Return
                End If

                If win.ShowDialog() = DialogResult.Cancel Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    Return
                End If
            End Using

            ' The key is consumed whichever way the dialog closes.
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub

    Protected Overridable Sub DgvArticulos_CellValidated(sender As Object, e As DGVCellEventArgs) Handles DgvArticulos.CellValidated
        ' Clears the cell's error mark once the cell passes validation.
        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub
End Class
End Namespace
