' Event handlers for the purchase albarán form: they check and react to edits in the article lines
' grid, look up postal codes and towns, and run the toolbar actions (print, preview, PDF export,
' email, copy, conformar, labels, service report). A cell edit is first checked in
' DgvArticulos_CellValidating, with messages for the grid's own lookup failures set in
' DgvArticulos_CellValidationFails. Once accepted, DgvArticulos_CellValueChanged reprices the
' line, recomputes its amount and the document totals, and refreshes location, stock and expiry.
' The shared AvoidCallStack flag stops that handler from running while validation or the handler
' itself writes cells. Document-level actions first call AskForSave, so they work from the stored
' record identified by TAlbCompra.ID.
#Region " Imports "

Imports FENLEREN.Data.Cache
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Windows.Cache
Imports FENLEREN.Windows.Cache.Plantillas
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Movimientos.Contabilidad
Imports FENLEREN.Windows.Tools

Imports Pribeza.Injection
Imports Pribeza.Data
Imports Pribeza.Globalization
Imports Pribeza.IO.MAPI
Imports Pribeza.WinForms

Imports CrystalDecisions.Shared

Imports FENLEREN.Data
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Windows.Maestros.Articulos.Dialogos

#End Region

Namespace Movimientos.Compras

    Partial Public Class FrmAlbaranesCompra
        Inherits FENLEREN.Windows.Components.BaseWindow

#Region " Events "

        Private Sub DgvArticulos_CellValidating(ByVal sender As Object, ByVal e As DGVCellValidatingEventArgs) _
            Handles DgvArticulos.CellValidating

            ' Each column gets its own check. A rejection sets the cell's ErrorText and sets
            ' Cancel through the CancelEventArgs cast, which keeps the edit from being committed.
            ' Columns not listed are accepted as they are.
            Select Case e.ColumnIndex
                Case ClArticulo.ColumnIndex

                    'Evitamos cambios de celda una vez validada y asignado como valor la descripción del artículo
                    AvoidCallStack = True

                    ' While AvoidCallStack is True, DgvArticulos_CellValueChanged returns at once.
                    ' Any cell ValidateArticulo writes into the row therefore does not trigger
                    ' repricing, totals or stock refresh at this point.
                    ValidateArticulo(e)

                    AvoidCallStack = False

                Case ClVariante.ColumnIndex
                    'Comprobamos que la variante introducida existe
                    ValidateVariante(e)

                Case ClLote.ColumnIndex

                    ' Trimming makes a lot made only of spaces count as empty, so it still meets
                    ' the mandatory-lot rule below.
                    e.NewValue = e.NewValue.ToString.Trim
                    Dim Articulo As String = DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value

                    ' A non-empty lot is accepted without further checks. Only an empty lot is
                    ' tested against the article's lot type, which is read from the row's article
                    ' cell rather than from the edit itself.
                    If e.NewValue <> String.Empty Then Return

                    ' Worked cases: an empty lot is rejected for Lote and PorLote articles (lot
                    ' message) and for NumeroSerie articles (serial message). For any other lot
                    ' type, an empty lot passes.
                    Select Case FENLEREN.Data.Cache.Cache.Articulos.TipoLote(Articulo)

                        Case TiposPartida.Lote, TiposPartida.PorLote
                            'El artículo es obligatorio lote, no podemos dejar el campo vacio
                            DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                                "Debe proporcionar un número de Lote para el artículo"

                            CType(e, System.ComponentModel.CancelEventArgs).Cancel = True

                        Case TiposPartida.NumeroSerie
                            'El artículo es Refer. Fabricante, no podemos dejar el campo vacio
                            DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                                "Debe proporcionar un número de Serie para el artículo"

                            CType(e, System.ComponentModel.CancelEventArgs).Cancel = True

                    End Select


                Case ClCaducidad.ColumnIndex

                    With DgvArticulos.Rows(e.RowIndex).Cells

                        ' An expiry date can only exist alongside a lot. If the row has no lot,
                        ' the typed date is discarded by setting NewValue to Nothing, and
                        ' validation passes without any prompt.
                        If DgvArticulos.Rows(e.RowIndex).Cells(ClLote).Value = String.Empty Then
                            'No podemos dejarlo introducido
                            e.NewValue = Nothing

                            Exit Sub

                        ElseIf e.NewValue Is Nothing Then

                            'Si el artículo requiere lote, la fecha es obligatoria
                            If FENLEREN.Data.Cache.Cache.Articulos.TipoLote(.Item(ClArticulo).Value) = TiposPartida.Lote Then

                                'El artículo es obligatorio lote, no podemos dejar el campo vacio
                                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                                    "Debe proporcionar una fecha de caducidad para el artículo"

                                CType(e, System.ComponentModel.CancelEventArgs).Cancel = True

                                Exit Sub

                            End If

                        End If

                        'Comprobamos si la fecha es distinta a la guardada y pedimos confirmación
                        Dim Caducidad As Date? = FENLEREN.Data.Cache.Cache.Articulos.GetCaducidad(.Item(ClArticulo).Value, .Item(ClLote).Value, True)

                        ' The prompt appears whenever a stored date exists and differs from the
                        ' new value. Clearing the date of a non-Lote article with a stored date
                        ' counts as different, so it also asks. No is the default button, and
                        ' answering No cancels the edit. This handler does not write the
                        ' replacement date anywhere.
                        If Caducidad.HasValue AndAlso Not Caducidad.Equals(e.NewValue) Then

                            If System.Windows.Forms.MessageBox.Show("Está introduciendo una fecha de caducidad distinta a la almacenada en el sistema." & ControlChars.NewLine &
                                                                    "La fecha será reemplazada para futuros documentos, pero los ya emitidos conservarán su valor actual." & ControlChars.NewLine &
                                                                    "¿Está seguro de que desea reempazar la fecha de caducidad?",
                                                                    "¿Reemplazar caducidad?",
                                                                    System.Windows.Forms.MessageBoxButtons.YesNo,
                                                                    System.Windows.Forms.MessageBoxIcon.Question,
                                                                    System.Windows.Forms.MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then

                                CType(e, System.ComponentModel.CancelEventArgs).Cancel = True

                            End If

                        End If

                    End With

                Case ClUds.ColumnIndex

                    Dim Articulo As String = DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value

                    ' Abs applies the limit to negative quantities as well. For a NumeroSerie
                    ' article, 1 and -1 pass, while 2 or -2 are rejected with the error.
                    If System.Math.Abs(e.NewValue) > 1 AndAlso FENLEREN.Data.Cache.Cache.Articulos.TipoLote(Articulo) = TiposPartida.NumeroSerie Then
                        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El número de unidades para un artículo marcado como ""Número de serie"" no puede exceder de 1"
                        CType(e, System.ComponentModel.CancelEventArgs).Cancel = True
                    End If

            End Select

        End Sub

        ''' <summary>
        ''' Sets messages for failures reported by the grid's own checks. For article and warehouse,
        ''' only the IsNull and RowNotFound reasons set a message; any other reason leaves ErrorText
        ''' unchanged. Variant and unit columns get one fixed message whatever the reason.
        ''' </summary>
        Private Sub DgvArticulos_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) _
            Handles DgvArticulos.CellValidationFails

            Select Case e.ColumnIndex

                Case ClArticulo.ColumnIndex

                    If e.FailReason = ValidationFailsReason.IsNull Then
                        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                            "El Código de Artículo es un campo obligatorio."
                    ElseIf e.FailReason = ValidationFailsReason.RowNotFound Then
                        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                            "El Código Artículo que ha indicado no existe en la base de datos."
                    End If

                Case ClAlmacen.ColumnIndex

                    If e.FailReason = ValidationFailsReason.IsNull Then
                        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                            "El Código de Almacén es un campo obligatorio."
                    ElseIf e.FailReason = ValidationFailsReason.RowNotFound Then
                        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                            "El Código Almacén que ha indicado no existe en la base de datos."
                    End If

                Case ClVariante.ColumnIndex
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                        "El código de variante que ha indicado no existe en la base de datos"

                Case ClUndMedida.ColumnIndex
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                        "La unidad de medida es un campo obligatorio"

            End Select

        End Sub

        Private Sub DgvArticulos_CellValueChanged(ByVal sender As Object, ByVal e As DGVCellEventArgs) _
            Handles DgvArticulos.CellValueChanged

            ' This handler writes cells itself (amount, location, expiry). Each write raises
            ' CellValueChanged again, and the flag makes those nested calls return immediately. It
            ' also skips edits made while ValidateArticulo runs.
            If AvoidCallStack Then Return

            AvoidCallStack = True

            With DgvArticulos.Rows(e.RowIndex).Cells

                ' Prices are fetched again when the article, variant or unit changes. A change in
                ' units also triggers this, but only when the company prices by quantity.
                If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex) OrElse
                        (Preferences.CurrentEmpresa.PrecioPorCantidad AndAlso e.ColumnIndex = ClUds.ColumnIndex) Then

                    ' The article record is read again only when the loaded one is for a different
                    ' article than this row, which avoids a lookup on every edit of the same line.
                    If TArticulos.ID <> .Item(ClArticulo).DataValue Then
                        TArticulos.Read(.Item(ClArticulo).Value)
                    End If

                    ' An empty tariff box clears TTarifas, so a tariff left from an earlier lookup
                    ' is not used for pricing.
                    If String.IsNullOrEmpty(TxtTarifa.Text) Then TTarifas.Clear()

                    ' Pricing uses the document date, the supplier code and the tariff, together
                    ' with the row's IVA, article, variant, unit, units, price and three discount
                    ' cells.
                    FENLEREN.Data.Math.Math.GetPrecioPrv(TxtFecha.DateValue.Value, TxtProveedor.Text, TTarifas, .Item(ClIVA).DataValue,
                                           .Item(ClArticulo).Value, .Item(ClVariante).DataValue, .Item(ClUndMedida).DataValue,
                                           .Item(ClUds).Value, .Item(ClPrecio).Value, .Item(ClDto1).Value, .Item(ClDto2).Value, .Item(ClDto3).Value)

                End If

                ' Any change that can alter the line value recomputes the line amount and then the
                ' totals, including changes made by the price lookup above.
                If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex,
                                         ClUds.ColumnIndex, ClPrecio.ColumnIndex,
                                         ClDto1.ColumnIndex, ClDto2.ColumnIndex, ClDto3.ColumnIndex) Then

                    .Item(ClImporte.ColumnIndex).Value = CalculaImporteLinea(DgvArticulos.Rows(e.RowIndex).Cells)

                    'Recalculamos los totales
                    CalculaTotales()

                End If

                If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClAlmacen.ColumnIndex, ClVariante.ColumnIndex) Then

                    ' The location is filled only when its column is shown. It depends on the
                    ' article and warehouse pair, which is why a warehouse change also triggers
                    ' this block.
                    If ClUbicacion.Visible Then
                        .Item(ClUbicacion).Value =
                            FENLEREN.Data.Cache.Cache.Articulos.Ubicacion(.Item(ClArticulo).DataValue, .Item(ClAlmacen).DataValue)
                    End If

                    'Actualizamos el stock
                    UdpateStockInfo(e.RowIndex)

                End If

                If e.ColumnIndex = ClLote.ColumnIndex Then

                    ' Changing the lot loads the stored expiry for that article and lot. When none
                    ' is stored, the expiry cell is cleared.
                    .Item(ClCaducidad).Value = FENLEREN.Data.Cache.Cache.Articulos.GetCaducidad(.Item(ClArticulo).Value, .Item(ClLote).Value, True)

                End If

            End With

            ' The flag is reset here, and every path through the handler reaches this line.
            AvoidCallStack = False

        End Sub

        Private Sub DgvArticulos_Enter(sender As Object, e As EventArgs) Handles DgvArticulos.Enter
            'Aseguramos la carga del stock
            TVariantes.Articulo = DgvArticulos.Rows(DgvArticulos.Row).Cells(ClArticulo).Value
            Me.UdpateStockInfo(DgvArticulos.Row)
        End Sub

        Private Sub DgvArticulos_RowEnter(sender As Object, e As DGVCellEventArgs) Handles DgvArticulos.RowEnter
            'Respondemos al evento de entrada en cada una de las filas
            TVariantes.Articulo = DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value
            Me.UdpateStockInfo(e.RowIndex)
        End Sub

        Private Sub DgvArticulos_RowRemoved(ByVal sender As Object, ByVal e As DgvRowRemovedEventArgs) Handles DgvArticulos.RowRemoved

            ' Totals must be recalculated after a line is deleted, because no cell change is
            ' raised for the removed row.
            CalculaTotales()

        End Sub

        Private Sub DgvArticulos_UpdateSummaryCell(ByVal sender As Object, ByVal e As UpdateSummaryEventArgs) _
            Handles DgvArticulos.UpdateSummaryCell

            ' One is subtracted from the row count to leave out the grid's new-row line. For
            ' example, three entered lines plus the new row give "3 Lineas".
            If e.ColumnIndex = ClArticulo.ColumnIndex Then

                'Mostramos el nº de lineas introducidas
                DgvArticulos.Columns(ClArticulo.ColumnIndex).SummaryCell.Value =
                    (DgvArticulos.Rows.Count - 1).ToString & " Lineas"

                'Actualizamos el stock
                Me.UdpateStockInfo(DgvArticulos.Row)

            End If

        End Sub

        Private Sub CmdSearchPobla_Click(sender As Object, e As EventArgs) Handles CmdSearchPobla.Click

            ' Validate commits the pending edit first. If it fails, the search does not open.
            If Not [Validate]() Then Exit Sub

            'Seleccionamos el código postal actual
            TxtCodPostal.Select()

            TPoblaciones.Search()

        End Sub

        Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
            ' The event is marked handled before the null check, so a search that ends with no
            ' selection is handled too. Sub-items 1 to 3 hold the postal code, town and province.
            e.Handled = True

            If e.Item Is Nothing Then Return
            'Mostramos el resultado
            TxtCodPostal.Text = e.Item.SubItems(1).Text
            CmbPoblacion.Text = e.Item.SubItems(2).Text
            CmbProvincia.Text = e.Item.SubItems(3).Text

        End Sub

        Private Sub TxtCodPostal_TextChanged(sender As Object, e As EventArgs) Handles TxtCodPostal.TextChanged

            ' IsLoading suppresses the lookup while a record is being loaded into the box, so
            ' loading does not overwrite the stored town and province.
            If IsLoading Then Exit Sub

            TPoblaciones.GetPoblacion(TxtCodPostal.Text, CmbPoblacion.Text, CmbProvincia.Text, CmbPais.IdValue)

        End Sub

        Private Sub CmbPoblacion_Enter(sender As Object, e As EventArgs) Handles CmbPoblacion.Enter
            ' Loads the towns for the current postal code into the combo each time it gets focus,
            ' so the list follows any code typed since.
            TPoblaciones.LoadPoblaciones(TxtCodPostal.Text, CmbPoblacion)
        End Sub

        Private Sub TsbExtracto_Click(sender As Object, e As EventArgs) Handles TsbExtracto.Click
            ' The extract needs a supplier. It stops if none is loaded or if the form cannot be
            ' opened.
            If TProveedores.ID = String.Empty Then Exit Sub
            Dim Form As FrmExtracto = ShowForm(GetType(FrmExtracto))
            If Form Is Nothing Then Exit Sub

            ' With no account of its own, the supplier gets one built from "400" plus its ID
            ' zero-padded to PgcChars - 3, which makes the total length PgcChars. With PgcChars =
            ' 10 and ID "25", the account is "4000000025".
            If TProveedores.CuentaProveedor = String.Empty Then
                'Mostramos estando predeterminada la cuenta del Proveedores
                Form.TxtCuenta.Text = String.Format("400{0}",
                                                    TProveedores.ID.PadLeft(Preferences.CurrentEmpresa.PgcChars - 3, "0"c))
            Else
                Form.TxtCuenta.Text = TProveedores.CuentaProveedor
            End If
            ' Validar runs the account box's validation as if the user had typed it, and then
            ' focus moves to the start date.
            Form.TxtCuenta.Validar()

            Form.TxtDesdeFecha.Focus()
        End Sub

        Private Sub CmdExportPDF_Click(sender As Object, e As EventArgs) Handles CmdExportPDF.ButtonClick
            ' The export uses TAlbCompra.ID, so the document must be saved first. The success
            ' message appears only when ExportToDisk returns True.
            If Not AskForSave(SaveReasons.ExportPDF) Then Exit Sub
            If PrintHelper.ExportToDisk(TAlbCompra.ID, ExportFormatType.PortableDocFormat) Then
                System.Windows.Forms.MessageBox.Show("El documento se ha exportado correctamente",
                                                     "Documento exportado",
                                                     System.Windows.Forms.MessageBoxButtons.OK,
                                                     System.Windows.Forms.MessageBoxIcon.Asterisk)
            End If
        End Sub

        Private Sub CmdExportPDF_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) _
            Handles CmdExportPDF.DropDownItemClicked
            ' The drop-down variants close the menu first. They then use the template whose key is
            ' stored in the clicked item's Tag instead of the default one.
            CmdExportPDF.DropDown.Close()
            If Not AskForSave(SaveReasons.ExportPDF) Then Exit Sub
            If PrintHelper.ExportToDisk(TAlbCompra.ID, ExportFormatType.PortableDocFormat,
                                        CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag))) Then
                System.Windows.Forms.MessageBox.Show("El documento se ha exportado correctamente",
                                                     "Documento exportado",
                                                     System.Windows.Forms.MessageBoxButtons.OK,
                                                     System.Windows.Forms.MessageBoxIcon.Asterisk)
            End If
        End Sub

        Private Sub CmdPrint_Click(sender As Object, e As EventArgs) Handles CmdPrint.ButtonClick
            ' Prints the saved document with the default template. The drop-down version below
            ' passes the chosen template.
            If Not AskForSave(SaveReasons.Print) Then Exit Sub
            PrintHelper.Print(TAlbCompra.ID)
        End Sub

        Private Sub CmdPrint_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) _
            Handles CmdPrint.DropDownItemClicked
            CmdPrint.DropDown.Close()
            If Not AskForSave(SaveReasons.Print) Then Exit Sub
            PrintHelper.Print(TAlbCompra.ID, CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
        End Sub

        Private Sub CmdPrintPreview_Click(sender As Object, e As EventArgs) Handles CmdPrintPreview.ButtonClick
            ' Works like printing, but shows a preview of the saved document instead.
            If Not AskForSave(SaveReasons.PrintPreview) Then Exit Sub
            PrintHelper.PrintPreview(TAlbCompra.ID)
        End Sub

        Private Sub CmdPrintPreview_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) _
            Handles CmdPrintPreview.DropDownItemClicked
            CmdPrintPreview.DropDown.Close()
            If Not AskForSave(SaveReasons.PrintPreview) Then Exit Sub
            PrintHelper.PrintPreview(TAlbCompra.ID, CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
        End Sub

        Private Sub CmdSendMail_Click(sender As Object, e As EventArgs) Handles CmdSendMail.ButtonClick
            If Not AskForSave(SaveReasons.SendEmail) Then Exit Sub
            ' The dialog lists the supplier's addresses. A Nothing result means the user chose
            ' none, and nothing is sent. The PDF is produced from the saved document.
            Using Dlg As New DlgSelectEMail
                Dim Recipient As Recipient() = Dlg.ShowProveedores(TProveedores.ID)
                If Recipient Is Nothing Then Exit Sub
                PrintHelper.SendByEmail(TAlbCompra.ID, ExportFormatType.PortableDocFormat, Recipient)
            End Using
        End Sub

        Private Sub CmdSendMail_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) _
            Handles CmdSendMail.DropDownItemClicked
            CmdSendMail.DropDown.Close()
            If Not AskForSave(SaveReasons.SendEmail) Then Exit Sub
            Using Dlg As New DlgSelectEMail
                Dim Recipient As Recipient() = Dlg.ShowProveedores(TProveedores.ID)
                If Recipient Is Nothing Then Exit Sub
                PrintHelper.SendByEmail(TAlbCompra.ID, ExportFormatType.PortableDocFormat,
                                        CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)), Recipient)
            End Using
        End Sub

        Private Sub TsClonaAlbaran_Click(sender As Object, e As EventArgs) Handles TsClonaAlbaran.Click

            Dim Codigo As String = String.Empty

            'Comprobamos si existe información modificada pendiente de guardar
            If [Modified] AndAlso (System.Windows.Forms.MessageBox.Show("Debe guardar los cambios pendientes antes de duplicar el Albarán. ¿Desea guardarlos ahora?",
                                    "¿Guardar cambios?",
                                    System.Windows.Forms.MessageBoxButtons.YesNo,
                                    System.Windows.Forms.MessageBoxIcon.Question,
                                    System.Windows.Forms.MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.No OrElse
                                    Not CType(Me, FENLEREN.Windows.Components.BaseWindow).Save()) Then
                Exit Sub
            End If

            ' A stored albarán must be loaded, because the copy is made from it.
            If Not DB.Found Then
                System.Windows.Forms.MessageBox.Show("Debe seleccionar el albarán que desea copiar.", "Seleccione un Albarán",
                                              System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Exit Sub
            End If

            If Pribeza.WinForms.InputBox.ShowDialog("Copiar Albarán", "Indique el Código o Serie que desea para el nuevo Albarán.", Codigo, 10) = System.Windows.Forms.DialogResult.Cancel Then Exit Sub

            ' The code is normalised before copying. An empty answer becomes ".". A code not
            ' ending in "." is left-padded with zeros to 10 characters: "123" becomes
            ' "0000000123", while "A." is kept as typed.
            Codigo = Codigo.ToUpper.Trim


            If Codigo = String.Empty Then
                Codigo = "."
            End If

            If Not Codigo.EndsWith(".") Then Codigo = Codigo.PadLeft(10, "0"c)

            'Copiamos el documento actual con el código indicado
            If Not CopyTo(Codigo) Then Exit Sub

            System.Windows.Forms.MessageBox.Show("Proceso de copia completado. El nuevo registro cargado en pantalla.", "Copia completada",
                                                    System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)

        End Sub

        Private Sub TsPrintMany_Click(sender As Object, e As EventArgs) Handles TsPrintMany.Click
            PrintHelper.PrintMany()
        End Sub

        Private Sub TsConformar_Click(sender As Object, e As EventArgs) Handles TsConformar.Click

            If Not AskForSave(SaveReasons.SubDialog) Then Exit Sub

            ' Totals are recalculated first, so the net amount compared below reflects the current
            ' lines.
            CalculaTotales()

            If Not DB.Found Then
                'No existe el código, seleccionar existente
                System.Windows.Forms.MessageBox.Show("Debe seleccionar el albarán que desea conformar.", "Seleccione un albarán",
                                              System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Only an albarán with nothing conformed yet can use this tool. Conformed equal to net
            ' means already complete, and that test comes first: a net of 0 with 0 conformed shows
            ' the "already conformed" message. Any other non-zero conformed amount is refused as a
            ' partial conformation.
            If TxtImporteConformado.Value = TxtimporteNeto.Value Then
                System.Windows.Forms.MessageBox.Show("Ya ha conformado completamente este albarán de compra", "Ya conformado",
                                              System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Exit Sub
            ElseIf TxtImporteConformado.Value <> 0 Then
                System.Windows.Forms.MessageBox.Show(String.Format("Ya se ha conformado parte de este albarán de compra, por lo que no puede usarse esta utilidad.{0}En su lugar use la opción disponible en el menú Almacén -> Entradas de almacén -> Conformación de facturas.", vbCrLf), "Ya conformado",
                                              System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The dialog gets the tax bases and the albarán. On OK, the invoices form opens for
            ' the chosen exercise and loads the invoice the dialog produced.
            Using Dlg As New DlgDatosConforma(Bases, TAlbCompra)
                'Mostramos el cuadro de diálogo
                If Dlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                    'Conformamos el albarán con el proveedor
                    Dim F As FrmFacturasRecibidas = ShowForm(GetType(FrmFacturasRecibidas), Dlg.Ejercicio)
                    If F Is Nothing Then Exit Sub
                    F.IDTextBox.Text = Dlg.Factura
                    F.IDTextBox.Validar()
                End If

                ' The albarán is read again and the form reloaded, so the conformed amount shows
                ' any changes made through the dialog.
                TAlbCompra.Read(TAlbCompra.ID)
                LoadDBRow()
            End Using

        End Sub

        Private Sub TsPrintLabels_Click(sender As Object, e As EventArgs) Handles TsPrintLabels.Click
            'Imprimimos las etiquetas del albarán

            If Not AskForSave(SaveReasons.PrintPreview) Then Exit Sub

            ' The labels dialog comes from Injection.Resolve. It gets one row per grid line,
            ' skipping the new-row line, with code, names, variant, unit, lot, expiry and units.
            Using DlgImprimirEtiquetasArt As DlgImprimirEtiquetasArt = Injection.Resolve(Of DlgImprimirEtiquetasArt)()

                For Each Row As DGVRow In DgvArticulos.Rows
                    If Row.IsNewRow Then Continue For

                    DlgImprimirEtiquetasArt.AddRow(Row.Cells(ClArticulo).DataValue,
                                                   Row.Cells(ClNombreArticulo).DataValue,
                                                   Row.Cells(ClVariante).DataValue,
                                                   Row.Cells(ClNombreVariante).DataValue,
                                                   Row.Cells(ClUndMedida).DataValue,
                                                   Row.Cells(ClLote).DataValue,
                                                   Row.Cells(ClCaducidad).DataValue,
                                                   Row.Cells(ClUds).DataValue)

                Next

                DlgImprimirEtiquetasArt.ShowDialog(Me)
            End Using

        End Sub

        Private Sub TsServicio_Click(sender As Object, e As EventArgs) Handles TsServicio.Click
            If Not AskForSave(SaveReasons.SubDialog) Then Exit Sub
            ' The report's owner is the MDI parent when there is one, and otherwise the first open
            ' form. It receives the company's variant setting and the document code from the ID
            ' box.
            ReportFunctions.Reports.ServicioPedidos(If(MdiParent, Application.OpenForms(0)),
                                    Preferences.CurrentEmpresa.GestionaVariantes,
                                    IDTextBox.Text)
        End Sub

#End Region

    End Class


End Namespace
