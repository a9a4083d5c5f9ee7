' Handles the ticket form's commands: guarding deletion, printing, exporting, e-mailing,
' collecting and deleting payments, and parking an unsaved ticket. The print, preview, export and
' e-mail handlers first call AskForSave with a reason and only continue when it returns True. Each
' tool strip button comes in a pair: the button click uses the helper's default layout, and the
' dropdown item passes a template looked up in CachePlantillas by the clicked item's Tag. After a
' payment is added or removed, the form re-reads the current record with DB.Read(DB.ID) and
' LoadDBRow so that totals and the payment list match the database. Parking writes a header row
' and its lines inside one transaction, then clears the form.
Imports Pribeza
Imports Pribeza.Net
Imports Pribeza.WinForms
Imports Pribeza.Security
Imports Pribeza.IO.MAPI
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Math.Math
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Windows.Components
Imports Pribeza.WinForms.GridOutlookGroup
Imports System.Drawing.Color
Imports System.Data.Common
Imports System.Drawing.Text
Imports FENLEREN.Windows.Cache.Plantillas
Imports FENLEREN.Windows.BaseControls.RawPrinter

Namespace Movimientos.TPV
Partial Public Class FrmTickets
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region "Print Helpers"

#End Region

#Region "Functions"

    ''' <summary>
    ''' A ticket whose CierreCaja is not empty belongs to a cash closing. Setting e.Cancel and
    ''' returning before MyBase.OnDBDeleting means the base deletion never runs for it; only tickets
    ''' with an empty CierreCaja reach the base call.
    ''' </summary>
    Protected Overrides Sub OnDBDeleting(ByVal e As System.ComponentModel.CancelEventArgs)
        With TTickets
            If (.CierreCaja <> String.Empty) Then
                MessageBox.Show("No se puede borrar el Ticket, por que está incluido en el cierre de caja " & TTickets.CierreCaja & vbCrLf, "Imposible Borrar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                e.Cancel = True
                Return
            End If
        End With
        MyBase.OnDBDeleting(e)
    End Sub

#End Region

#Region "Print Events"

    Private Sub TsPreview_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsPreview.ButtonClick
        If AskForSave(SaveReasons.PrintPreview) Then PrintHelper.PrintPreview(TTickets.ID)
    End Sub
    Private Sub TsPreview_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TsPreview.DropDownItemClicked
        ' The dropdown is closed before AskForSave can show a prompt or the preview opens.
        TsPreview.DropDown.Close()
        If AskForSave(SaveReasons.PrintPreview) Then PrintHelper.PrintPreview(TTickets.ID, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
    End Sub

    Private Sub TsPrintNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsPrintNormal.ButtonClick
        If AskForSave(SaveReasons.Print) Then PrintHelper.Print(TTickets.ID)
    End Sub
    Private Sub TsPrintNormal_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TsPrintNormal.DropDownItemClicked
        TsPrintNormal.DropDown.Close()
        If AskForSave(SaveReasons.Print) Then PrintHelper.Print(TTickets.ID, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
    End Sub

    ''' <summary>
    ''' Gift tickets go through GiftHelper instead of PrintHelper, but follow the same
    ''' save-then-print pattern.
    ''' </summary>
    Private Sub TsPrintRegalo_Click(sender As Object, e As EventArgs) Handles TsPrintRegalo.ButtonClick
        If AskForSave(SaveReasons.Print) Then GiftHelper.Print(TTickets.ID)
    End Sub
    Private Sub TsPrintRegalo_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TsPrintRegalo.DropDownItemClicked
        TsPrintRegalo.DropDown.Close()
        If AskForSave(SaveReasons.Print) Then GiftHelper.Print(TTickets.ID, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
    End Sub

    ''' <summary>
    ''' The A4 layout uses A4PrintHelper, which the e-mail handlers below also use.
    ''' </summary>
    Private Sub TsPrintA4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsPrintA4.ButtonClick
        If AskForSave(SaveReasons.Print) Then A4PrintHelper.Print(TTickets.ID)
    End Sub
    Private Sub TsPrintA4_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TsPrintA4.DropDownItemClicked
        TsPrintA4.DropDown.Close()
        If AskForSave(SaveReasons.Print) Then A4PrintHelper.Print(TTickets.ID, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
    End Sub


    ''' <summary>
    ''' Unlike the print handlers, this does not call AskForSave, so the drawer opens whatever the
    ''' state of unsaved changes.
    ''' </summary>
    Private Sub TsOpenCashDrawer_Click(sender As Object, e As EventArgs) Handles TsOpenCashDrawer.Click
        RawPrinter.OpenCashDrawer()
    End Sub

#End Region

#Region "Payments"
    Private Sub CmdCobrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCobrar.Click
        ' The AndAlso chain short-circuits. The save prompt appears only when a code is entered
        ' and the ticket already exists in the database.
        If TxtCodigo.Text <> String.Empty AndAlso TTickets.Found AndAlso AskForSave(SaveReasons.SubDialog) Then
            ' When RelativeBiggerOrEqual holds for Total and Pagado, the user is told to delete an
            ' existing payment first, and no collection is attempted.
            If RelativeBiggerOrEqual(TTickets.Total, TTickets.Pagado) Then
                MessageBox.Show("Este Ticket ya se ha cobrado por completo." & vbNewLine & "Si desea modificar un cobro primero elimine el cobro correspondiente en la pestaña de cobros.", "Albarán cobrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            Try
                ' A False result from CobraTicket leaves the form as it is. Only on success is the
                ' record re-read, so the new payment and paid amount show up. Exceptions from the
                ' collection or the reload are reported in a message box instead of propagating.
                If Not CobraTicket(TTickets.ID, True) Then Return
                DB.Read(DB.ID)
                LoadDBRow()
            Catch ex As Exception
                MessageBox.Show("Ha ocurrido un error al realizar la operación:" & vbNewLine & ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    Private Sub CmdBorrarPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBorrarPago.Click
        If LstPagos.SelectedIndices.Count = 0 Then Return
        ' Pending edits must be saved first. Answering No, or a Save that returns False, aborts
        ' the deletion.
        If Modified AndAlso (MessageBox.Show("El Ticket ha sido modificado. Debe guardar los cambios antes de continuar. ¿Desea guardarlos ahora?", "¿Guardar cambios?",
                                            MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                            MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.No OrElse DirectCast(Me, BaseWindow).Save() = False) Then Return


        ' The cash-closing column of the selected payment is checked again here, even though
        ' LstPagos_SelectedIndexChanged already disables the button for such rows.
        If LstPagos.SelectedItems.Item(0).SubItems(ClCierrePago.Index).Text <> "" Then
            MessageBox.Show("La entrega a cuenta que ha seleccionado se encuentra en un cierre de caja y no puede ser eliminado.", "Imposible eliminar", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Button2 (No) is the default, so pressing Enter does not delete.
        If MessageBox.Show("¿Está seguro de querer borrar el pago seleccionado?", "¿Borar Pago?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Return

        ' The list item's Tag carries the value passed to TEntregas.Delete. On failure, the
        ' connection's last error message is shown and the form is not reloaded.
        If Not TEntregas.Delete(LstPagos.SelectedItems.Item(0).Tag) Then
            MessageBox.Show("ERROR: No se ha podido borrar la entrega a cuenta." & vbNewLine & Preferences.CurrentConection.LastErrorMsg.Message, "ERROR Borrando el pago", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' Reloading refreshes the payment list and the paid amount after the deletion.
        DB.Read(DB.ID)
        LoadDBRow()

        MessageBox.Show("Pago borraro con éxito", "Pago borrado", MessageBoxButtons.OK)

    End Sub

#End Region

#Region "Parking"
    Private Sub TsSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsSaveAs.Click
        ' ForzarDialogo is set before Save, so this save runs with the flag set, unlike the normal
        ' save path.
        ForzarDialogo = True
        Save()
    End Sub
    Private Sub CmdParking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdParking.Click
        ' Only tickets not yet stored (Found is False) can be parked. A saved ticket is rejected
        ' before any validation or database work.
        If TTickets.Found Then
            MessageBox.Show("Debe seleccionar un ticket que no haya sido grabado.", "Ticket no aparcable", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        If Not ValidateChildren() Then Return
        ' The header and all lines share this transaction. Every early Return below leaves the
        ' Using block without Commit, so nothing from a failed park is committed.
        Using Tran As DbTransaction = Preferences.CurrentConection.NewTransaction
            Dim IDTicket As String = String.Empty
            Dim lineas As Boolean = False
            Using TPTicket As ParkingTickets = New ParkingTickets()
                TPTicket.Clear()
                TPTicket.Fecha = Now
                TPTicket.Almacen = TxtAlmacen.Text
                TPTicket.Cliente = TxtCliente.Text
                TPTicket.Vendedor = TxtVendedor.Text
                TPTicket.Importe = TxtTotal.Value.Value
                TPTicket.ClNif = TxtNif.Text
                ' With no NIF type selected, SelectedIndex is -1, so the value falls back to 0.
                ' CmbRegimenIVA below has no such guard.
                TPTicket.ClTipoNIF = CType(If(CmbTipoNif.SelectedIndex >= 0, CmbTipoNif.SelectedIndex, 0), TiposDeDocumentoIVA)
                TPTicket.ClNombre = TxtNombre.Text
                TPTicket.ClApellido1 = TxtApellido1.Text
                TPTicket.ClApellido2 = TxtApellido2.Text
                TPTicket.ClNombreFiscal = TxtNombreCliente.Text
                TPTicket.ClNombreComercial = TxtNombreComercial.Text
                TPTicket.ClDomicilio = TxtDomicilio.Text
                TPTicket.ClPoblacion = CmbPoblacion.Text
                TPTicket.ClCp = TxtCodPostal.Text
                TPTicket.ClProvincia = CmbProvincia.Text
                TPTicket.ClTelefonos = TxtTelefonos.Text
                TPTicket.Pais = CmbPais.IdValue
                TPTicket.RegimenIVA = CType(CmbRegimenIVA.SelectedIndex, RegimenesDeIva)
                If TPTicket.Update(Tran) = False Then
                    MessageBox.Show("Error en la base de datos: " & vbNewLine & Preferences.CurrentConection.LastErrorMsg.Message, "ERROR DB", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If

                ' The header ID is read only after a successful Update, and every line below is
                ' linked to it.
                IDTicket = TPTicket.ID
            End Using

            Using TPLineas As LParkingTickets = New LParkingTickets()
                For Each DGVR As DGVRow In DgvArticulos.Rows
                    ' The grid's placeholder new row is skipped. Any other row marks that at least
                    ' one line was written.
                    If DGVR.IsNewRow = False Then
                        TPLineas.Clear()
                        lineas = True

                        TPLineas.Ticket = IDTicket
                        ' Using the grid row index as SortIndex keeps the parked lines in
                        ' on-screen order.
                        TPLineas.SortIndex = DGVR.RowIndex
                        TPLineas.Articulo = CStr(DGVR.Cells(ClArticulo.ColumnIndex).Value)
                        TPLineas.Cantidad = CDec(DGVR.Cells(ClUnidades.ColumnIndex).Value)
                        TPLineas.Descripcion = CStr(DGVR.Cells(ClDescripcion.ColumnIndex).Value)
                        TPLineas.Dto = CDec(DGVR.Cells(ClDto.ColumnIndex).Value)
                        TPLineas.Precio = CDec(DGVR.Cells(ClPrecio.ColumnIndex).Value)
                        TPLineas.IVA = CStr(DGVR.Cells(ClIVA.ColumnIndex).Value)

                        ' The unit of measure is read from the cell's DataValue, while the other
                        ' columns use Value.
                        TPLineas.UndMedida = CStr(DGVR.Cells(ClUndMedida).DataValue)
                        TPLineas.Variante = CStr(DGVR.Cells(ClVariante.ColumnIndex).Value)
                        TPLineas.Almacen = CStr(DGVR.Cells(ClAlmacen.ColumnIndex).Value)
                        TPLineas.Ubicacion = CStr(DGVR.Cells(ClUbicacion.ColumnIndex).Value)
                        TPLineas.Lote = CStr(DGVR.Cells(ClLote.ColumnIndex).Value)

                        ' The expiry date is set only when the cell has a value. Otherwise the
                        ' line keeps what Clear left.
                        If DGVR.Cells(ClCaducidad.ColumnIndex).Value IsNot Nothing Then TPLineas.Caducidad = CDate(DGVR.Cells(ClCaducidad.ColumnIndex).Value)

                        If TPLineas.Update(Tran) = False Then
                            MessageBox.Show("Error en la base de datos: " & vbNewLine & Preferences.CurrentConection.LastErrorMsg.Message, "ERROR DB", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return
                        End If
                    End If
                Next
            End Using

            ' If the grid held only the new row, the header from above was already written in this
            ' transaction. The explicit Rollback discards it, so no empty parked ticket remains.
            If lineas = False Then
                MessageBox.Show("No ha indicado ninguna linea para aparcar con este ticket", "Información requerida", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Tran.Rollback()
                Return
            End If

            ' Once committed, the data lives in the parking tables. Modified is reset before
            ' ClearForm empties the form.
            Tran.Commit()
            Modified = False
            ClearForm()
        End Using
    End Sub
#End Region

#Region "Tesoreria"

    Private Sub LstPagos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstPagos.SelectedIndexChanged
        ' The delete button is enabled only for exactly one selected payment whose cash-closing
        ' column is empty. Multiple selection or a closed payment leaves it disabled.
        CmdBorrarPago.Enabled = (LstPagos.SelectedItems.Count() = 1 AndAlso LstPagos.SelectedItems.Item(0).SubItems(ClCierrePago.Index).Text = String.Empty)
    End Sub

#End Region

#Region "Events PDF"
    Private Sub CmdExportPDF_Click(sender As Object, e As EventArgs) Handles CmdExportPDF.ButtonClick
        ' The success message appears only when ExportToDisk returns True, so a cancelled or
        ' failed export shows nothing here.
        If AskForSave(SaveReasons.ExportPDF) AndAlso PrintHelper.ExportToDisk(TTickets.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat) Then _
            MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub CmdExportPDF_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CmdExportPDF.DropDownItemClicked
        CmdExportPDF.DropDown.Close()
        If AskForSave(SaveReasons.ExportPDF) AndAlso PrintHelper.ExportToDisk(TTickets.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(e.ClickedItem.Tag)) Then _
            MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Events E-mail"
    Private Sub CmdSendMail_Click(sender As Object, e As EventArgs) Handles CmdSendMail.ButtonClick
        If AskForSave(SaveReasons.SendEmail) Then
            Using DlgSMail As Windows.CommonDialogs.DlgSelectEMail = New Windows.CommonDialogs.DlgSelectEMail()
                ' The dialog gets the client ID and a list whose first entry is empty and whose
                ' second is the client's e-mail. A Nothing result is treated as cancellation and
                ' nothing is sent.
                Dim recipients As Recipient() = DlgSMail.ShowClientes(TClientes.ID, String.Empty, New String() {String.Empty, TClientes.Email})
                If recipients Is Nothing Then Return
                A4PrintHelper.SendByEmail(TTickets.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, recipients)
            End Using
        End If
    End Sub
    Private Sub CmdSendMail_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CmdSendMail.DropDownItemClicked
        CmdSendMail.DropDown.Close()
        If AskForSave(SaveReasons.SendEmail) Then
            Using DlgSMail As Windows.CommonDialogs.DlgSelectEMail = New Windows.CommonDialogs.DlgSelectEMail()
                Dim recipients As Recipient() = DlgSMail.ShowClientes(TClientes.ID, String.Empty, New String() {String.Empty, TClientes.Email})
                If recipients Is Nothing Then Return
                ' The same flow as the button click, except that the template chosen from the
                ' dropdown is passed to SendByEmail before the recipients.
                A4PrintHelper.SendByEmail(TTickets.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(e.ClickedItem.Tag), recipients)
            End Using
        End If
    End Sub

#End Region

End Class
End Namespace
