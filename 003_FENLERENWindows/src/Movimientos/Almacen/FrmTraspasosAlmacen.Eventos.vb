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
    Partial Public Class FrmTraspasosAlmacen

        Private Sub ClearErrorText(sender As Object, e As EventArgs) Handles TxtVendedor.Validated, TxtFecha.Validated, TxtDelegacion.Validated, TxtTransportista.Validated, TxtAlmacenOrigen.Validated, TxtAlmacenDestino.Validated
            ' Once a header field passes validation, its earlier error icon is removed.
            ErrorProvider.SetError(sender, Nothing)
        End Sub

        Private Sub CmdExportPDF_Click(sender As Object, e As EventArgs) Handles CmdExportPDF.ButtonClick
            ' Export runs only when AskForSave returns True, and the report is built from
            ' TTraspasosAlmacen.ID.
            If AskForSave(SaveReasons.ExportPDF) Then
                If PrintHelper.ExportToDisk(TTraspasosAlmacen.ID, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat) Then
                    MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End Sub

        Private Sub CmdExportPDF_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CmdExportPDF.DropDownItemClicked
            ' The menu is closed first so it does not stay open behind the save prompt; the clicked
            ' item's Tag selects the template.
            CmdExportPDF.DropDown.Close()
            If AskForSave(SaveReasons.ExportPDF) Then
                If PrintHelper.ExportToDisk(TTraspasosAlmacen.ID, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag)) Then
                    MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End Sub

        Private Sub CmdPrintMany_Click(sender As Object, e As EventArgs) Handles CmdPrintMany.Click
            PrintHelper.PrintMany()
        End Sub

        Private Sub CmdPrintPreview_Click(sender As Object, e As EventArgs) Handles CmdPrintPreview.ButtonClick
            If AskForSave(SaveReasons.PrintPreview) Then
                PrintHelper.PrintPreview(TTraspasosAlmacen.ID)
            End If
        End Sub

        Private Sub CmdPrintPreview_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CmdPrintPreview.DropDownItemClicked
            CmdPrintPreview.DropDown.Close()
            If AskForSave(SaveReasons.PrintPreview) Then
                PrintHelper.PrintPreview(TTraspasosAlmacen.ID, Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
            End If
        End Sub

        Private Sub CmdPrint_Click(sender As Object, e As EventArgs) Handles CmdPrint.ButtonClick
            If AskForSave(SaveReasons.Print) Then
                PrintHelper.Print(TTraspasosAlmacen.ID)
            End If
        End Sub

        Private Sub CmdPrint_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CmdPrint.DropDownItemClicked
            CmdPrint.DropDown.Close()
            If AskForSave(SaveReasons.Print) Then
                PrintHelper.Print(TTraspasosAlmacen.ID, Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
            End If
        End Sub

        Private Sub DgvArticulos_CellKeyDown(sender As Object, e As KeyEventArgs) Handles DgvArticulos.CellKeyDown
            ' Alt+Enter opens the line text only on a saved row that already has an article, so it
            ' never opens on the blank new row.
            If e.Alt AndAlso e.KeyCode = Keys.Enter AndAlso Not Me.DgvArticulos.CurrentRow.IsNewRow AndAlso Me.DgvArticulos.CurrentRow.Cells(Me.ClArticulo.ColumnIndex).Value <> String.Empty Then
                e.Handled = True
                e.SuppressKeyPress = True
                Me.EditaTextoLinea()
            End If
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

                Case Me.ClUds.ColumnIndex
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
                Case ClAlmacenOrigen.ColumnIndex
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
                If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClAlmacenOrigen.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex) Then
                    ' The article is read again only when the loaded record differs from the row's
                    ' article, which avoids one read per edit.
                    If Not TArticulos.ID = .Item(ClArticulo).DataValue Then
                        TArticulos.Read(.Item(ClArticulo).Value)
                    End If
                    ' Price and cost both come from GetPMP for article, warehouse, variant, location
                    ' and lot, and are reset whenever article, warehouse, variant or unit changes,
                    ' replacing any price typed earlier.
                    .Item(ClPrecio).Value = TArticulos.GetPMP(.Item(ClArticulo).Value, .Item(ClAlmacenOrigen).Value,
                                                              .Item(ClVariante).Value, .Item(ClUbicacionOrigen).Value,
                                                              .Item(ClLote).Value)
                    .Item(ClCoste).Value = TArticulos.GetPMP(.Item(ClArticulo).Value, .Item(ClAlmacenOrigen).Value,
                                                             .Item(ClVariante).Value, .Item(ClUbicacionOrigen).Value,
                                                             .Item(ClLote).Value)
                End If

                ' This runs after the price block, so a new article or variant gets its amount from
                ' the price just set above.
                If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClUds.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex, ClPrecio.ColumnIndex) Then
                    .Item(ClImporte.ColumnIndex).Value = GetImporteLinea(
                            .Item(ClUds.ColumnIndex).Value,
                            .Item(ClPrecio.ColumnIndex).Value)
                End If

                ' Location is filled only while its column is shown, but the stock summary is
                ' refreshed either way.
                If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClAlmacenOrigen.ColumnIndex, ClVariante.ColumnIndex) Then
                    If ClUbicacionOrigen.Visible Then .Item(ClUbicacionOrigen).Value = FENLEREN.Data.Cache.Cache.Articulos.Ubicacion(.Item(ClArticulo).DataValue, .Item(ClAlmacenOrigen).DataValue)
                    UdpateStockInfo(e.RowIndex)
                End If

                ' A new lot always replaces the expiry with the one held in the cache for article and
                ' lot.
                If e.ColumnIndex = ClLote.ColumnIndex Then
                    .Item(ClCaducidad).Value = FENLEREN.Data.Cache.Cache.Articulos.GetCaducidad(.Item(ClArticulo).Value, .Item(ClLote).Value, True)
                End If
            End With
            ' The total weight follows article, units and unit of measure.
            If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClUds.ColumnIndex, ClUndMedida.ColumnIndex) Then CalculaTotales()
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
                If Not .IsNewRow AndAlso Not .Cells(ClUds).Value <= 0 Then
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

        Private Sub TxtFecha_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
            If e.FailReason = ValidationFailsReason.Blank Then
                ' The negative padding places the icon over the date box itself.
                ErrorProvider.SetIconPadding(sender, -20)
                ErrorProvider.SetError(Me.TxtFecha, "La Fecha es un campo obligatorio.")
            End If
        End Sub

        Private Sub TxtVendedor_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtVendedor.Validating

            ' An empty seller is not checked here, because blanks are reported through
            ' ValidationFails. Cancelling keeps the focus in the field until the blocked seller is
            ' replaced.
            If Me.TxtVendedor.Text <> String.Empty Then
                If TVendedores.Bloqueado Then
                    ErrorProvider.SetIconPadding(Me.TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)
                    ErrorProvider.SetError(sender, "El Vendedor está bloqueado.")
                    Me.TxtVendedor.SelectAll()
                    e.Cancel = True
                End If
            End If

        End Sub

        Private Sub TxtVendedor_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtVendedor.ValidationFails
            ErrorProvider.SetIconPadding(Me.TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)

            If e.FailReason = ValidationFailsReason.Blank Then
                ErrorProvider.SetError(Me.TxtVendedor, "El Código de Vendedor es un campo obligatorio.")
            ElseIf e.FailReason = ValidationFailsReason.NotExist Then
                ErrorProvider.SetError(Me.TxtVendedor, "El Código de Vendedor que ha indicado no existe en la base de datos.")
            End If
        End Sub

        Private Sub CmbPoblacionEnvio_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPoblacionEnvio.Enter
            TPoblaciones.LoadPoblaciones(TxtCodPostalEnvio.Text, CmbPoblacionEnvio)
        End Sub

        Private Sub TxtCodPostalEnvio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCodPostalEnvio.TextChanged
            ' Only reacts to typing in this box. Changes made while a record loads must not
            ' overwrite the stored city, province and country.
            If Not IsLoading AndAlso TxtCodPostalEnvio.Focused Then
                TPoblaciones.GetPoblacion(TxtCodPostalEnvio.Text, CmbPoblacionEnvio.Text, CmbProvinciaEnvio.Text, CmbPaisEnvio.IdValue)
            End If
        End Sub

        Private Sub TArticulos_SearchReady(ByVal sender As Object, ByVal e As Pribeza.Data.SearchReadyEventArgs) Handles TArticulos.SearchReady
            Dim Tarifa As String = TxtTarifa.Text

            ' Tariff priority: the transfer's own tariff, then the branch's if one is set, then the
            ' client's.
            If Tarifa = String.Empty And TxtDelegacion.Text <> String.Empty Then Tarifa = TDelegaciones.Tarifa
            If Tarifa = String.Empty Then Tarifa = TClientes.Tarifa

            ' Variable 0 is the tariff and 1 the warehouse. The SQL must be regenerated for them
            ' to take effect.
            e.Variables(0) = DbFieldText.ToSqlString(Tarifa)
            e.Variables(1) = DbFieldText.ToSqlString(TxtAlmacenOrigen.Text)
            e.RegenerateSQL()
        End Sub

        Private Sub TxtDelegacion_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtDelegacion.ValidationFails
            ErrorProvider.SetIconPadding(CType(sender, Control), -20)

            If e.FailReason = ValidationFailsReason.Empty Then
                ErrorProvider.SetError(TxtDelegacion, "El Código de Delegación es un campo obligatorio.")
            ElseIf e.FailReason = ValidationFailsReason.RegisterNotExists Then
                ErrorProvider.SetError(TxtDelegacion, "El Código de Delegación que ha indicado no existe en la base de datos.")
            End If
        End Sub

        Private Sub TxtTransportista_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtTransportista.ValidationFails
            ErrorProvider.SetIconPadding(CType(sender, Control), ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(CType(sender, Control), "El Código de transportista que ha indicado no existe en la base de datos.")
        End Sub

        Private Sub DgvArticulos_RowRemoved(ByVal sender As Object, ByVal e As Pribeza.WinForms.DgvRowRemovedEventArgs) Handles DgvArticulos.RowRemoved

            Call CalculaTotales()

        End Sub

        Private Sub CmdSearchPoblacionEnvio_Click(sender As Object, e As EventArgs) Handles CmdSearchPoblacionEnvio.Click
            If Me.Validate() Then
                Call TxtCodPostalEnvio.Select()
                Call TPoblaciones.Search()
            End If
        End Sub

        Private Sub SearchPoblacion(sender As Object, e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
            e.Handled = True
            If e.Item Is Nothing Then Exit Sub
            ' Sub-items 1 to 3 are postal code, town and province.
            TxtCodPostalEnvio.Text = e.Item.SubItems(1).Text
            CmbPoblacionEnvio.Text = e.Item.SubItems(2).Text
            CmbProvinciaEnvio.Text = e.Item.SubItems(3).Text
        End Sub

        Private Sub TxtCodPostalEnvio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCodPostalEnvio.KeyDown
            ' F3 acts as a click on the town search button.
            If e.KeyCode = Keys.F3 Then
                e.Handled = True
                e.SuppressKeyPress = True
                CmdSearchPoblacionEnvio_Click(CmdSearchPoblacionEnvio, EventArgs.Empty)
            End If
        End Sub

        ''' <summary>
        ''' The shipping address follows the branch, the customer or the destination warehouse
        ''' (UpdateDomDelegacion falls back in that order).
        ''' </summary>
        Private Sub TxtDelegacion_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtDelegacion.Validating
            If Not IsLoading Then UpdateDomDelegacion()
        End Sub

        Private Sub TxtAlmacenDestino_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtAlmacenDestino.Validating
            If TxtAlmacenDestino.Text <> String.Empty AndAlso TxtAlmacenDestino.Text = TxtAlmacenOrigen.Text Then
                ErrorProvider.SetIconPadding(TxtAlmacenDestino, -ErrorProvider.Icon.Width - 2)
                ErrorProvider.SetError(TxtAlmacenDestino, "El almacén de destino debe ser distinto del almacén de origen.")
                e.Cancel = True
                Exit Sub
            End If
            ' With no customer or branch, the shipping address is the destination warehouse's.
            If Not IsLoading AndAlso TxtCliente.Text = String.Empty AndAlso TxtDelegacion.Text = String.Empty Then UpdateDomAlmacen()
        End Sub

        Private Sub TxtAlmacenOrigen_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtAlmacenOrigen.Validating
            If TxtAlmacenOrigen.Text <> String.Empty AndAlso TxtAlmacenOrigen.Text = TxtAlmacenDestino.Text Then
                ErrorProvider.SetIconPadding(TxtAlmacenOrigen, -ErrorProvider.Icon.Width - 2)
                ErrorProvider.SetError(TxtAlmacenOrigen, "El almacén de origen debe ser distinto del almacén de destino.")
                e.Cancel = True
            End If
        End Sub

        Private Sub TxtAlmacen_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtAlmacenOrigen.ValidationFails, TxtAlmacenDestino.ValidationFails
            ErrorProvider.SetIconPadding(DirectCast(sender, Control), -ErrorProvider.Icon.Width - 2)
            If e.FailReason = ValidationFailsReason.IsRequired Then
                ErrorProvider.SetError(DirectCast(sender, Control), "El Código de Almacén es un campo obligatorio.")
            Else
                ErrorProvider.SetError(DirectCast(sender, Control), "El Código de Almacén que ha indicado no existe en la base de datos.")
            End If
        End Sub

        Private Sub UdpateStockInfo(ByVal RowIndex As Integer)
            Dim CodArticulo As String = DgvArticulos.Rows(RowIndex).Cells(ClArticulo).Value
            ' Article stock for the row's warehouse goes in the article-name summary; variant stock is
            ' shown only while the variant column is visible.
            Dim Stock_Articulo As Decimal = TArticulos.GetStock(
                CodArticulo,
                CStr(DgvArticulos.Rows(RowIndex).Cells(ClAlmacenOrigen).Value))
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
                    CStr(DgvArticulos.Rows(RowIndex).Cells(ClAlmacenOrigen).Value),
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
                            CType(DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex), Pribeza.WinForms.DGVTextBoxCell).ErrorText = "El Código de Artículo es un campo obligatorio."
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
                                ' Origin and destination warehouses and their names come from the
                                ' header only when the line has none.
                                If String.IsNullOrEmpty(.Cells(ClAlmacenOrigen).DataValue) Then .Cells(ClAlmacenOrigen).DataValue = TxtAlmacenOrigen.Text
                                If String.IsNullOrEmpty(.Cells(ClNombreAlmacenOrigen).DataValue) Then .Cells(ClNombreAlmacenOrigen).Value = TxtAlmacenOrigenNombre.Text
                                If String.IsNullOrEmpty(.Cells(ClAlmacenDestino).DataValue) Then .Cells(ClAlmacenDestino).DataValue = TxtAlmacenDestino.Text
                                If String.IsNullOrEmpty(.Cells(ClNombreAlmacenDestino).DataValue) Then .Cells(ClNombreAlmacenDestino).Value = TxtAlmacenDestinoNombre.Text
                                If ClUbicacionOrigen.Visible Then .Cells(ClUbicacionOrigen).Value = FENLEREN.Data.Cache.Cache.Articulos.Ubicacion(e.NewValue, .Cells(ClAlmacenOrigen).DataValue)
                                ' A unit given by the barcode takes precedence over the article's
                                ' default unit.
                                .Cells(ClUndMedida).DataValue = If(String.IsNullOrEmpty(UnidadMedida), TArticulos.UndMedida, UnidadMedida)
                                .Cells(ClUds).Value = Cantidad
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

        Private Sub TsbVaciarAlm_Click(sender As Object, e As EventArgs) Handles TsbVaciarAlm.Click
            ' The origin warehouse's stock, as the user filters it in RD_VaciaAlmacen, becomes new lines
            ' towards the destination; the report's columns are the grid's, in its order.
            If TxtAlmacenOrigen.Text = String.Empty OrElse TxtAlmacenDestino.Text = String.Empty Then
                MessageBox.Show("Debe indicar los almacenes de origen y destino.", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If RD_VaciaAlmacen Is Nothing Then CreateRD_VaciaAlmacen()
            FiltroAlmacenOrigen.Result = TxtAlmacenOrigen.Text
            RD_VaciaAlmacen.CustomParams.Clear()
            RD_VaciaAlmacen.CustomParams.AddRange({New System.Data.SqlClient.SqlParameter("@AmO", TxtAlmacenOrigen.Text), New System.Data.SqlClient.SqlParameter("@NmAmO", TxtAlmacenOrigenNombre.Text),
                                                   New System.Data.SqlClient.SqlParameter("@AmD", TxtAlmacenDestino.Text), New System.Data.SqlClient.SqlParameter("@NmAmD", TxtAlmacenDestinoNombre.Text)})
            Using Tabla As System.Data.DataTable = RD_VaciaAlmacen.CreateDataTable(True, Me)
                If Tabla Is Nothing Then Exit Sub
                For Each Fila As System.Data.DataRow In Tabla.Rows
                    Dim Linea As DGVRow = DgvArticulos.Rows.Add()
                    For c As Integer = 0 To Tabla.Columns.Count - 1
                        If Not IsDBNull(Fila(c)) Then Linea.Cells(c).DataValue = Fila(c)
                    Next
                Next
            End Using
            CalculaTotales()
        End Sub

        Private Sub TsClonaTraspaso_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsClonaTraspaso.Click
            Dim NewID As String = String.Empty
            ' Duplication needs a saved record. Answering No cancels, and a failed save also stops the
            ' copy.
            If Me.Modified AndAlso MessageBox.Show("Debe guardar los cambios pendientes antes de duplicar el Traspaso. ¿Desea guardarlos ahora?", "¿Guardar cambios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub
            If Not Me.Save() Then Exit Sub

            If Not DB.Found Then
                MessageBox.Show("Debe seleccionar el Traspaso que desea copiar.", "Seleccione un Traspaso", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Input is limited to 10 characters, matching the padding width below.
            If InputBox.ShowDialog("Copiar Traspaso", "Indique el Código o Serie que desea para el nuevo Traspaso.", NewID, 10) = DialogResult.Cancel Then Exit Sub

            ' The new ID is upper-cased and trimmed. Empty input becomes ".". Anything not ending in
            ' "." is zero-padded to 10 chars, e.g. "123" becomes "0000000123", while "A." stays as
            ' typed.
            NewID = NewID.ToUpper.Trim
            If NewID = String.Empty Then NewID = "."
            If Not NewID.EndsWith(".") Then NewID = NewID.PadLeft(10, "0"c)

            If CopyTo(NewID) Then MessageBox.Show("Proceso de copia completado. El nuevo registro cargado en pantalla.", "Copia completada", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

    End Class
End Namespace
