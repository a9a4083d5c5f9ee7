' Runs the command actions of the customer order form: shipping postcode lookup, the customer
' account statement, printing, PDF export and e-mail, order cloning, advance payments, bulk
' marking of lines as cancelled, invoice linking, margin and price-colour calculations, and
' carriage costs. Most actions first call AskForSave, so output and sub-dialogs work on the stored
' order rather than unsaved edits. Actions that change the database re-read the current record
' with DB.Read(DB.Id) and then call LoadDBRow to refresh the screen. The handlers share the form's
' current order (TPedCli), its customer and delegation (TClientes, TDelegaciones), TFacturas for
' invoice linking, and the DgvArticulos line grid.
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components
Imports FENLEREN.SII
Imports FENLEREN.Windows.Movimientos.Contabilidad
Imports FENLEREN.Data
Imports FENLEREN.Windows.Movimientos.Commondialogs
Imports FENLEREN.Data.Contabilidad
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.Data.Math
Imports FENLEREN.Windows.Cache.Plantillas

Namespace Movimientos.Ventas
    Partial Public Class FrmPedidosClientes
        Inherits FENLEREN.Windows.Components.BaseWindow

#Region "Declaraciones"

#End Region

#Region "Eventos Formulario"

        Private Sub TxtCodPostalEnvio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCodPostalEnvio.TextChanged
            ' The lookup runs only while the user is typing in the postcode box. Loading a record
            ' or setting the text in code does not trigger it, so stored town and province values
            ' are not replaced on load.
            If Not IsLoading AndAlso TxtCodPostalEnvio.Focused Then
                ' Passes the typed postcode together with the current town, province and country
                ' values to TPoblaciones.GetPoblacion.
                TPoblaciones.GetPoblacion(TxtCodPostalEnvio.Text, CmbPoblacionEnvio.Text, CmbProvinciaEnvio.Text, CmbPaisEnvio.IdValue)
            End If
        End Sub

        Private Sub CmbPoblacionEnvio_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPoblacionEnvio.Enter
            ' Fills the town list from the postcode each time the combo gets focus, so the list
            ' matches the code currently entered.
            TPoblaciones.LoadPoblaciones(TxtCodPostalEnvio.Text, CmbPoblacionEnvio)
        End Sub

        Private Sub TsbExtracto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbExtracto.Click
            ' Does nothing when no customer is loaded.
            If TClientes.ID <> String.Empty Then
                Dim f As FrmExtracto = ShowForm(GetType(FrmExtracto))
                If Not f Is Nothing Then
                    ' Uses the customer's own account when one is set. Otherwise it builds "430"
                    ' followed by the customer ID, left-padded with zeros to PgcChars - 3 digits.
                    ' For example, with PgcChars 10 and ID "25" this gives "430" & "0000025" =
                    ' "4300000025". PadLeft does not shorten IDs that are already longer than the
                    ' width.
                    f.TxtCuenta.Text = If(String.IsNullOrEmpty(TClientes.CuentaCliente), "430" & TClientes.ID.PadLeft(Preferences.CurrentEmpresa.PgcChars - 3, "0"c), TClientes.CuentaCliente)
                    ' Validates the account right away and moves focus to the start date, so the
                    ' user only has to choose the date range.
                    f.TxtCuenta.Validar()
                    f.TxtDesdeFecha.Focus()
                End If
            End If
        End Sub

#Region "Aspecto de los documentos"

        Private Sub CmdExportPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExportPDF.ButtonClick
            ' AskForSave comes first so the export uses the stored order. The success message
            ' appears only when ExportToDisk returns True.
            If AskForSave(SaveReasons.ExportPDF) Then
                If PrintHelper.ExportToDisk(TPedCli.ID, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat) Then
                    MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End Sub

        Private Sub CmdExportPDF_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdExportPDF.DropDownItemClicked
            ' Closes the drop-down before any dialog opens. The Tag of the clicked item selects
            ' the template from CachePlantillas, whereas the main button uses the default
            ' template.
            Me.CmdExportPDF.DropDown.Close()
            If AskForSave(SaveReasons.ExportPDF) Then
                If PrintHelper.ExportToDisk(TPedCli.ID, _
                                            CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, _
                                            CachePlantillas.GetPlantilla(e.ClickedItem.Tag)) Then
                    MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Same save-first pattern as the export, printing the current order with its default
        ''' template.
        ''' </summary>
        Private Sub CmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrint.ButtonClick
            If AskForSave(SaveReasons.Print) Then
                PrintHelper.Print(TPedCli.ID)
            End If
        End Sub

        Private Sub CmdPrint_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdPrint.DropDownItemClicked
            ' Closes the drop-down, then prints with the template named by the clicked item's Tag.
            CmdPrint.DropDown.Close()
            If AskForSave(SaveReasons.Print) Then
                PrintHelper.Print(TPedCli.ID, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
            End If
        End Sub


        ''' <summary>
        ''' Preview of the current order with the default template, after the save check.
        ''' </summary>
        Private Sub CmdPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrintPreview.ButtonClick
            If AskForSave(SaveReasons.PrintPreview) Then
                PrintHelper.PrintPreview(TPedCli.ID)
            End If
        End Sub

        Private Sub CmdPrintPreview_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdPrintPreview.DropDownItemClicked
            ' Preview with the template chosen from the drop-down item's Tag.
            CmdPrintPreview.DropDown.Close()
            If AskForSave(SaveReasons.PrintPreview) Then
                PrintHelper.PrintPreview(TPedCli.ID, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
            End If
        End Sub

        Private Sub CmdSendMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSendMail.ButtonClick
            If AskForSave(SaveReasons.SendEMail) Then
                Using Dlg As New FENLEREN.Windows.CommonDialogs.DlgSelectEMail
                    ' Offers the delegation and customer e-mail addresses as candidates. A Nothing
                    ' result means the dialog was cancelled, and nothing is sent.
                    Dim lRecipients As Pribeza.IO.MAPI.Recipient() = Dlg.ShowClientes(TClientes.ID, TDelegaciones.ID, New String() {TDelegaciones.Email, TClientes.Email})
                    If Not lRecipients Is Nothing Then
                        PrintHelper.SendByEmail(TPedCli.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, lRecipients)
                    End If
                End Using
            End If
        End Sub

        Private Sub CmdSendMail_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdSendMail.DropDownItemClicked
            ' Same flow as the main button, but the PDF is built from the template named by the
            ' clicked item's Tag.
            CmdSendMail.DropDown.Close()
            If AskForSave(SaveReasons.SendEMail) Then
                Using Dlg As New FENLEREN.Windows.CommonDialogs.DlgSelectEMail
                    Dim lRecipients As Pribeza.IO.MAPI.Recipient() = Dlg.ShowClientes(TClientes.ID, TDelegaciones.ID, New String() {TDelegaciones.Email, TClientes.Email})
                    If Not lRecipients Is Nothing Then
                        PrintHelper.SendByEmail(TPedCli.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(e.ClickedItem.Tag), lRecipients)
                    End If
                End Using
            End If
        End Sub

#End Region

#Region "Utilidades"

        Private Sub TsClonaPedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsClonaPedido.Click
            Dim lID As String = String.Empty
            ' Continues when there are no pending changes or when the user answers anything other
            ' than No. Save() is called even when nothing was modified.
            If Not Modified OrElse MessageBox.Show("Debe guardar los cambios pendientes antes de duplicar el Pedido. ¿Desea guardarlos ahora?", "¿Guardar cambios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.No Then
                If Save() Then
                    ' After saving, a record that was not found means no order is loaded, so there
                    ' is nothing to copy.
                    If DB.Found = False Then
                        MessageBox.Show("Debe seleccionar el Pedido que desea copiar.", "Seleccione un Pedido", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    ' The input box allows at most 10 characters and writes the answer back into
                    ' lID.
                    If Pribeza.WinForms.InputBox.ShowDialog("Copiar Pedido", "Indique el Código o Serie que desea para el nuevo Pedido.", lID, 10) <> DialogResult.Cancel Then
                        lID = lID.ToUpper.Trim
                        ' An empty answer becomes ".".
                        If lID = String.Empty Then lID = "."
                        ' Codes not ending in "." are left-padded with zeros to 10 characters, so
                        ' "123" becomes "0000000123". Entries ending in "." are kept as typed, for
                        ' example "A.".
                        If Not lID.EndsWith(".") Then lID = lID.PadLeft(10, "0"c)
                        ' CopyTo returns True on success. Per the message shown, the new record is
                        ' then the one on screen.
                        If CopyTo(lID) Then
                            MessageBox.Show("Proceso de copia completado. El nuevo registro cargado en pantalla.", "Copia completada", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
            End If
        End Sub

#End Region

#Region "Cobros"

        Private Sub CmdCobrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCobrar.Click
            ' Requires an order number in the box and an order actually read from the database.
            If IdTxt.Text <> String.Empty AndAlso TPedCli.Found Then
                ' Advances can be added only to orders still in Pendiente state. Later states are
                ' paid through the delivery note or receivables.
                If TPedCli.Estado <> EstadoPedidos.Pendiente Then
                    MessageBox.Show("No se pueden agregar anticipios a pedidos que ya están en tramite o han sido tramitados. Debe gestionar el pago por el albarán o la cartera de efectos.", "No se puede cobrar", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                ' Same save-before-continue rule as cloning: answering No cancels the collection.
                If Not Modified OrElse MessageBox.Show("El pedido que pretende cobrar ha sido modificado. Debe guardar los cambios antes de continuar. ¿Desea guardarlos ahora?", "¿Guardar cambios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.No Then
                    If Save() Then
                        ' Compares the order's net amount (Liquido) with the advances already
                        ' taken (Anticipo). When RelativeBiggerOrEqual holds, the order counts as
                        ' fully collected and no new advance is created.
                        If RelativeBiggerOrEqual(TPedCli.Liquido, TPedCli.Anticipo) Then
                            MessageBox.Show("Este pedido ya se ha cobrado por completo." & vbNewLine & "Si desea modificar un anticipo primero elimine el anticipo correspondiente en la pestaña de anticipos.", "Pedido cobrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                        Try
                            ' A False result from CobraPedido means the process was abandoned, so
                            ' the record is not reloaded.
                            If Not CobraPedido(True) Then Exit Sub
                            ' Re-reads and reloads the order so the advances list and totals show
                            ' the new payment.
                            DB.Read(DB.Id)
                            LoadDBRow()
                        Catch ex As Exception
                            MessageBox.Show("Error al efectuar el proceso:" & vbNewLine & ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If
                End If
            End If
        End Sub

        Private Sub CmdPrintPayReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrintPayReceipt.Click
            ' Acts on the first selected advance only.
            If LstAnticipos.SelectedIndices.Count <> 0 Then
                With CType(LstAnticipos.SelectedItems(0), ItemEntrega)
                    ' Only Documento-type entries get a printed receipt.
                    If .Tipo = ItemEntrega.TiposDePago.Documento Then
                        Movimientos.Tesoreria.FrmEntregas.PrintPayReceipt(Nothing, New String() {.ID})
                    End If
                End With
            End If
        End Sub

        Private Sub CmdBorrarPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBorrarPago.Click
            ' The order must be saved before an advance is removed.
            If LstAnticipos.SelectedIndices.Count <> 0 AndAlso AskForSave(SaveReasons.SubDialog) Then
                With CType(LstAnticipos.SelectedItems(0), ItemEntrega)
                    If .Tipo = ItemEntrega.TiposDePago.Documento Then
                        ' The default button is No, so pressing Enter does not delete.
                        If MessageBox.Show("¿Está seguro de querer borrar el anticipo seleccionado?", "¿Borar anticipo?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.No Then
                            ' On failure the connection's last error is shown. On success the
                            ' order is reloaded so totals and the list drop the deleted advance.
                            If Not TEntregas.Delete(.ID) Then
                                ShowDbErrorMessage(TEntregas.ICONN.LastErrorMsg)
                            Else
                                DB.Read(DB.Id)
                                LoadDBRow()
                                MessageBox.Show("Anticipo borrado con éxito", "Anticipo borrado", MessageBoxButtons.OK)
                            End If
                        End If
                    End If
                End With
            End If
        End Sub

        Private Sub TsPrintMany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsPrintMany.Click
            ' Prints several documents through PrintHelper, with no save check for the current
            ' order.
            PrintHelper.PrintMany()
        End Sub

        Private Sub TsAlbaran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsAlbaran.Click
            If AskForSave(SaveReasons.SubDialog) Then
                ' An order in Finalizado state needs explicit confirmation before more units can
                ' be served.
                If TPedCli.Estado <> EstadoPedidos.Finalizado OrElse MessageBox.Show("El pedido ya ha sido finalizado. ¿Desea servir unidades igualmente?", "¿Servir pedido finalizado?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.No Then
                    ' The order ID is captured before opening the transfer form.
                    Dim lID As String = IDTextBox.Text, lF As FrmPasaPedidoVenta = ShowForm(GetType(FrmPasaPedidoVenta))
                    If Not lF Is Nothing Then
                        ' PedidoFinalizado runs when the transfer form closes. Tag carries the
                        ' order ID, and CmdVolver is disabled so the user cannot return to order
                        ' selection.
                        AddHandler lF.FormClosed, AddressOf PedidoFinalizado
                        lF.Tag = lID
                        lF.LoadPedidos(New String() {lID})
                        lF.CmdVolver.Enabled = False
                    End If
                End If
            End If
        End Sub

        Protected Overridable Sub TsVerRelaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsVerRelaciones.Click
            ' Relations can be shown only for an order read from the database.
            If Not TPedCli.Found Then
                MessageBox.Show("Debe seleccionar un pedido que ya esté terminado.", "Pedido no válido", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Using Dlg As New Movimientos.CommonDialogs.DlgRelacionesPedido(TPedCli.ID, CommonDialogs.DlgRelacionesPedido.TipoRelacion.Ventas)
                    Dlg.ShowDialog()
                End Using
            End If
        End Sub

#End Region

        Private Sub TsInformePreparacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsInformePreparacion.Click
            If AskForSave(SaveReasons.SubDialog) Then
                ' The report is owned by the MDI parent, or by the first open form when this form
                ' has no MDI parent.
                Movimientos.Ventas.ReportFunctions.Reports.ListadoPreparaPedxUbicacionX(If(MdiParent, Application.OpenForms(0)), IDTextBox.Text)
            End If
        End Sub

#Region "Marcado de declarantes"

        ''' <summary>
        ''' Marks as cancelled every line not yet fully served. A positive line counts as complete
        ''' when served &gt;= ordered. A negative (return) line counts as complete when served &lt;=
        ''' ordered. For example: ordered 5, served 3 is marked; 5 and 5 is not; -2 and -1 is
        ''' marked; -2 and -2 is not. Lines already marked are never cleared here.
        ''' </summary>
        Private Sub MnuMarcarIncompletas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuMarcarIncompletas.Click
            For Each lRow As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                ' Skips the grid's placeholder row for new entries.
                If Not lRow.IsNewRow Then
                    If Not (lRow.Cells(ClUds).Value >= 0 AndAlso lRow.Cells(ClUdsServidas).Value >= lRow.Cells(ClUds).Value) Then
                        If Not (lRow.Cells(ClUds).Value < 0 AndAlso lRow.Cells(ClUdsServidas).Value <= lRow.Cells(ClUds).Value) Then
                            lRow.Cells(ClCancelado).Value = True
                        End If
                    End If
                End If
            Next
        End Sub

        Private Sub MnuMarcarTodo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuMarcarTodo.Click
            For Each lRow As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                If Not lRow.IsNewRow Then
                    ' Marks every real line as cancelled.
                    lRow.Cells(ClCancelado).Value = True
                End If
            Next
        End Sub

        Private Sub MnuDescarmarTodo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuDescarmarTodo.Click
            For Each lRow As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                If Not lRow.IsNewRow Then
                    ' Clears the cancelled mark on every real line.
                    lRow.Cells(ClCancelado).Value = False
                End If
            Next
        End Sub

        Private Sub MnuAlternarMarcas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAlternarMarcas.Click
            For Each lRow As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                If Not lRow.IsNewRow Then
                    ' Inverts each line's mark by using Not on the late-bound cell value.
                    lRow.Cells(ClCancelado).Value = Not lRow.Cells(ClCancelado).Value
                End If
            Next
        End Sub

#End Region

        Private Sub CmdVincular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVincular.Click
            ' An order can hold only one linked invoice.
            If Not String.IsNullOrEmpty(TPedCli.FacturaVinculada) Then
                MessageBox.Show("El pedido de venta seleccionado ya tiene factura asociada!", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If AskForSave(SaveReasons.SubDialog) Then
                    ' Search opens the invoice search. The chosen invoice is handled in
                    ' TFacturas_SearchEnded.
                    TFacturas.Search()
                End If
            End If
        End Sub

        Private Sub CmdDesvincular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDesvincular.Click
            If AskForSave(SaveReasons.SubDialog) Then
                ' Reads the linked invoice first. A failed read shows the database error.
                If Not TFacturas.Read(TPedCli.FacturaVinculada) Then
                    ShowDbErrorMessage()
                ElseIf TFacturas.Tipo <> TiposFactura.FacturaVinculada Then
                    MessageBox.Show("La factura asociada con el pedido actual no es una factura vinculada. Borre la factura para deshacer la relación", "Factura no vinculada", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    If MessageBox.Show("Va a desvincular este pedido de su factura asociada. ¿Esta seguro de que quiere hacerlo?", "¿Desvincular Pedido?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.No Then
                        ' Clears the link and writes the order straight to the database.
                        TPedCli.FacturaVinculada = Nothing
                        If Not TPedCli.Update Then
                            MessageBox.Show("Se ha producido un error actualizando la base de datos:" & vbNewLine & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        Else
                            ' The change is already stored, so the screen is reloaded and the
                            ' modified flag cleared to avoid a save prompt.
                            LoadDBRow()
                            Modified = False
                        End If
                    End If
                End If
            End If
        End Sub

        Private Sub TFacturas_SearchEnded(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TFacturas.SearchEnded
            ' Marks the search result as handled. A Nothing item means the search was closed
            ' without a choice.
            e.Handled = True
            If Not e.Item Is Nothing Then
                ' The selected item's text is the invoice ID, which is read to confirm it exists.
                If Not TFacturas.Read(e.Item.Text) Then
                    ShowDbErrorMessage()
                Else
                    ' Stores the invoice ID in the order and updates it at once. On success the
                    ' screen reloads and Modified is reset.
                    TPedCli.FacturaVinculada = TFacturas.ID
                    If Not TPedCli.Update Then
                        MessageBox.Show("Se ha producido un error al actualizar la base de datos: " & vbNewLine & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "ERROR!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        LoadDBRow()
                        Modified = False
                    End If
                End If
            End If
        End Sub

#End Region

#Region "Funciones varias"

        Protected Friend Overridable Sub CalculaMargenes()
            ' Margins are computed only when the company preference enables them.
            If GlobalCompoments.Preferences.CurrentEmpresa.MostrarMargenesMovimientos Then
                For Each lRow As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                    If Not lRow.IsNewRow Then
                        ' Unit price is line amount divided by units, or 0 when units are 0, to
                        ' avoid dividing by zero.
                        Dim lPrice As Object = If(lRow.Cells(ClUds).Value = 0, 0, lRow.Cells(ClImporte).Value / lRow.Cells(ClUds).Value)
                        ' Net margin is a percentage of the price, rounded to 2 decimals away from
                        ' zero. For example, price 10 and cost 8 give (10 - 8) * 100 / 10 = 20.00.
                        lRow.Cells(ClMrgNeto).Value = If(lPrice = 0, 0, System.Math.Round(((lPrice - lRow.Cells(ClCoste).Value) * 100) / (lPrice), 2, MidpointRounding.AwayFromZero))
                        ' Markup is a percentage of cost. With the same numbers, (10 - 8) * 100 /
                        ' 8 = 25.00. A zero cost gives 0.
                        lRow.Cells(ClMrgPmp).Value = If(lRow.Cells(ClCoste).Value = 0, 0, System.Math.Round(((lPrice - lRow.Cells(ClCoste).Value) * 100) / (lRow.Cells(ClCoste).Value), 2, MidpointRounding.AwayFromZero))
                    End If
                Next
            End If
        End Sub

        Protected Friend Overridable Sub ColoreaPreciosVenta()
            ' Runs only when the company preference asks for manual prices to be coloured.
            If GlobalCompoments.Preferences.CurrentEmpresa.ColoreaPreciosManuales Then
                Dim lLines As New SqlDataTypes.LinesOnScreen()
                For Each lRow As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                    If Not lRow.IsNewRow Then
                        ' Collects every line's article so base prices are fetched in one call.
                        ' The other fields are left empty or zero.
                        lLines.AddRow(lRow.Cells(ClArticulo).DataValue, String.Empty, String.Empty, 0@)
                    End If
                Next
                ' A Nothing result signals a database error.
                Dim lPreciosBase As Dictionary(Of String, Decimal) = TArticulos.GetPreciosBase(lLines)
                If lPreciosBase Is Nothing Then
                    ShowDbErrorMessage()
                Else
                    For Each lRow As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                        If Not lRow.IsNewRow Then
                            Dim lArt As String = lRow.Cells(ClArticulo).DataValue
                            ' Paints the price red when the article has no base price or the line
                            ' price differs from it. Rows that match are not reset to another
                            ' colour.
                            If Not lPreciosBase.ContainsKey(lArt) OrElse lPreciosBase.Item(lArt) <> lRow.Cells(ClPrecio).DataValue Then
                                lRow.Cells(ClPrecio).Style.ForeColor = Drawing.Color.Red
                            End If
                        End If
                    Next
                End If
            End If
        End Sub

#End Region

#Region "Portes"
        Protected Overridable Sub CalculaPortes()
            ' Carriage is recalculated only when a carrier is entered.
            If TxtTransportista.Text <> String.Empty Then
                ' The amount comes from the carriage cache using the carrier, the weight and the
                ' current carriage value.
                TxtPortes.Value = FENLEREN.Data.Cache.Cache.Portes.GetImporte(TxtTransportista.Text, TxtPeso.Value, TxtPortes.Value)
            End If
        End Sub
#End Region

    End Class

End Namespace
