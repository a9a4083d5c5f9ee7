Imports FENLEREN.Data
Imports FENLEREN.Data.Auxiliar
Imports FENLEREN.Data.Cache
Imports FENLEREN.Data.Errors
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Math
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.SqlDataTypes
Imports FENLEREN.Data.Validations
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Configuracion
Imports FENLEREN.Windows.Forms
Imports FENLEREN.Windows.Maestros.Articulos
Imports FENLEREN.Windows.Maestros.Articulos.Dialogos
Imports FENLEREN.Windows.Maestros.Clientes
Imports FENLEREN.Windows.Movimientos.CommonDialogs
Imports Pribeza.Data
Imports Pribeza.Packaging
Imports Pribeza.WinForms
Imports Pribeza.WinForms.Column.StandardValues
Imports Pribeza.WinForms.DGVStyle
Imports Pribeza.WinForms.RowStyle
Imports System.ComponentModel
Imports System.Data.SqlClient

Namespace Movimientos.Almacen
    Partial Public Class FrmRegularizacionesAlmacen

        ''' <summary>
        ''' Raised while the handlers below write cells, so CellValueChanged does not run again for them.
        ''' </summary>
        Private AvoidCallStack As Boolean

        Public Sub New()
            Me.PrintHelper = New Components.PrintHelper(Data.Maestros.Otros.TipoPlantillas.RegularizacionAlmacen)

            AvoidCallStack = False

            Me.InitializeComponent()

            ' The secondary strip's items are merged into the main strip.
            ToolStripManager.Merge(Me.SecondaryStrip, Me.MainStrip)

            ' Article code length, decimals and optional columns all follow the current company's
            ' settings.
            TArticulos.FixedLenght = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
            TArticulos.MaxIdLenght = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars
            Me.ClUndMedida.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
            Me.ClVariante.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
            Me.ClNombreVariante.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
            Me.ClUbicacion.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.UbicacionesCaoticas
            Me.ClLote.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaLotes
            Me.ClCaducidad.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaCaducidad

            ' The generator reads article, variant, warehouse, lot and location of each line; the
            ' counted stock stands for its units.
            Dim requeridos As New FENLEREN.Data.Movimientos.Almacen.BasesRequiredValues With {
                .DGV = Me.DgvArticulos,
                .ClArticulo = Me.ClArticulo,
                .ClUnidades = Me.CLStockReal,
                .ClVariante = Me.ClVariante,
                .ClUdMedida = Me.ClUndMedida,
                .ClAlmacen = Me.ClAlmacen,
                .ClLote = Me.ClLote,
                .ClUbicacion = Me.ClUbicacion
            }

            Me.DialogHelper = New FENLEREN.Data.Movimientos.Almacen.BasesGenerator(FENLEREN.Data.Movimientos.Almacen.BasesGenerator.TipoDocumento.Reg_almacen, requeridos)
            Me.ClUndMedida.LoadTable(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")

            FENLEREN.Windows.Cache.Plantillas.CachePlantillas.TemplateToToolStrip(FENLEREN.Data.Maestros.Otros.TipoPlantillas.RegularizacionAlmacen, New ToolStripSplitButton() {Me.CmdPrint, Me.CmdPrintPreview, Me.CmdExportPDF, Me.CmdSendMail})

            ' The ID box gets the focus when the window opens.
            Me.IDTextBox.Select()

        End Sub

        Private Sub ClearErrorText(sender As Object, e As EventArgs) Handles TxtAlmacen.Validated, TxtFecha.Validated, TxtFechaValidez.Validated, TxtOperario.Validated, TxtTarifa.Validated, TxtTipo.Validated
            ' Once a header field passes validation, its earlier error icon is removed.
            ErrorProvider.SetError(sender, Nothing)
        End Sub

        Private Sub DgvArticulos_CellButtonClick(sender As Object, e As CellButtonClickEventArgs) Handles DgvArticulos.CellButtonClick
            ' A regularization counts the stock, so the lines on screen neither add nor take (the generator's factor 0).
            Select Case e.ColumnIndex
                Case Me.ClUbicacion.ColumnIndex
                    Me.DialogHelper.ShowUbicaciones(Me, Me.DB.ID, e.RowIndex)
                Case Me.ClLote.ColumnIndex
                    Me.DialogHelper.ShowLotes(Me, Me.DB.ID, e.RowIndex)
            End Select
        End Sub

        ' Resetear el error de la columna validada
        Private Sub DgvArticulos_CellValidated(sender As Object, e As DGVCellEventArgs) Handles DgvArticulos.CellValidated
            ' An error on a cell is cleared as soon as that cell validates.
            DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
        End Sub

        ' Detectar si el artículo no existe
        Private Sub DgvArticulos_CellValidating(ByVal sender As Object, ByVal e As DGVCellValidatingEventArgs ) Handles DgvArticulos.CellValidating
            Select Case e.ColumnIndex
                Case Me.ClArticulo.ColumnIndex
                    ' La validación debe ocurrir mediante la llamada primero a esta subrutina y su posterior rollback. Si ocurriera al contrario se produciría
                    ' lógica errónea entre artículos y variantes, pues al cambiar el artículo no variaría el artículo devuelto.
                    Me.AvoidCallStack = True
                    ValidateArticulo(e)
                    Me.AvoidCallStack = False

                Case Me.ClVariante.ColumnIndex
                    ValidateVariante(e)

                Case Me.ClLote.ColumnIndex
                    ' The lot is trimmed first, so a value made only of spaces counts as empty.
                    e.NewValue = e.NewValue.ToString().Trim()

                    ' Verificando Lote automático
                    Dim s_Articulo As String = CStr(Me.DgvArticulos.Rows(e.RowIndex).Cells(Me.ClArticulo).Value)

                    If e.NewValue = String.Empty Then
                        ' Lot-or-serial and serial-only articles may leave the lot empty only when the
                        ' company has an automatic lot setting. Serial-number articles always need a
                        ' value.
                        Select Case FENLEREN.Data.Cache.Cache.Articulos.TipoLote(s_Articulo)
                            Case TiposPartida.LoteSerieObligatorio, TiposPartida.SoloSerie
                                If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.LoteAutomatico = FENLEREN.Data.MainTables.TipoLoteAutomatico.ninguno Then
                                    Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar un número de Lote para el artículo"
                                    e.Cancel = True
                                    Return
                                End If

                            Case TiposPartida.NumeroSerie

                                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar un número de Serie para el artículo"
                                e.Cancel = True
                                Return

                        End Select
                    End If

                Case Me.ClCaducidad.ColumnIndex
                    Dim r_Fila As DGVCellCollection = Me.DgvArticulos.Rows(e.RowIndex).Cells

                    ' An expiry date without a lot is dropped, because the date is tied to the lot.
                    If Me.DgvArticulos.Rows(e.RowIndex).Cells(Me.ClLote).Value = String.Empty Then
                        e.NewValue = Nothing
                        Return
                    ElseIf e.NewValue Is Nothing Then
                        ' Serial-only articles must carry an expiry date once a lot is given.
                        If FENLEREN.Data.Cache.Cache.Articulos.TipoLote(CStr(r_Fila(Me.ClArticulo).Value)) = TiposPartida.SoloSerie Then
                            Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar una fecha de caducidad para el artículo"
                            e.Cancel = True
                            Return
                        End If
                    End If

                    Dim dt_Caducidad As DateTime? = FENLEREN.Data.Cache.Cache.Articulos.GetCaducidad(CStr(r_Fila(Me.ClArticulo).Value), CStr(r_Fila(Me.ClLote).Value), True)

                    ' Sólo preguntar si ya estaba introducido en el sistema
                    If dt_Caducidad.HasValue AndAlso Not (dt_Caducidad.Equals(e.NewValue)) Then
                        ' The default button is No, so pressing Enter keeps the stored date and
                        ' cancels the edit.
                        If MessageBox.Show("Está introduciendo una fecha de caducidad distinta a la almacenada en el sistema." & vbNewLine &
                                           "La fecha será reemplazada para futuros documentos, pero los ya emitidos conservarán su valor actual." & vbNewLine &
                                           "¿Está seguro de que desea reempazar la fecha de caducidad?", "¿Reemplazar caducidad?", MessageBoxButtons.YesNo,
                                           MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then

                            e.Cancel = True
                            Return
                        End If
                    End If

                Case Me.CLStockReal.ColumnIndex
                    ' Verificación de los ítems generados en las líneas
                    Dim s_Articulo As String = CType(Me.DgvArticulos.Rows(e.RowIndex).Cells(Me.ClArticulo).Value, String)

                    ' The absolute value is used so outgoing quantities are checked too. For example,
                    ' -2 on a serial-number article is rejected, while 1 and -1 are allowed.
                    If System.Math.Abs(e.NewValue) > 1 Then
                        If FENLEREN.Data.Cache.Cache.Articulos.TipoLote(s_Articulo) = TiposPartida.NumeroSerie Then
                            Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El número de unidades para un artículo marcado como ""Número de serie"" no puede exceder de 1"
                            e.Cancel = True
                            Return
                        End If
                    End If

            End Select

        End Sub

        Private Sub DgvArticulos_CellValidationFails(sender As Object, e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvArticulos.CellValidationFails
            Select Case e.ColumnIndex
                Case ClArticulo.ColumnIndex
                    If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Null Then
                        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
                    ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotFound Then
                        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código Artículo que ha indicado no existe en la base de datos."
                    End If
                Case ClAlmacen.ColumnIndex
                    If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Null Then
                        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Almacén es un campo obligatorio."
                    ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotFound Then
                        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código Almacén que ha indicado no existe en la base de datos."
                    End If
                Case ClVariante.ColumnIndex
                    ' Variant and unit errors get one message whatever the fail reason.
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha indicado no existe en la base de datos"
                Case ClUndMedida.ColumnIndex
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La unidad de medida es un campo obligatorio"
            End Select
        End Sub

        ''' <summary>
        ''' Setting cells below raises CellValueChanged again, so this flag makes those nested calls
        ''' return at once and each edit runs the handler a single time.
        ''' </summary>
        Private Sub DgvArticulos_CellValueChanged(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvArticulos.CellValueChanged
            If AvoidCallStack Then
                Exit Sub
            End If
            AvoidCallStack = True
            With DgvArticulos.Rows(e.RowIndex).Cells
                If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClAlmacen.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex) Then
                    ' The article is read again only when the loaded record differs from the row's
                    ' article, which avoids one read per edit.
                    If Not TArticulos.ID = .Item(ClArticulo).DataValue Then
                        TArticulos.Read(.Item(ClArticulo).Value)
                    End If
                    ' The price comes from GetPMP for article, warehouse, variant, location
                    ' and lot, and are reset whenever article, warehouse, variant or unit changes,
                    ' replacing any price typed earlier.
                    .Item(ClPrecio).Value = TArticulos.GetPMP(.Item(ClArticulo).Value, .Item(ClAlmacen).Value,
                                                              .Item(ClVariante).Value, .Item(ClUbicacion).Value,
                                                              .Item(ClLote).Value)
                End If

                ' Location is filled only while its column is shown, but the stock summary is
                ' refreshed either way.
                If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClAlmacen.ColumnIndex, ClVariante.ColumnIndex) Then
                    If ClUbicacion.Visible Then .Item(ClUbicacion).Value = FENLEREN.Data.Cache.Cache.Articulos.Ubicacion(.Item(ClArticulo).DataValue, .Item(ClAlmacen).DataValue)
                    UdpateStockInfo(e.RowIndex)
                End If

                ' The recorded stock is what the line's article holds for its warehouse, variant, location and
                ' lot (after the location above), so that the count replaces it.
                If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClAlmacen.ColumnIndex, ClVariante.ColumnIndex, ClUbicacion.ColumnIndex, ClLote.ColumnIndex) Then
                    .Item(ClStockOrd).Value = TArticulos.GetStock(.Item(ClArticulo).Value, .Item(ClAlmacen).Value, .Item(ClVariante).Value, .Item(ClUbicacion).Value, .Item(ClLote).Value)
                End If

                ' This runs after the price block, so a new article or variant gets its amount from
                ' the price just set above.
                ' As in LRegularizacionesAlmacen: Diferencia is counted minus recorded stock, and
                ' Importe is Diferencia at Precio (StockOrd 10, StockReal 7, Precio 2.5 give -3 and -7.5).
                If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClAlmacen.ColumnIndex, ClUbicacion.ColumnIndex, ClLote.ColumnIndex, CLStockReal.ColumnIndex, ClStockOrd.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex, ClPrecio.ColumnIndex) Then
                    .Item(ClDiferencia.ColumnIndex).Value = .Item(CLStockReal.ColumnIndex).Value - .Item(ClStockOrd.ColumnIndex).Value
                    .Item(ClImporte.ColumnIndex).Value = GetImporteLinea(
                            .Item(ClDiferencia.ColumnIndex).Value,
                            .Item(ClPrecio.ColumnIndex).Value)
                End If

                ' A new lot always replaces the expiry with the one held in the cache for article and
                ' lot.
                If e.ColumnIndex = ClLote.ColumnIndex Then
                    .Item(ClCaducidad).Value = FENLEREN.Data.Cache.Cache.Articulos.GetCaducidad(.Item(ClArticulo).Value, .Item(ClLote).Value, True)
                End If
            End With
            AvoidCallStack = False
        End Sub

        Private Sub DgvArticulos_Enter(sender As Object, e As EventArgs) Handles DgvArticulos.Enter
            ' TVariantes follows the current row's article so that variant lookups in this row use it.
            TVariantes.Articulo = DgvArticulos.Rows(DgvArticulos.Row).Cells(ClArticulo).Value
            UdpateStockInfo(DgvArticulos.Row)
        End Sub

        Private Sub DgvArticulos_RowEnter(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvArticulos.RowEnter
            TVariantes.Articulo = DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value
            UdpateStockInfo(e.RowIndex)
        End Sub

        Private Sub DgvArticulos_RowValidating(sender As Object, e As Pribeza.WinForms.DGVRowValidatingEventArgs) Handles DgvArticulos.RowValidating
            With DgvArticulos.Rows(e.RowIndex)
                If Not .IsNewRow AndAlso Not .Cells(CLStockReal).Value <= 0 Then
                    If FENLEREN.Data.Cache.Cache.Articulos.MargenMinimo(.Cells(ClArticulo).Value).HasValue Then

                    End If
                End If
            End With
        End Sub

        Private Sub DgvArticulos_UpdateSummaryCell(sender As Object, e As Pribeza.WinForms.UpdateSummaryEventArgs) Handles DgvArticulos.UpdateSummaryCell
            If e.ColumnIndex = ClArticulo.ColumnIndex Then
                ' One row is subtracted for the new-row placeholder, so three lines plus the empty row
                ' show "3 Lineas".
                DgvArticulos.Columns(ClArticulo.ColumnIndex).SummaryCell.Value = (DgvArticulos.Rows.Count - 1).ToString & " Lineas"
            End If
        End Sub

        Private Sub TxtAlmacen_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtAlmacen.Validating
            ' The lines are only rewritten when the warehouse text has changed and there is at least
            ' one real line besides the new row.
            If Me.TxtAlmacen.LastValue <> Me.TxtAlmacen.Text Then
                If Me.DgvArticulos.Rows.Count > 1 Then
                    If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea Then
                        ' When the warehouse is kept per line, the user may keep the existing lines by
                        ' answering No. Otherwise the lines follow the header without asking.
                        If MessageBox.Show("¿Desea actualizar el nuevo almacén en todas las lineas del documento?", "¿Actualizar almacén?",
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                            Return
                        End If
                    End If

                    Dim i_IdAlmacen As Integer = Me.ClAlmacen.ColumnIndex
                    Dim i_Almacen As Integer = Me.ClNombreAlmacen.ColumnIndex
                    Dim i_Articulo As Integer = Me.ClArticulo.ColumnIndex
                    Dim i_Variante As Integer = Me.ClVariante.ColumnIndex
                    Dim i_Ubicacion As Integer = Me.ClUbicacion.ColumnIndex
                    Dim i_Lote As Integer = Me.ClLote.ColumnIndex
                    Dim i_UndMedida As Integer = Me.ClUndMedida.ColumnIndex


                    ' The bulk cell writes run with AvoidCallStack set, and it is reset to False once
                    ' the loop ends.
                    Me.AvoidCallStack = True
                    For i = 0 To Me.DgvArticulos.Rows.Count - 1
                        With Me.DgvArticulos.Rows(i)
                            ' Rows that already point at the new warehouse are skipped, so their name
                            ' and location keep their current values.
                            If Not .IsNewRow AndAlso .Cells(i_IdAlmacen).Value <> Me.TAlmacenes.ID Then
                                .Cells(i_IdAlmacen).Value = Me.TAlmacenes.ID
                                .Cells(i_Almacen).Value = Me.TAlmacenes.Nombre

                                ' The location is looked up again for the line's article in the new
                                ' warehouse.
                                .Cells(i_Ubicacion).Value = FENLEREN.Data.Cache.Cache.Articulos.Ubicacion(CStr(.Cells(i_Articulo).Value), Me.TAlmacenes.ID)

                                ' The recorded stock and the difference follow the new warehouse, as in CellValueChanged.
                                .Cells(ClStockOrd).Value = TArticulos.GetStock(.Cells(i_Articulo).Value, .Cells(i_IdAlmacen).Value, .Cells(i_Variante).Value, .Cells(i_Ubicacion).Value, .Cells(i_Lote).Value)
                                .Cells(ClDiferencia).Value = .Cells(CLStockReal).Value - .Cells(ClStockOrd).Value
                            End If
                        End With
                    Next
                    Me.AvoidCallStack = False

                    ' Stock information is refreshed once for the current row after all lines are
                    ' updated.
                    UdpateStockInfo(Me.DgvArticulos.Row)
                End If
            End If
        End Sub

        Private Sub TxtAlmacen_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtAlmacen.ValidationFails
            ErrorProvider.SetIconPadding(Me.TxtAlmacen, ErrorProvider.Icon.Width * -1 - 2)

            If e.FailReason = ValidationFailsReason.Blank Then
                ErrorProvider.SetError(Me.TxtAlmacen, "El Código de Almacén es un campo obligatorio.")
            ElseIf e.FailReason = ValidationFailsReason.NotExist Then
                ErrorProvider.SetError(Me.TxtAlmacen, "El Código de Almacén que ha indicado no existe en la base de datos.")
            End If
        End Sub

        Private Sub TxtFecha_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
            If e.FailReason = ValidationFailsReason.Blank Then
                ' The negative padding places the icon over the date box itself.
                ErrorProvider.SetIconPadding(sender, -20)
                ErrorProvider.SetError(Me.TxtFecha, "La Fecha es un campo obligatorio.")
            End If
        End Sub

        Private Sub TxtOperario_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtOperario.ValidationFails
            ErrorProvider.SetIconPadding(TxtOperario, -ErrorProvider.Icon.Width - 2)
            If e.FailReason = ValidationFailsReason.IsRequired Then
                ErrorProvider.SetError(TxtOperario, "El Código de Operario es un campo obligatorio.")
            Else
                ErrorProvider.SetError(TxtOperario, "El Código de Operario que ha indicado no existe en la base de datos.")
            End If
        End Sub

        Private Sub TxtTarifa_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtTarifa.ValidationFails
            ErrorProvider.SetIconPadding(TxtTarifa, -ErrorProvider.Icon.Width - 2)
            If e.FailReason = ValidationFailsReason.IsRequired Then
                ErrorProvider.SetError(TxtTarifa, "El Código de Tarifa es un campo obligatorio.")
            Else
                ErrorProvider.SetError(TxtTarifa, "El Código de Tarifa que ha indicado no existe en la base de datos.")
            End If
        End Sub

        Private Sub TxtFechaValidez_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtFechaValidez.ValidationFails
            ErrorProvider.SetIconPadding(TxtFechaValidez, -2 * ErrorProvider.Icon.Width - 2)
            ErrorProvider.SetError(TxtFechaValidez, "La fecha de validez indicada no es correcta.")
        End Sub

        ''' <summary>
        ''' The validity date of the prices cannot come before the document date.
        ''' </summary>
        Private Sub TxtFechaValidez_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtFechaValidez.Validating
            If TxtFechaValidez.DateValue.HasValue AndAlso TxtFecha.DateValue.HasValue AndAlso TxtFechaValidez.DateValue.Value < TxtFecha.DateValue.Value Then
                ErrorProvider.SetIconPadding(TxtFechaValidez, -2 * ErrorProvider.Icon.Width - 2)
                ErrorProvider.SetError(TxtFechaValidez, "La fecha de validez no puede ser anterior a la fecha del documento.")
                e.Cancel = True
            End If
        End Sub

        Private Sub UdpateStockInfo(ByVal RowIndex As Integer)
            Dim CodArticulo As String = DgvArticulos.Rows(RowIndex).Cells(ClArticulo).Value
            ' Article stock for the row's warehouse goes in the article-name summary; variant stock is
            ' shown only while the variant column is visible.
            Dim Stock_Articulo As Decimal = TArticulos.GetStock(
                CodArticulo,
                CStr(DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value))
            ' The number uses the company's unit decimals with a leading digit, no parentheses for
            ' negatives and digit grouping, e.g. 1234.5 with 2 decimals gives "1,234.50".
            ClNombreArticulo.SummaryCell.Value = FormatNumber(
                Stock_Articulo,
                Preferences.CurrentEmpresa.DecimalesUnidades,
                TriState.True,
                TriState.False,
                TriState.True) & " Unidades en Stock"
            If ClVariante.Visible Then
                Dim Stock_Variante As Decimal = TArticulos.GetStock(
                    CodArticulo,
                    CStr(DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value),
                    CStr(DgvArticulos.Rows(RowIndex).Cells(ClVariante).Value))
                ClNombreVariante.SummaryCell.Value = FormatNumber(
                    Stock_Variante,
                    Preferences.CurrentEmpresa.DecimalesUnidades,
                    TriState.True,
                    TriState.False,
                    TriState.True) & " Uds en Stock"
            End If

        End Sub

        ''' <summary>
        ''' e is ByRef because NewValue, Cancel and Handled are set here for the grid; an empty entry is
        ''' left alone.
        ''' </summary>
        Private Sub ValidateArticulo(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
            If Not e.NewValue = String.Empty Then
                Dim FindCode As String = e.NewValue
                If Preferences.CurrentEmpresa.CdArFixed Then
                    ' With fixed-length codes the input is zero-padded, e.g. 6 characters turn "42"
                    ' into "000042"; the padded code is used only in the lookup by code.
                    FindCode = FindCode.PadLeft(Preferences.CurrentEmpresa.CdArChars, "0"c)
                End If
                ' Decimal Nothing is 0, and Variante stays Nothing when no variant is given, which
                ' tells "no variant" apart from an empty one.
                Dim Cantidad As Decimal = Nothing
                Dim UnidadMedida As String = String.Empty
                Dim Variante As String = Nothing
                Dim Lote As String = String.Empty
                Dim Caducidad As Date? = Nothing
                With e
                    ' Lot and expiry are taken from the raw input before any lookup, so a scanned
                    ' GS1-128 code fills them even when the article is found by code.
                    UnPackEan128(.NewValue, Lote, Caducidad)
                    ' The barcode lookup runs first and can supply unit, variant and quantity; the
                    ' lookup by padded code runs only when it fails.
                    If TArticulos.ReadByBarcode(.NewValue, UnidadMedida, Variante, Cantidad) _
                    OrElse TArticulos.Read(FindCode) Then
                        If Not TArticulos.Found Then
                            CType(DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex), Pribeza.WinForms.DGVTextBoxCell).ErrorText = "El Código Artículo que ha indicado no existe en la base de datos."
                            .Cancel = True
                            .Handled = True
                            Exit Sub
                        End If
                        ' The cell keeps the article ID, not the scanned barcode.
                        e.NewValue = TArticulos.ID
                        e.Handled = True
                        ' Only Obsoleto = 2 blocks the line; Handled is already set at this point.
                        If TArticulos.Obsoleto = Obsolescencias.Obsoleto Then
                            CType(DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo), Pribeza.WinForms.DGVTextBoxCell).ErrorText = "El artículo indicado está marcado como obsoleto y no puede ser vendido."
                            .Cancel = True
                            Exit Sub
                        End If
                        With DgvArticulos.Rows(e.RowIndex)
                            ' Lot and expiry are replaced when the article changes or the code carried
                            ' a lot, so entering the same article again without a lot keeps the
                            ' current ones.
                            If Not .Cells(ClArticulo).Value = e.NewValue OrElse Not Lote = String.Empty Then
                                .Cells(ClLote).Value = Lote
                                .Cells(ClCaducidad).Value = Caducidad
                            End If
                            ' Line defaults are reset only for a new article or a barcode giving a
                            ' different variant; entering the same code again leaves quantity and unit
                            ' as they are.
                            If Not .Cells(ClArticulo).Value = e.NewValue OrElse
                                Not Variante Is Nothing AndAlso Not .Cells(ClVariante).DataValue = Variante Then

                                .Cells(ClNombreArticulo).Value = TArticulos.ComputedName
                                If Preferences.CurrentEmpresa.GestionaVariantes Then
                                    TVariantes.Articulo = e.NewValue
                                    TVariantes.Read(Variante)
                                    .Cells(ClVariante).DataValue = Variante
                                    .Cells(ClNombreVariante).DataValue = TVariantes.Nombre
                                End If
                                ' Warehouse and its name come from the header only when the line has
                                ' none.
                                If String.IsNullOrEmpty(.Cells(ClAlmacen).DataValue) Then .Cells(ClAlmacen).DataValue = TxtAlmacen.Text
                                If String.IsNullOrEmpty(.Cells(ClNombreAlmacen).DataValue) Then .Cells(ClNombreAlmacen).Value = TxtNombreAlmacen.Text
                                If ClUbicacion.Visible Then .Cells(ClUbicacion).Value = FENLEREN.Data.Cache.Cache.Articulos.Ubicacion(e.NewValue, .Cells(ClAlmacen).DataValue)
                                ' A unit given by the barcode takes precedence over the article's
                                ' default unit.
                                .Cells(ClUndMedida).DataValue = If(String.IsNullOrEmpty(UnidadMedida), TArticulos.UndMedida, UnidadMedida)
                                .Cells(CLStockReal).Value = Cantidad
                                If Not TArticulos.Aviso = String.Empty Then
                                    MessageBox.Show(TArticulos.Aviso, "Aviso de artículo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                                ' Articles with variable text open the line text editor right after
                                ' the line is filled.
                                If TArticulos.TextoVariable Then
                                    EditaTextoLinea()
                                End If
                            End If
                        End With
                    End If
                End With
            End If
        End Sub

        ''' <summary>
        ''' e is ByRef for the same reason as in ValidateArticulo; an empty variant is accepted without
        ''' a lookup.
        ''' </summary>
        Private Sub ValidateVariante(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
            If Not e.NewValue = String.Empty Then
                Dim CodArticulo As String = DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).DataValue
                ' A False return means the query itself failed, so the connection's last error message
                ' is shown; a query that simply finds nothing is handled below.
                If Not TVariantes.ReadByName(CodArticulo, e.NewValue) Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = TVariantes.ICONN.LastErrorMsg.Message
                    e.Cancel = True
                    Exit Sub
                End If
                If Not TVariantes.Found Then
                    Dim New_Value As String = e.NewValue
                    ' When lookup by name finds nothing, input longer than 4 characters is tried again
                    ' without its first 4 characters, e.g. "ABCD01" is read as "01"; shorter input is
                    ' read as typed.
                    If New_Value.Length > 4 Then New_Value = New_Value.Substring(4)
                    TVariantes.Read(New_Value)
                    e.Handled = True
                    If Not TVariantes.Found Then
                        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el código de variante especificado."
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
                If TVariantes.Obsoleto = Obsolescencias.Obsoleto Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha proporcionado se encuentra obsoleto."
                    e.Cancel = True
                    Exit Sub
                End If
                DgvArticulos.Rows(e.RowIndex).Cells(ClNombreVariante).Value = TVariantes.Nombre
                ' The cell keeps the variant ID, whichever lookup found it.
                e.NewValue = TVariantes.ID
                e.Handled = True
            End If
        End Sub

        '--------------------------------------------
        'Edita el texto de la línea
        '--------------------------------------------
        Private Sub EditaTextoLinea()
            Dim DlgLinea As New CommonDialogs.DlgLineaVenta
            DlgLinea.TxtTexto.Text = CStr(DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value)
            If DlgLinea.ShowDialog(Owner) = DialogResult.OK Then
                DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value = DlgLinea.TxtTexto.Text
                ' Only OK writes the text back and flags the record.
                Modified = True
            End If
            ' A form shown with ShowDialog is not disposed on close, so it is released here whatever
            ' the answer.
            DlgLinea.Dispose()
        End Sub

    End Class
End Namespace
