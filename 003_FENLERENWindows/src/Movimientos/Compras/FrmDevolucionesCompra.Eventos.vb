' Drives a supplier-return form: grid edits, address lookup, printing and mailing, duplication and
' the conformance shortcut. A grid cell edit re-reads the article, fetches a supplier price
' through Math.GetPrecioPrv, recomputes the line amount and the totals, then refreshes the
' location and stock summaries. The shared AvoidCallStack flag stops these handlers from
' re-entering when they write back into the grid. Every print, export and mail action first calls
' AskForSave. Each drop-down variant passes a template that CachePlantillas resolves from the
' clicked item's Tag. EnableForm locks the editable fields as soon as any amount has been
' conformed.
#Region " Imports "

Imports CrystalDecisions.Shared
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.Maestros
Imports Pribeza.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.Cache
Imports FENLEREN.Windows.Cache.Plantillas
Imports Pribeza.IO
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Movimientos.Contabilidad
Imports FENLEREN.Data.Cache
Imports FENLEREN.Data.Math
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Windows.Tools

#End Region

Namespace Movimientos.Compras

Partial Public Class FrmDevolucionesCompra
    Inherits BaseWindow

#Region " Events "

    ''' <summary>
    ''' Writing the Importe, Ubicacion and Caducidad cells raises CellValueChanged again.
    ''' AvoidCallStack makes those nested calls return at once, and it is cleared only after all the
    ''' dependent cells have been updated.
    ''' </summary>
    Private Sub DgvArticulos_CellValueChanged(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvArticulos.CellValueChanged

        If AvoidCallStack Then Exit Sub

        AvoidCallStack = True

        With DgvArticulos.Rows(e.RowIndex).Cells

            ' The price lookup runs when the article, variant or unit changes. When the company
            ' prices by quantity, it also runs on a quantity change.
            If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex) _
            OrElse (Preferences.CurrentEmpresa.PrecioPorCantidad = True AndAlso e.ColumnIndex = ClUds.ColumnIndex) Then
                ' TArticulos is re-read only when the row's article differs from the one already
                ' loaded.
                If TArticulos.ID <> .Item(ClArticulo).DataValue Then
                    TArticulos.Read(.Item(ClArticulo).Value)
                End If


                ' With no tarifa entered, TTarifas is cleared so the lookup does not reuse a
                ' tarifa loaded earlier.
                If String.IsNullOrEmpty(TxtTarifa.Text) Then
                    TTarifas.Clear()
                End If
                Math.GetPrecioPrv(TxtFecha.DateValue, TxtProveedor.Text, TTarifas, .Item(ClIVA).DataValue, .Item(ClArticulo).Value, .Item(ClVariante).DataValue, .Item(ClUndMedida).DataValue, .Item(ClUds).Value, .Item(ClPrecio).Value, .Item(ClDto1).Value, .Item(ClDto2).Value, .Item(ClDto3).Value)
            End If

            ' Any change to the article, quantity, variant, unit, price or one of the three
            ' discounts recomputes the line amount from the row's cells and then reruns the
            ' document totals.
            If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClUds.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex, ClPrecio.ColumnIndex, ClDto1.ColumnIndex, ClDto2.ColumnIndex, ClDto3.ColumnIndex) Then
                .Item(ClImporte.ColumnIndex).Value = CalculaImporteLinea(DgvArticulos.Rows(e.RowIndex).Cells)
                CalculaTotales()
            End If

            ' Location and stock depend on article, warehouse and variant. The location is only
            ' written while its column is visible.
            If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClAlmacen.ColumnIndex, ClVariante.ColumnIndex) Then
                If ClUbicacion.Visible Then .Item(ClUbicacion).Value = FENLEREN.Data.Cache.Cache.Articulos.Ubicacion(.Item(ClArticulo).DataValue, .Item(ClAlmacen).DataValue)
                UdpateStockInfo(e.RowIndex)
            End If

            ' A new lot number fetches the expiry date for that article and lot.
            If e.ColumnIndex = ClLote.ColumnIndex Then
                .Item(ClCaducidad).Value = FENLEREN.Data.Cache.Cache.Articulos.GetCaducidad(.Item(ClArticulo).Value, .Item(ClLote).Value, True)
            End If

        End With

        AvoidCallStack = False

    End Sub

    ''' <summary>
    ''' Entering the grid points TVariantes at the current row's article and refreshes the stock
    ''' summaries for that row.
    ''' </summary>
    Private Sub DgvArticulos_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvArticulos.Enter
        TVariantes.Articulo = DgvArticulos.Rows(DgvArticulos.Row).Cells(ClArticulo).Value
        Me.UdpateStockInfo(DgvArticulos.Row)
    End Sub

    ''' <summary>
    ''' Same as entering the grid, but for each row the user moves onto.
    ''' </summary>
    Private Sub DgvArticulos_RowEnter(sender As Object, e As DGVCellEventArgs) Handles DgvArticulos.RowEnter
        TVariantes.Articulo = DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value
        Me.UdpateStockInfo(e.RowIndex)
    End Sub

    Private Sub DgvArticulos_RowRemoved(ByVal sender As Object, ByVal e As DgvRowRemovedEventArgs) Handles DgvArticulos.RowRemoved
        ' Totals are rerun after a deletion so the removed line's amount no longer counts.
        CalculaTotales()
    End Sub

    ''' <summary>
    ''' Refuses to let the user leave a row whose line amount is below the article's minimum margin.
    ''' New rows, rows with zero or negative quantity, and articles with no margin are not checked.
    ''' Example: margin 10 and amount 8 show the warning, and e.Cancel keeps focus on the row.
    ''' </summary>
    Private Sub DgvArticulos_RowValidating(sender As Object, e As DGVRowValidatingEventArgs) Handles DgvArticulos.RowValidating

        With DgvArticulos.Rows(e.RowIndex)

            If Not .IsNewRow AndAlso .Cells(ClUds).Value > 0 Then

                Dim Margen = FENLEREN.Data.Cache.Cache.Articulos.MargenMinimo(.Cells(ClArticulo).Value)
                If Margen.HasValue Then

                    Dim Importe As Decimal = .Cells(ClImporte).Value
                    If Importe < Margen Then

                        MessageBox.Show(String.Format("No se respeta el margen mínimo de Compra para el artículo {0}: {1}" & vbNewLine & _
                                                      "Por favor, revise los importes del documento e inténtelo de nuevo.", .Cells(ClArticulo).Value, .Cells(ClNombreArticulo).Value), _
                                        "No se cumple el margen mínimo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        e.Cancel = True

                    End If

                End If

            End If

        End With

    End Sub

    ''' <summary>
    ''' Rows.Count includes the empty new-entry row, hence the minus one: 4 rows display "3 Lineas".
    ''' </summary>
    Private Sub DgvArticulos_UpdateSummaryCell(ByVal sender As Object, ByVal e As UpdateSummaryEventArgs) Handles DgvArticulos.UpdateSummaryCell
        If e.ColumnIndex = ClArticulo.ColumnIndex Then
            DgvArticulos.Columns(ClArticulo.ColumnIndex).SummaryCell.Value = CStr(DgvArticulos.Rows.Count - 1) & " Lineas"
        End If
    End Sub

    ''' <summary>
    ''' Validate commits the pending edit first. Focus moves to the postal code box before the
    ''' search opens.
    ''' </summary>
    Private Sub CmdSearchPobla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSearchPobla.Click
        If Me.Validate Then
            TxtCodPostal.Select()
            TPoblaciones.Search()
        End If
    End Sub

    ''' <summary>
    ''' Marking the event handled keeps default processing from running. Subitems 1 to 3 of the
    ''' chosen result fill the postal code, town and province. A cancelled search (Nothing) leaves
    ''' all three unchanged.
    ''' </summary>
    Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
        e.Handled = True
        If e.Item IsNot Nothing Then
            Me.TxtCodPostal.Text = e.Item.SubItems(1).Text
            Me.CmbPoblacion.Text = e.Item.SubItems(2).Text
            Me.CmbProvincia.Text = e.Item.SubItems(3).Text
        End If
    End Sub

    ''' <summary>
    ''' Skipped while a record is loading. Otherwise each postal code change asks TPoblaciones to
    ''' resolve town and province for the selected country.
    ''' </summary>
    Private Sub TxtCodPostal_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtCodPostal.TextChanged
        If Not Me.IsLoading Then _
                TPoblaciones.GetPoblacion(TxtCodPostal.Text, CmbPoblacion.Text, CmbProvincia.Text, CmbPais.IdValue)
    End Sub

    ''' <summary>
    ''' Fills the town list with the places matching the current postal code.
    ''' </summary>
    Private Sub CmbPoblacion_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPoblacion.Enter
        Me.TPoblaciones.LoadPoblaciones(TxtCodPostal.Text, CmbPoblacion)
    End Sub

    ''' <summary>
    ''' Opens the statement for the loaded supplier only.
    ''' </summary>
    Private Sub TsbExtracto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsbExtracto.Click
        If TProveedores.ID <> String.Empty Then
            Dim Ex As FrmExtracto = Tools.ShowForm(GetType(FrmExtracto))
            If Ex IsNot Nothing Then
                If TProveedores.CuentaProveedor = String.Empty Then
                    ' With no account on file, the account is "400" plus the ID zero-padded to
                    ' PgcChars minus 3. Example: PgcChars 10 and ID "25" give "4000000025".
                    Ex.TxtCuenta.Text = "400" & TProveedores.ID.PadLeft(Preferences.CurrentEmpresa.PgcChars - 3, "0"c)
                Else
                    Ex.TxtCuenta.Text = TProveedores.CuentaProveedor
                End If
                ' Validating the account loads it in the statement form before focus moves to the
                ' start date.
                Ex.TxtCuenta.Validar()
                Ex.TxtDesdeFecha.Focus()
            End If
        End If
    End Sub

#Region " Facturar "

    ''' <summary>
    ''' The success message appears only if saving was accepted and ExportToDisk returned True.
    ''' </summary>
    Private Sub CmdExportPDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExportPDF.ButtonClick
        If AskForSave(SaveReasons.ExportPDF) AndAlso PrintHelper.ExportToDisk(TDevolucionesCompra.ID, ExportFormatType.PortableDocFormat) Then
            MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' The drop-down is closed first. Then the same export runs with the template chosen by the
    ''' clicked item's Tag.
    ''' </summary>
    Private Sub CmdExportPDF_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdExportPDF.DropDownItemClicked
        Me.CmdExportPDF.DropDown.Close()

        If AskForSave(SaveReasons.ExportPDF) AndAlso PrintHelper.ExportToDisk(TDevolucionesCompra.ID, ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(e.ClickedItem.Tag)) Then
            MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Prints only after AskForSave accepts.
    ''' </summary>
    Private Sub CmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPrint.ButtonClick
        If AskForSave(SaveReasons.Print) Then
            PrintHelper.Print(TDevolucionesCompra.ID)
        End If
    End Sub

    ''' <summary>
    ''' Same as the plain print, using the clicked item's template.
    ''' </summary>
    Private Sub CmdPrint_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdPrint.DropDownItemClicked
        Me.CmdPrint.DropDown.Close()

        If AskForSave(SaveReasons.Print) Then
            PrintHelper.Print(TDevolucionesCompra.ID, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
        End If
    End Sub

    ''' <summary>
    ''' Previews only after AskForSave accepts.
    ''' </summary>
    Private Sub CmdPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPrintPreview.ButtonClick
        If AskForSave(SaveReasons.PrintPreview) Then
            PrintHelper.PrintPreview(TDevolucionesCompra.ID)
        End If
    End Sub

    ''' <summary>
    ''' Same as the plain preview, using the clicked item's template.
    ''' </summary>
    Private Sub CmdPrintPreview_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdPrintPreview.DropDownItemClicked
        Me.CmdPrintPreview.DropDown.Close()

        If AskForSave(SaveReasons.PrintPreview) Then
            PrintHelper.PrintPreview(TDevolucionesCompra.ID, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
        End If
    End Sub

    ''' <summary>
    ''' The dialog offers the supplier's addresses. A Nothing recipient means the user cancelled,
    ''' and nothing is sent.
    ''' </summary>
    Private Sub CmdSendMail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSendMail.ButtonClick
        If AskForSave(SaveReasons.SendEmail) Then
            Using D As New FENLEREN.Windows.CommonDialogs.DlgSelectEMail
                Dim Recipient = D.ShowProveedores(TProveedores.ID)
                If Recipient IsNot Nothing Then PrintHelper.SendByEmail(TDevolucionesCompra.ID, ExportFormatType.PortableDocFormat, Recipient)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Same as the plain mail, using the clicked item's template.
    ''' </summary>
    Private Sub CmdSendMail_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdSendMail.DropDownItemClicked
        Me.CmdSendMail.DropDown.Close()

        If AskForSave(SaveReasons.SendEmail) Then
            Using D As New FENLEREN.Windows.CommonDialogs.DlgSelectEMail
                Dim Recipient = D.ShowProveedores(TProveedores.ID)
                If Recipient IsNot Nothing Then PrintHelper.SendByEmail(TDevolucionesCompra.ID, ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(e.ClickedItem.Tag), Recipient)
            End Using
        End If
    End Sub

#End Region

#Region " Pedidos a Proveedor "

    ''' <summary>
    ''' Duplicates the loaded return under a new code. Pending changes must be saved first:
    ''' answering No or a failed Save aborts.
    ''' </summary>
    Private Sub TsClonaPedido_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsClonaDevolucion.Click

        Dim TargetID As String = String.Empty

        If Modified Then
            If MessageBox.Show("Debe guardar los cambios pendientes antes de duplicar la devolución. ¿Desea guardarlos ahora?", "¿Guardar cambios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub

            If Not Save() Then Exit Sub
        End If

        If Not Me.DB.Found Then
            MessageBox.Show("Debe seleccionar la devolución que desea copiar.", "Seleccione una devolución", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The input is limited to 10 characters, and cancelling leaves the method.
        If InputBox.ShowDialog("Copiar devolución", "Indique el Código o Serie que desea para la nueva devolución.", TargetID, 10) = DialogResult.Cancel Then Exit Sub

        ' The code is normalised: upper-cased and trimmed, with empty becoming ".". A value not
        ' ending in a dot is zero-padded to 10 characters, so "123" becomes "0000000123". A value
        ' ending in a dot is passed unpadded.
        TargetID = TargetID.ToUpper.Trim
        If TargetID = String.Empty Then
            TargetID = "."
        End If

        If Not TargetID.EndsWith(".") Then
            TargetID = TargetID.PadLeft(10, "0"c)
        End If

        ' No detail grids are passed to CopyTo.
        If Me.CopyTo(TargetID, New IDbGrid() {}) Then _
            MessageBox.Show("Proceso de copia completado. El nuevo registro cargado en pantalla.", "Copia completada", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region

#Region " Impresión de lote "

    ''' <summary>
    ''' Hands batch printing entirely to PrintHelper.
    ''' </summary>
    Private Sub TsPrintMany_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsPrintMany.Click
        PrintHelper.PrintMany()
    End Sub

#End Region

#Region " Conformación de facturas "

    ''' <summary>
    ''' Shortcut for conforming a return with nothing conformed yet. Partially conformed returns are
    ''' sent to the warehouse menu instead.
    ''' </summary>
    Private Sub TsConformar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsConformar.Click

        If Not AskForSave(SaveReasons.SubDialog) Then Exit Sub

        ' Totals are recomputed before the check so the net amount compared below is current.
        CalculaTotales()
        Me.Bases.InvestTotals()

        If Not Me.DB.Found Then
            MessageBox.Show("Debe seleccionar la devolución que desea copiar.", "Seleccione una devolución", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Equal conformed and net amounts count as fully conformed. This includes a return whose
        ' net and conformed amounts are both 0.
        If TxtImporteConformado.Value = TxtimporteNeto.Value Then
            MessageBox.Show("Ya ha conformado completamente esta devolución a proveedor.", "Ya conformado", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If TxtImporteConformado.Value <> 0 Then
            MessageBox.Show(String.Format("Ya se ha conformado parte de esta devolución a proveedor, por lo que no puede usarse esta utilidad.{0}" & _
                            "En su lugar use la opción disponible en el menú Almacén -> Entradas de almacén -> Conformación de facturas.", vbNewLine), _
                            "Ya conformado", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Using D As New DlgDatosConforma(Bases, TDevolucionesCompra)

            If D.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                ' Opens the received-invoices form in the dialog's Ejercicio and loads invoice
                ' D.Factura. If the form does not open, Exit Sub also skips the reload below.
                Dim Fc As FrmFacturasRecibidas = Tools.ShowForm(GetType(FrmFacturasRecibidas), D.Ejercicio)
                If Fc Is Nothing Then Exit Sub

                Fc.IDTextBox.Text = D.Factura
                Fc.IDTextBox.Validar()

            End If

            ' The record is re-read and reloaded whatever the dialog returned, so the conformed
            ' amount on screen matches the stored one.
            TDevolucionesCompra.Read(TDevolucionesCompra.ID)
            Me.LoadDBRow()

        End Using

    End Sub

#End Region

#End Region

#Region " Protected Members "

    ''' <summary>
    ''' Invoices are listed only while the Facturas tab is selected.
    ''' </summary>
    Protected Overridable Sub LoadDocuments()
        If Me.MoreDataTabControl.SelectedTab Is TbpFacturas Then Conformacion.FillFacturas(LstFacturas, String.Empty, TDevolucionesCompra.ID)
    End Sub

    ''' <summary>
    ''' Any non-zero conformed amount makes the grid, date, supplier, tarifa, discounts, freight and
    ''' VAT regime read-only. A zero amount unlocks them again.
    ''' </summary>
    Protected Overridable Sub EnableForm()
        Dim RO As Boolean = TxtImporteConformado.Value <> 0

        DgvArticulos.ReadOnly = RO
        TxtFecha.ReadOnly = RO
        TxtProveedor.ReadOnly = RO
        ChkNoConformar.Enabled = Not RO

        TxtTarifa.ReadOnly = RO
        TxtGasFinan.ReadOnly = RO
        TxtDtoGral.ReadOnly = RO
        TxtDtoPp.ReadOnly = RO
        TxtIRPF.ReadOnly = RO
        TxtRappel.ReadOnly = RO

        CmbTipoPortes.Enabled = Not RO
        CmbIvaPortes.Enabled = Not RO
        TxtPortes.ReadOnly = RO
        CmbRegimenIva.Enabled = Not RO
    End Sub

    ''' <summary>
    ''' Freight is recalculated only when a carrier is set. The current weight and freight value are
    ''' passed to the lookup.
    ''' </summary>
    Protected Overridable Sub CalculaPortes()
        If TxtTransportista.Text <> String.Empty Then _
            TxtPortes.Value = FENLEREN.Data.Cache.Cache.Portes.GetImporte(TxtTransportista.Text, TxtPeso.Value, TxtPortes.Value)
    End Sub

#End Region

#Region " Private Members "

    ''' <summary>
    ''' Shows the row's stock for its article and warehouse in the name column's summary, using the
    ''' company's unit decimals with digit grouping and no parentheses for negatives. Variant stock
    ''' is added only when the variant column is visible. Example: 1234.5 with 2 decimals shows as
    ''' 1,234.50 under an English culture.
    ''' </summary>
    Private Sub UdpateStockInfo(ByVal RowIndex As Integer)

        Dim Articulo As String = DgvArticulos.Rows(RowIndex).Cells(ClArticulo).Value
        Dim Num As Decimal = Me.TArticulos.GetStock(Articulo, CStr(DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value))
        ClNombreArticulo.SummaryCell.Value = FormatNumber(Num, Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True) & " Unidades en Stock"
        If ClVariante.Visible Then
            Num = Me.TArticulos.GetStock(Articulo, CStr(DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value), CStr(DgvArticulos.Rows(RowIndex).Cells(ClVariante).Value))
            ClNombreVariante.SummaryCell.Value = FormatNumber(Num, Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True) & " Uds en Stock"
        End If

    End Sub

#End Region

End Class

End Namespace
