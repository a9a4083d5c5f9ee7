' Handles the sales-invoice form's buttons for collecting payment, receipts, printing, export,
' email and e-invoice, plus helpers for line costs and the documents tab. Most output handlers
' first call AskForSave with a reason and stop if it returns False, then pass the invoice ID to
' PrintHelper. The drop-down variants close the menu and add the template that CachePlantillas
' returns for the clicked item's Tag. Collecting payment goes through CobraFactura: two dialogs,
' then a row-version check, then one payment record per entered payment, all inside a single
' transaction. After a payment is written or deleted, the handlers call DB.Read(DB.ID) and
' LoadDBRow so the form shows the new totals.
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.BaseControls.RawPrinter

Namespace Movimientos.Ventas
Partial Public Class FrmFacturasVenta
    Inherits BaseWindow

#Region " Cobra Factura "
    ''' <summary>
    ''' Collection needs a loaded, saved invoice that is not yet settled; it then hands off to
    ''' CobraFactura with the receipt prompt on. Unsaved edits must be saved first because
    ''' CobraFactura compares the stored row version with TFactVenta.RowVersion. Answering No, or a
    ''' failed Save, cancels the collection.
    ''' </summary>
    Private Sub CmdCobrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCobrar.Click
        If IdTxt.Text = String.Empty Then
            Exit Sub
        End If
        If Not TFactVenta.Found() Then Exit Sub
        If Me.Modified Then
            If MessageBox.Show("La Factura que pretende cobrar ha sido modificada. Debe guardar los cambios antes de continuar. " & _
                                "¿Desea guardarlos ahora?", _
                                "¿Guardar cambios?", _
                                System.Windows.Forms.MessageBoxButtons.YesNo, _
                                System.Windows.Forms.MessageBoxIcon.Question, _
                                System.Windows.Forms.MessageBoxDefaultButton.Button1) = DialogResult.No Then
                Exit Sub
            End If
            If Not Save() Then Exit Sub
        End If
        ' Liquido and Pagado are compared with the shared relative comparison helper rather than
        ' with =. When the check holds, the user is sent to the payments tab to delete a payment
        ' instead of adding one.
        If Data.Math.Math.RelativeBiggerOrEqual(TFactVenta.Liquido, TFactVenta.Pagado) Then
            MessageBox.Show("Esta Factura ya se ha cobrado por completo." & vbNewLine & _
                            "Si desea modificar un cobro primero elimine el cobro correspondiente en la pestaña de cobros.", "Factura cobrada", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            ' False means a dialog was cancelled or a check failed, and CobraFactura has already
            ' shown its own message, so the form is not reloaded. Exceptions from it, including
            ' the rethrown read error, reach the Catch below.
            If Not CobraFactura(True) Then Exit Sub
            ' Reloading only after success picks up the payment totals written in the transaction.
            DB.Read(DB.ID)
            LoadDBRow()
        Catch ex As Exception
            MessageBox.Show("Error al efectuar el proceso:" & vbNewLine & ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region " Impresion recibo "
    ''' <summary>
    ''' Only the first selected payment is printed, and entries whose type is not Cobro are ignored.
    ''' Nothing is passed for the printer settings, unlike CobraFactura, which passes the printer of
    ''' the invoice template.
    ''' </summary>
    Private Sub CmdPrintPayReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrintPayReceipt.Click
        If Me.LstPagos.SelectedIndices.Count = 0 Then Return
        Dim Pago As Data.Movimientos.Tesoreria.ItemEntrega = LstPagos.SelectedItems(0)
        If Pago.Tipo = Data.Movimientos.Tesoreria.ItemEntrega.TiposDePago.Cobro Then
            Tesoreria.FrmEntregas.PrintPayReceipt(Nothing, Pago.ID)
        End If
    End Sub
#End Region

#Region " Borrar Pago "
    ''' <summary>
    ''' The save prompt comes before the type check, so it appears for any selection. Only Cobro
    ''' entries can then be deleted.
    ''' </summary>
    Private Sub CmdBorrarPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBorrarPago.Click
        If Me.LstPagos.SelectedIndices.Count = 0 Then Exit Sub
        If Not AskForSave(SaveReasons.SubDialog) Then Exit Sub
        Dim Pago As Data.Movimientos.Tesoreria.ItemEntrega = Me.LstPagos.SelectedItems(0)
        If Pago.Tipo <> Data.Movimientos.Tesoreria.ItemEntrega.TiposDePago.Cobro Then Exit Sub
        ' Button2 makes No the default, so pressing Enter keeps the payment.
        If MessageBox.Show("¿Está seguro de querer borrar el cobro seleccionado?", "¿Borar cobro?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
        ' On failure, the message text comes from the current connection's LastErrorMsg and the
        ' form is not reloaded.
        If Not Me.TEntregas.Delete(Pago.ID) Then
            MessageBox.Show("ERROR: No se ha podido borrar el anticipo seleccionado." & vbNewLine & Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "ERROR Borrando el anticipo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The re-read makes the payments list and pending amount reflect the deletion.
        Me.DB.Read(Me.DB.ID)
        Me.LoadDBRow()
        MessageBox.Show("Pago borrado con éxito", "Pago borrado", MessageBoxButtons.OK)
    End Sub
#End Region

#Region " CAJON DE COBROS "
    Private Sub CmdOpenCashDrawer_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles CmdOpenCashDrawer.Click
        ' Opens the drawer directly, with no invoice or save checks.
        RawPrinter.OpenCashDrawer()
    End Sub
#End Region

#Region " PDF "
    ''' <summary>
    ''' Exports with the default template. If ExportToDisk returns False, nothing is shown here.
    ''' </summary>
    Private Sub CmdExportPDF_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles CmdExportPDF.ButtonClick
        If Not AskForSave(SaveReasons.ExportPDF) Then Exit Sub
        If PrintHelper.ExportToDisk(Me.TFactVenta.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat) Then
            MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub CmdExportPDF_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdExportPDF.DropDownItemClicked
        ' Closing the menu first keeps the drop-down from staying open behind the save prompt.
        CmdExportPDF.DropDown.Close()
        If Not AskForSave(SaveReasons.ExportPDF) Then Exit Sub
        ' The clicked item's Tag is the key passed to CachePlantillas.GetPlantilla to pick the
        ' export template.
        If PrintHelper.ExportToDisk(Me.TFactVenta.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Windows.Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag)) Then
            MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region

#Region " PRINT "
    ''' <summary>
    ''' The customer's delivery flags can redirect this action. FacturaElectronica is checked first,
    ''' then FacturaEmail, and a Yes to either clicks that button instead and skips printing. Both
    ''' prompts default to No, so pressing Enter twice still prints. A customer with both flags who
    ''' declines both gets a printed invoice.
    ''' </summary>
    Private Sub CmdPrint_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles CmdPrint.ButtonClick
        If Not AskForSave(SaveReasons.Print) Then Exit Sub
        If TClientes.FacturaElectronica Then
            If MessageBox.Show("Recuerde que el cliente requiere el envío de la factura electrónica." & ControlChars.Cr & "¿Desea Generar la factura electrónica en vez de imprimir?", "Imprimir Factura", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Clicking TsFacturae leads to TsFacturae_Click, which repeats the Found and save
                ' checks on its own.
                Me.TsFacturae.PerformClick()
                Exit Sub
            End If
        End If
        If TClientes.FacturaEmail Then
            If MessageBox.Show("El cliente tiene seleccionada la opción de envío por mail de las facturas." & ControlChars.Cr & "¿Desea enviar el mail en vez de imprimir?", "Imprimir Factura", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' The email route uses the configured export format rather than printing.
                Me.CmdSendMail.PerformClick()
                Exit Sub
            End If
        End If
        PrintHelper.Print(Me.TFactVenta.ID)
    End Sub
    ''' <summary>
    ''' Uses the same redirects as CmdPrint_Click. Only the final print call uses the template
    ''' chosen from the drop-down.
    ''' </summary>
    Private Sub CmdPrint_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdPrint.DropDownItemClicked
        CmdPrint.DropDown.Close()
        If Not AskForSave(SaveReasons.Print) Then Exit Sub
        If TClientes.FacturaElectronica Then
            If MessageBox.Show("Recuerde que el cliente requiere el envío de la factura electrónica." & ControlChars.Cr & "¿Desea Generar la factura electrónica en vez de imprimir?", "Imprimir Factura", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Me.TsFacturae.PerformClick()
                Exit Sub
            End If
        End If
        If TClientes.FacturaEmail Then
            If MessageBox.Show("El cliente tiene seleccionada la opción de envío por mail de las facturas." & ControlChars.Cr & "¿Desea enviar el mail en vez de imprimir?", "Imprimir Factura", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Me.CmdSendMail.PerformClick()
                Exit Sub
            End If
        End If
        ' The template from the clicked item applies here only; the e-invoice and email redirects
        ' above are not given it.
        PrintHelper.Print(Me.TFactVenta.ID, Windows.Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
    End Sub
#End Region

#Region " PREVIEW "
    ''' <summary>
    ''' PrintHelper receives only the invoice ID and none of the form's fields, so the save gate
    ''' runs first.
    ''' </summary>
    Private Sub CmdPrintPreview_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles CmdPrintPreview.ButtonClick
        If Not AskForSave(SaveReasons.PrintPreview) Then Exit Sub
        PrintHelper.PrintPreview(Me.TFactVenta.ID)
    End Sub
    Private Sub CmdPrintPreview_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdPrintPreview.DropDownItemClicked
        CmdPrintPreview.DropDown.Close()
        If Not AskForSave(SaveReasons.PrintPreview) Then Exit Sub
        PrintHelper.PrintPreview(Me.TFactVenta.ID, Windows.Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
    End Sub
#End Region

#Region " EMAIL "
    ''' <summary>
    ''' Recipients come from DlgSelectEMail, seeded with the customer and branch IDs and their
    ''' stored addresses; a Nothing result stops without sending. The attachment format is
    ''' Config.Config.ExportFraFormatType, which CmbTipoEnvio sets.
    ''' </summary>
    Private Sub CmdSendMail_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles CmdSendMail.ButtonClick
        If Not AskForSave(SaveReasons.SendEmail) Then Exit Sub
        ' Using disposes the dialog even on the early Exit Sub.
        Using dlg As New DlgSelectEMail
            Dim Recipients() As Pribeza.IO.MAPI.Recipient = dlg.ShowClientes(Me.TClientes.ID, Me.TDelegaciones.ID, Me.TDelegaciones.email, Me.TClientes.EmailFacturas, Me.TClientes.Email)
            If Recipients Is Nothing Then Exit Sub
            PrintHelper.SendByEmail(Me.TFactVenta.ID, Config.Config.ExportFraFormatType, Recipients)
        End Using
    End Sub
    Private Sub CmdSendMail_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdSendMail.DropDownItemClicked
        CmdSendMail.DropDown.Close()
        If Not AskForSave(SaveReasons.SendEmail) Then Exit Sub
        Using dlg As New DlgSelectEMail
            Dim Recipients() As Pribeza.IO.MAPI.Recipient = dlg.ShowClientes(Me.TClientes.ID, Me.TDelegaciones.ID, Me.TDelegaciones.email, Me.TClientes.EmailFacturas, Me.TClientes.Email)
            If Recipients Is Nothing Then Exit Sub
            ' In this overload, the template from the clicked item goes between the format and the
            ' recipients.
            PrintHelper.SendByEmail(Me.TFactVenta.ID, Config.Config.ExportFraFormatType, Windows.Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag), Recipients)
        End Using
    End Sub
#End Region

#Region " IMPRESION MULTIPLE "
    ''' <summary>
    ''' Batch printing does not depend on the loaded invoice and skips AskForSave.
    ''' </summary>
    Private Sub CmdPrintMany_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles CmdPrintMany.Click
        PrintHelper.PrintMany()
    End Sub
#End Region

#Region " Facturae "
    ''' <summary>
    ''' Exports only a found invoice, and only after AskForSave returns True. ExportFacturae is
    ''' Shared and works from the ID alone.
    ''' </summary>
    Private Sub TsFacturae_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles TsFacturae.Click
        If Not TFactVenta.Found() Then
            MessageBox.Show("Debe seleccionar una factura a exportar", _
                            "Imposible exportar", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If AskForSave(SaveReasons.SubDialog) Then
            ExportFacturae(Me.TFactVenta.ID)
        End If
    End Sub
#End Region

#Region " Cambio del tipo de envio predeterminada "
    ''' <summary>
    ''' Maps the combo position to a format: 0 is PDF, 1 is Excel and 2 is Word. Any other index,
    ''' such as -1, leaves the setting unchanged but still calls Config.Save.
    ''' </summary>
    Private Sub CmbTipoEnvio_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbTipoEnvio.SelectedIndexChanged
        If CmbTipoEnvio.SelectedIndex = 0 Then Config.Config.ExportFraFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
        If CmbTipoEnvio.SelectedIndex = 1 Then Config.Config.ExportFraFormatType = CrystalDecisions.Shared.ExportFormatType.Excel
        If CmbTipoEnvio.SelectedIndex = 2 Then Config.Config.ExportFraFormatType = CrystalDecisions.Shared.ExportFormatType.WordForWindows
        Config.Config.Save()
    End Sub
    ''' <summary>
    ''' Reverses the mapping above, syncing the combo to the stored format each time the menu opens;
    ''' a format outside these three leaves the previous selection. When the index actually changes,
    ''' SelectedIndexChanged fires and saves the same value back.
    ''' </summary>
    Private Sub CmdSendMail_DropDownOpening(ByVal sender As Object, ByVal e As EventArgs) Handles CmdSendMail.DropDownOpening
        If Config.Config.ExportFraFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat Then Me.CmbTipoEnvio.SelectedIndex = 0
        If Config.Config.ExportFraFormatType = CrystalDecisions.Shared.ExportFormatType.Excel Then Me.CmbTipoEnvio.SelectedIndex = 1
        If Config.Config.ExportFraFormatType = CrystalDecisions.Shared.ExportFormatType.WordForWindows Then Me.CmbTipoEnvio.SelectedIndex = 2
    End Sub
#End Region

#Region " Cambio de expuesta de colorear "
    ''' <summary>
    ''' When the company option ColoreaPreciosManuales is on, marks a line price red if it differs
    ''' from the article's base price or if the article has no base price. Base prices come from one
    ''' GetPreciosBase call covering all non-new rows. The grid is therefore walked twice: once to
    ''' collect article codes and once to compare. Only red is ever set here, so matching cells keep
    ''' whatever ForeColor they already had.
    ''' </summary>
    Protected Friend Overridable Sub ColoreaPreciosVenta()
        If Data.GlobalCompoments.Preferences.CurrentEmpresa.ColoreaPreciosManuales Then
            Dim Lineas As New Data.SqlDataTypes.LinesOnScreen
            Dim dPreciosBase As System.Collections.Generic.Dictionary(Of String, Decimal)
            For Each Row As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                If Not Row.IsNewRow Then
                    ' Only the article code matters for the lookup; the remaining arguments are
                    ' passed as empty strings and zero.
                    Lineas.AddRow(Row.Cells(ClArticulo).DataValue, String.Empty, String.Empty, Decimal.Zero)
                End If
            Next
            dPreciosBase = TArticulos.GetPreciosBase(Lineas)
            ' Nothing is treated as a database error, and colouring stops before any cell changes.
            If dPreciosBase Is Nothing Then
                Tools.Tools.ShowDbErrorMessage() : Exit Sub
            End If
            For Each Row As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                If Not Row.IsNewRow Then
                    Dim Art As String = Row.Cells(ClArticulo).DataValue
                    ' With a base price of 10.00 and a line price of 9.50, the cell turns red; an
                    ' article missing from the dictionary turns red as well. OrElse keeps Item
                    ' from being read for a missing key, which would throw.
                    If Not dPreciosBase.ContainsKey(Art) OrElse dPreciosBase.Item(Art) <> Row.Cells(ClPrecio).DataValue Then
                        Row.Cells(ClPrecio).Style.ForeColor = Color.Red
                    End If
                End If
            Next
        End If
    End Sub
#End Region

#Region " Cobra factura "
    ''' <summary>
    ''' Writes one payment record for each entry in DlgCobroTicket, all in one transaction, and
    ''' returns True only after commit. DlgCobroAlbaran supplies the shared date, till, seller and
    ''' comment. DlgCobroTicket is built with the invoice ID, True, the pending amount and the
    ''' customer, and is enumerated for the individual amounts and payment types. Cancelling either
    ''' dialog, a missing invoice or a version mismatch returns False, and a read error is thrown to
    ''' the caller.
    ''' </summary>
    Private Function CobraFactura(ByVal AskForPrint As Boolean)
        Using Dlg As Dialogos.DlgCobroAlbaran = Pribeza.Injection.Injection.Resolve(Of Dialogos.DlgCobroAlbaran)()
            Dlg.Text = "Cobrar factura"
            If Dlg.ShowDialog() <> DialogResult.OK Then Return False
            Using dlgCobro As TPV.DlgCobroTicket = Pribeza.Injection.Injection.Resolve(Of TPV.DlgCobroTicket)(Me.TFactVenta.ID, True, Me.TFactVenta.Pendiente, Me.TFactVenta.Cliente)
                If dlgCobro.ShowDialog() <> DialogResult.OK Then Return False
                ' The nested Using blocks dispose the transaction on every Return, so any path
                ' that does not reach Commit leaves nothing committed, including a failed write
                ' inside the loop.
                Using Trans As System.Data.Common.DbTransaction = Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction
                    Using FactRead As New Data.Movimientos.Almacen.FacturasVenta
                        If Not FactRead.Read(TFactVenta.ID, Trans) Then Throw FactRead.ICONN.LastErrorMsg
                        If Not FactRead.Found Then Trans.Rollback() : MessageBox.Show("No se ha podido leer la factura solicitada", "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False
                        ' This is an optimistic check. The stored row must still carry the version
                        ' the form loaded; otherwise the invoice changed while the dialogs were
                        ' open and the pending amount used above would be stale.
                        If Not FactRead.VersionEqual(Me.TFactVenta.RowVersion) Then Trans.Rollback() : MessageBox.Show("La Factura ha sido modificada mientras rellenaba los datos del cobro." + vbNewLine + "Vuelva a cargar la factura e intente la operación de nuevo.", "Error al procesar el cobro", MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False
                        Dim EntregaIDs As New System.Collections.Generic.List(Of String)
                        For Each Pago As Windows.Movimientos.TPV.DlgCobroTicket.InformacionPago In dlgCobro
                            ' Clear resets the shared TEntregas object so that values from the
                            ' previous payment do not carry into the next one.
                            TEntregas.Clear()
                            Me.TEntregas.Comentario = Dlg.TxtComentario.Text
                            Me.TEntregas.Fecha = Dlg.TxtFecha.DateValue.Value
                            Me.TEntregas.Caja = Dlg.TxtCaja.Text
                            Me.TEntregas.Vendedor = Dlg.TxtVendedor.Text
                            ' The customer comes from the row read inside the transaction, not
                            ' from the form.
                            Me.TEntregas.Cliente = FactRead.Cliente
                            Me.TEntregas.Importe = Pago.Importe
                            Me.TEntregas.TipoPago = Pago.TipoPago
                            ' Each payment is written against the invoice ID and type inside
                            ' Trans. For example, payments of 30 and 20 produce two records, and
                            ' EntregaIDs holds both IDs.
                            If Not TEntregas.UpdateWithFactura(FactRead.ID, FactRead.Tipo, Trans) Then
                                Tools.Tools.ShowDbErrorMessage(TEntregas.ICONN.LastErrorMsg)
                                Return False
                            End If
                            EntregaIDs.Add(TEntregas.ID)
                        Next
                        ' The drawer opens only after the commit, so a failed write never opens
                        ' it.
                        Trans.Commit()
                        RawPrinter.OpenCashDrawer()
                        If AskForPrint AndAlso MessageBox.Show("¿Desea imprimir un resguardo?", "¿Imprimir Resguardo?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                            ' The printer comes from the sales-invoice template setting; if it is
                            ' Nothing, the receipt is skipped without a message.
                            Dim Prt As System.Drawing.Printing.PrinterSettings = Windows.Cache.Plantillas.CachePlantillas.GetPrinter(TFactVenta.ID, Data.Maestros.Otros.TipoPlantillas.FacturaDeVenta)
                            If Prt IsNot Nothing Then
                                ' The receipt covers every payment written in the loop.
                                Tesoreria.FrmEntregas.PrintPayReceipt(Prt, EntregaIDs.ToArray())
                            End If
                        End If
                        ' Shown whether or not a receipt was printed.
                        MessageBox.Show("Pago de Factura insertado correctamente.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return True
                    End Using
                End Using
            End Using
        End Using
    End Function
#End Region

#Region " Calculo de los costes de la linea "
    ''' <summary>
    ''' Fills the line detail boxes for one grid row. Cost is units times unit cost, so 3 units at
    ''' 4.00 gives 12.00. GetCostesLinea then receives that cost, the net amount, the benefit and
    ''' margin boxes, and the general, prompt-payment and rappel discounts as an array.
    ''' </summary>
    Private Sub UpdateCostesLinea(ByVal RowIndex As Integer)
        Dim DgvRw As Pribeza.WinForms.DGVRow = Me.DgvArticulos.Rows(RowIndex)
        TxtNetoLinea.Value = DgvRw.Cells(ClImporte).Value
        TxtCosteLinea.Value = DgvRw.Cells(ClUds).Value * DgvRw.Cells(ClCoste).Value
        Data.Math.Math.GetCostesLinea(TxtCosteLinea.Value, TxtNetoLinea.Value, TxtBenefLinea.Value, TxtMargenLineaCoste.Value, TxtMargenLineaPvp.Value, New Decimal() {TxtDtoGral.Value, TxtDtoPp.Value, TxtRappel.Value})
    End Sub
#End Region

#Region " Carga La pestaña de documentos "
    ''' <summary>
    ''' Fills the documents tab with the payments, collection receipts and delivery notes of the
    ''' invoice in IDTextBox. Loading is skipped unless TbpMasDatos is the selected tab. The delete
    ''' and receipt buttons are disabled on every call before that check, so they start off.
    ''' </summary>
    Private Sub LoadDocuments()
        Me.CmdBorrarPago.Enabled = False
        Me.CmdPrintPayReceipt.Enabled = False
        If MainTabControl.SelectedTab IsNot TbpMasDatos Then Exit Sub
        Me.TEntregas.LoadEntregas("Factura", Me.IDTextBox.Text, Me.LstPagos)
        ' A Nothing reader is treated as a failed query. The error shown is taken from
        ' TEntregas.ICONN, and the delivery-notes list is not loaded either.
        Using RdRecibos As System.Data.SqlClient.SqlDataReader = Data.Movimientos.Tesoreria.RecibosCobro.ListRecibos(Me.IDTextBox.Text)
            If RdRecibos Is Nothing Then Tools.Tools.ShowDbErrorMessage(TEntregas.ICONN.LastErrorMsg) : Exit Sub
            ' BeginUpdate and EndUpdate batch the redraw; after the early exit above, neither is
            ' called and the list keeps its previous contents.
            Me.LstRecibosCobro.BeginUpdate()
            Me.LstRecibosCobro.Items.Clear()
            While RdRecibos.Read
                Dim itm As New ListViewItem(RdRecibos("ID").ToString)
                itm.SubItems.Add(Format$(RdRecibos("FechaVcto"), "dd/MM/yyyy"))
                itm.SubItems.Add(RdRecibos("NumeroVcto").ToString)
                ' Formats with two decimals, a leading zero, no parentheses for negatives and
                ' grouped digits, so 1234.5 shows as 1,234.50 under an English culture.
                itm.SubItems.Add(FormatNumber(RdRecibos("Importe"), 2, TriState.True, TriState.False, TriState.True))
                itm.SubItems.Add(FormatNumber(RdRecibos("Pendiente"), 2, TriState.True, TriState.False, TriState.True))
                itm.SubItems.Add(RdRecibos("Observaciones"))
                ' Tag keeps the raw ID value, separate from the display text.
                itm.Tag = RdRecibos("ID")
                Me.LstRecibosCobro.Items.Add(itm)
            End While
            Me.LstRecibosCobro.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            Me.LstRecibosCobro.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            Me.LstRecibosCobro.EndUpdate()
        End Using
        ' Uses the same pattern for the delivery notes listed for this invoice ID.
        Using RdAlbaranes As System.Data.SqlClient.SqlDataReader = Data.Movimientos.Almacen.AlbaranesVenta.ListAlbaranes(Me.IDTextBox.Text)
            If RdAlbaranes Is Nothing Then Tools.Tools.ShowDbErrorMessage(TEntregas.ICONN.LastErrorMsg) : Exit Sub
            Me.LstAlbaranes.BeginUpdate()
            Me.LstAlbaranes.Items.Clear()
            While RdAlbaranes.Read
                Dim itm As New ListViewItem(RdAlbaranes("ID").ToString)
                itm.SubItems.Add(Format$(RdAlbaranes("Fecha"), "dd/MM/yyyy"))
                itm.SubItems.Add(RdAlbaranes("Cliente"))
                itm.SubItems.Add(RdAlbaranes("ClNombreFiscal"))
                itm.SubItems.Add(RdAlbaranes("Delegacion"))
                itm.SubItems.Add(RdAlbaranes("NombreDelegacion"))
                itm.SubItems.Add(RdAlbaranes("Vendedor"))
                itm.SubItems.Add(RdAlbaranes("NombreVendedor"))
                itm.SubItems.Add(FormatNumber(RdAlbaranes("Liquido"), 2, TriState.True, TriState.False, TriState.True))
                itm.SubItems.Add(FormatNumber(RdAlbaranes("Pendiente"), 2, TriState.True, TriState.False, TriState.True))
                itm.SubItems.Add(RdAlbaranes("Referencia"))
                Me.LstAlbaranes.Items.Add(itm)
            End While
            Me.LstAlbaranes.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            Me.LstAlbaranes.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            Me.LstAlbaranes.EndUpdate()
        End Using
    End Sub
#End Region

    ''' <summary>
    ''' Shared, so it runs without a form instance. It asks for a target file, stores that file's
    ''' folder in Config, then calls ExportFactura with the ID, True and the chosen path. Cancel
    ''' exits before any setting is saved. The folder is saved even if the export then returns
    ''' False, in which case no message is shown.
    ''' </summary>
    Public Shared Sub ExportFacturae(ByVal ID As String)
        Using sdlg As New SaveFileDialog
            sdlg.Title = "Exportar factura electrónica"
            ' The suggested name is "Factura Nº " plus the ID, and DefaultExt adds .xml when the
            ' user types no extension.
            sdlg.FileName = "Factura Nº " & ID
            sdlg.CheckPathExists = True
            sdlg.CreatePrompt = False
            sdlg.OverwritePrompt = True
            sdlg.ValidateNames = True
            sdlg.DefaultExt = "xml"
            sdlg.InitialDirectory = Config.Config.LastXmlFacturasVenta
            sdlg.Filter = "Archivos XML (Sergas o Universidad)|*.xml|Archivos XSIG (Ayuntamientos)|*.xsig|Todos los Archivos|*.*"
            If sdlg.ShowDialog = DialogResult.Cancel Then Exit Sub
            Config.Config.LastXmlFacturasVenta = System.IO.Path.GetDirectoryName(sdlg.FileName)
            Config.Config.Save()
            If Data.Common.Facturae.Facturae.ExportFactura(ID, True, sdlg.FileName) Then
                MessageBox.Show("Fichero exportado con éxito", "Factura-e", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Using
    End Sub


End Class
End Namespace
