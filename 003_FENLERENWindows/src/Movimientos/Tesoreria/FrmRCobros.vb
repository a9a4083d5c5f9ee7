' Windows form that edits one collection receipt (recibo de cobro): it loads and saves the receipt
' through the base window, lists the payments made against it, and lets the user register new
' payments, delete them, post the receipt to accounting, and print, preview, export or e-mail it
' from templates. Loading a row resets the payment buttons, reloads the payment list, picks the
' origin and bounds the amount by what has already been collected. Registering a payment goes
' through two dialogs and a single database transaction that re-reads the receipt and checks its
' row version before inserting the payments. After each change that touches payments or
' accounting, the receipt is re-read and LoadDBRow is called so the amounts, pending value and
' list match the database again. Templates loaded into the four split buttons by the constructor
' are what the print, export and mail handlers and their function keys run.
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Movimientos.Tesoreria
<FENLEREN.Windows.Components.BlockableForm("Tesorería de Cobros", "Recibos de cobro")> _
Public Class FrmRCobros
    Inherits FENLEREN.Windows.Components.BaseWindow

    ''' <summary>
    ''' One print helper tied to the receipt template type, shared by the print, preview, PDF
    ''' export, e-mail and print-many handlers below.
    ''' </summary>
    Private PrintHelper As New FENLEREN.Windows.Components.PrintHelper(FENLEREN.Data.Maestros.Otros.TipoPlantillas.ReciboCobro)

    ''' <summary>
    ''' Runs after InitializeComponent because it needs the designer controls. The secondary tool
    ''' strip is merged into the main one, the bank combo gets every row of the banks table (the
    ''' empty search-field array applies no filter), and the four split buttons are filled with
    ''' receipt templates so their drop-down items exist for the click and key handlers.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ToolStripManager.Merge(SecondaryStrip, MainStrip)

        'Cargamos la lista de Bancos en el Combo CmbSwift
        CmbSwift.LoadTable("Main", "Bancos", "Nombre", New Pribeza.Data.SearchField() {})

        'Cargamos las plantillas de impresión en los desplegables de impresión
        FENLEREN.Windows.Cache.Plantillas.CachePlantillas.TemplateToToolStrip( _
            FENLEREN.Data.Maestros.Otros.TipoPlantillas.ReciboCobro, _
        New ToolStripSplitButton() {Me.CmdPrint, Me.CmdPrintPreview, Me.CmdExportPDF, Me.CmdSendMail})

    End Sub


    ''' <summary>
    ''' The save is cancelled, with an informational message, when the receipt amount and the
    ''' collected amount do not have the same sign or when RelativeBigger holds for them. Returning
    ''' before calling the base method stops the base save logic from running at all; the same
    ''' amounts are also bounded while loading through the MinValue and MaxValue set in
    ''' OnDBLoadFields.
    ''' </summary>
    Protected Overrides Sub OnDBBeforeSave(ByVal e As Pribeza.Data.DBSaveEventArgs)
        ' Si el recibo esta cobrado y el importe del recibo es mayor o menor que el pagado
        ' no podemos guardarmos
        If Not FENLEREN.Data.Math.Math.SameSign(TxtImporte.Value.Value, TxtCobrado.Value.Value) _
            OrElse FENLEREN.Data.Math.Math.RelativeBigger(TxtImporte.Value.Value, TxtCobrado.Value.Value) Then

            System.Windows.Forms.MessageBox.Show("No puede guardar un Recibo cuyos pagos realizados sean superiores al valor del Recibo", "Imposible guardar", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            e.Cancel = True
            Return
        End If

        MyBase.OnDBBeforeSave(e)
    End Sub

    Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)
        ' Both payment buttons start disabled because the freshly loaded list has no selection.
        ' The list is then filled with this receipt's payments, and deleting the whole receipt is
        ' allowed only while it has no payments and it either has no invoice or is grouped or
        ' divided.
        CmdBorrarPago.Enabled = False
        CmdPrintPayReceipt.Enabled = False

        'Carga de la lista de pagos
        TEntregas.LoadEntregas("Recibo", IDTextBox.Text, LstPagos)

        'No permitimos borrar un recibo de cobro de una Factura cobrada o en proceso.
        CmdDelete.Enabled = (TRCobros.Factura = String.Empty OrElse TRCobros.StatusAgrupado OrElse TRCobros.StatusDividido) AndAlso LstPagos.Items.Count = 0

        ' The origin checks run in this order on purpose: each later match overwrites the earlier
        ' one, so a receipt with an invoice that is also divided ends at index 3, not 1. With no
        ' invoice and neither flag the index stays 0.
        CmbOrigen.SelectedIndex = 0
        'Indicamos el Origen del recibo
        If Not String.IsNullOrEmpty(TRCobros.Factura) Then
            CmbOrigen.SelectedIndex = 1
        End If
        If TRCobros.StatusAgrupado Then
            CmbOrigen.SelectedIndex = 2
        End If
        If TRCobros.StatusDividido Then
            CmbOrigen.SelectedIndex = 3
        End If

        'Establecemos los valores máximos y mínimos aceptados
        TxtImporte.MinValue = If(TRCobros.Pagado <= 0, -999999999999999D, TRCobros.Pagado)
        TxtImporte.Maxvalue = If(TRCobros.Pagado >= 0, 999999999999999D, TRCobros.Pagado)

        MyBase.OnDBLoadFields(e)
    End Sub

    Protected Overrides Sub OnDBClearFields(ByVal e As System.EventArgs)
        CmdBorrarPago.Enabled = False
        CmdPrintPayReceipt.Enabled = False

        MyBase.OnDBClearFields(e)
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts for the whole form. F7 previews, F8 prints, Ctrl+F9 mails, F9 exports to
    ''' PDF, each with the first template of its split button; Shift+F5 posts to accounting, and F2
    ''' while the IBAN combo is active opens the IBAN dialog. Returning True marks the key as
    ''' handled; any other key, or an empty template list, falls through to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' The event-args object is built only to split keyData into KeyCode and the modifier
        ' flags.
        Dim e As New System.Windows.Forms.PreviewKeyDownEventArgs(keyData)
        If e.KeyCode = Keys.F7 Then
            If CmdPrintPreview.DropDownItems.Count > 0 Then
                CmdPrintPreview.DropDownItems(0).PerformClick()
                Return True
            End If
        ElseIf e.KeyCode = Keys.F8 Then
            If CmdPrint.DropDownItems.Count > 0 Then
                CmdPrint.DropDownItems(0).PerformClick()
                Return True
            End If
        ElseIf e.Control AndAlso e.KeyCode = Keys.F9 Then
            If CmdSendMail.DropDownItems.Count > 0 Then
                CmdSendMail.DropDownItems(0).PerformClick()
                Return True
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            If CmdExportPDF.DropDownItems.Count > 0 Then
                CmdExportPDF.DropDownItems(0).PerformClick()
                Return True
            End If
        ElseIf e.Shift AndAlso e.KeyCode = Keys.F5 Then
            TsContabilizar.PerformClick()
            Return True
        ElseIf ActiveControl Is CmbIBAN AndAlso e.KeyCode = Keys.F2 Then
            CmdCalcIBAN_Click(CmdCalcIBAN, EventArgs.Empty)
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#Region " Actualización de Importes "
    'OJO AL PARECIDO CON EL EVENTO DE PendienteFACTURAS.
    Private Sub UpdatePendiente(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxtCobrado.ValueChanged, TxtImporte.ValueChanged

        ' Pending is recomputed whenever either amount changes, e.g. an amount of 100 with 30
        ' collected shows 70.
        TxtPendiente.Value = TxtImporte.Value - TxtCobrado.Value
    End Sub

    Private Sub LstPagos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles LstPagos.SelectedIndexChanged

        ' With nothing selected both payment actions are disabled and the method stops before
        ' reading an item.
        If LstPagos.SelectedIndices.Count = 0 Then
            CmdBorrarPago.Enabled = False
            CmdPrintPayReceipt.Enabled = False
            Return
        End If

        Dim pago As FENLEREN.Data.Movimientos.Tesoreria.ItemEntrega = _
            DirectCast(LstPagos.SelectedItems(0), FENLEREN.Data.Movimientos.Tesoreria.ItemEntrega)

        ' Only a payment of type Pagado that is not an advance (Anticipo) can be deleted here;
        ' printing its receipt only requires type Pagado.
        CmdBorrarPago.Enabled = (pago.Tipo = FENLEREN.Data.Movimientos.Tesoreria.ItemEntrega.TiposDePago.Pagado AndAlso _
            pago.Anticipo = False)
        CmdPrintPayReceipt.Enabled = (pago.Tipo = FENLEREN.Data.Movimientos.Tesoreria.ItemEntrega.TiposDePago.Pagado)
    End Sub

    ''' <summary>
    ''' Activating a payment opens the form that matches its type through MuestraItemEntrega.
    ''' </summary>
    Protected Overridable Sub LstPagos_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles LstPagos.ItemActivate
        If LstPagos.SelectedItems.Count = 0 Then
            Return
        End If

        MuestraItemEntrega(DirectCast(LstPagos.SelectedItems(0), FENLEREN.Data.Movimientos.Tesoreria.ItemEntrega))
    End Sub

#End Region

#Region " Validación de campos "

    Private Sub Field_Validated(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TxtCliente.Validated, TxtFPago.Validated, TxtFecha.Validated, _
    TxtFechaVcto.Validated, TxtSuFactura.Validated
        ' A successful validation clears any error icon left on the control by the handlers below.
        ErrorProvider.SetError(DirectCast(sender, System.Windows.Forms.Control), Nothing)
    End Sub

    Private Sub TxtCliente_ValidationFails(ByVal sender As Object, _
        ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) _
            Handles TxtCliente.ValidationFails
        ' A negative padding places the error icon inside the control's bounds; the two reasons
        ' handled here get separate messages, and other reasons leave the error unchanged.
        ErrorProvider.SetIconPadding(DirectCast(sender, System.Windows.Forms.Control), -20)
        If e.FailReason = ValidationFailsReason.NonFilledRequiredField Then
            ErrorProvider.SetError(DirectCast(sender, System.Windows.Forms.Control), "El campo cliente es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.NotInlist Then
            ErrorProvider.SetError(DirectCast(sender, System.Windows.Forms.Control), _
                "El código de cliente que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtFPago_ValidationFails(ByVal sender As Object, _
        ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) _
            Handles TxtFPago.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, System.Windows.Forms.Control), -20)
        If e.FailReason = ValidationFailsReason.NonFilledRequiredField Then
            ErrorProvider.SetError(DirectCast(sender, System.Windows.Forms.Control), "La forma de pago es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.NotInlist Then
            ErrorProvider.SetError(DirectCast(sender, System.Windows.Forms.Control), _
                "La forma de pago que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtFecha_ValidationFails(ByVal sender As Object, _
        ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) _
            Handles TxtFecha.ValidationFails
        ' The date fields use a wider negative padding than the text fields, so the icon sits
        ' further inside the control.
        ErrorProvider.SetIconPadding(DirectCast(sender, System.Windows.Forms.Control), -35)
        If e.FailReason = ValidationFailsReason.NonFilledRequiredField Then
            ErrorProvider.SetError(DirectCast(sender, System.Windows.Forms.Control), "La fecha de emisión es un campo obligatorio.")
        End If
    End Sub

    Private Sub TxtFechaVcto_ValidationFails(ByVal sender As Object, _
        ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) _
            Handles TxtFechaVcto.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, System.Windows.Forms.Control), -35)
        If e.FailReason = ValidationFailsReason.NonFilledRequiredField Then
            ErrorProvider.SetError(TxtFechaVcto, "La fecha de vencimiento es un campo obligatorio.")
        End If
    End Sub

    Private Sub TxtSuFactura_ValidationFails(ByVal sender As Object, _
        ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) _
            Handles TxtSuFactura.ValidationFails
        ' Unlike the other handlers, this message is set for every failure reason.
        ErrorProvider.SetIconPadding(DirectCast(sender, System.Windows.Forms.Control), -20)
        ErrorProvider.SetError(DirectCast(sender, System.Windows.Forms.Control), _
            "Debe proporcionar un número de factura para identificar el documento.")
    End Sub

#End Region

    ''' <summary>
    ''' When the receipt carries an invoice number, the date, due date and amount come from that
    ''' invoice, so they become read-only and are skipped by Tab; clearing the invoice number makes
    ''' them editable again.
    ''' </summary>
    Private Sub TxtFactura_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TxtFactura.TextChanged
        Dim EsFacturado As Boolean = TxtFactura.Text <> String.Empty

        TxtFecha.ReadOnly = EsFacturado
        TxtVcto.ReadOnly = EsFacturado
        TxtImporte.ReadOnly = EsFacturado

        TxtFecha.TabStop = Not EsFacturado
        TxtVcto.TabStop = Not EsFacturado
        TxtImporte.TabStop = Not EsFacturado
    End Sub

    ''' <summary>
    ''' Each time a client row is loaded, the IBAN combo is refilled with the IBANs of that client's
    ''' bank accounts in the current schema, filtered by Cliente equal to the loaded client ID.
    ''' </summary>
    Private Sub TClientes_LoadRow(ByVal sender As Object, ByVal e As Pribeza.Data.DbCancelEventArgs) _
        Handles TClientes.LoadRow
        Dim sf As New SearchTextField("Cliente", SearchCondition.Equal, New String() {"Cliente"})
        sf.Result = TClientes.ID

        CmbIBAN.LoadColumn(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, _
            "BancosClientes", "IBAN", sf)
    End Sub

#Region " Control del botones de Impresión "

    ''' <summary>
    ''' The selection and type are checked again here, although the button is only enabled for
    ''' Pagado payments, so a call with no matching selection just returns.
    ''' </summary>
    Private Sub CmdPrintPayReceipt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPrintPayReceipt.Click
        If LstPagos.SelectedIndices.Count = 0 Then
            Return
        End If

        Dim pago As FENLEREN.Data.Movimientos.Tesoreria.ItemEntrega =
            CType(LstPagos.SelectedItems(0), FENLEREN.Data.Movimientos.Tesoreria.ItemEntrega)

        If pago.Tipo <> FENLEREN.Data.Movimientos.Tesoreria.ItemEntrega.TiposDePago.Pagado Then
            Return
        End If

        FrmEntregas.PrintPayReceipt(Nothing, New String() {pago.ID})
    End Sub

    ''' <summary>
    ''' Registers a new payment. It requires a loaded receipt, forces unsaved changes to be saved
    ''' first (declining or a failed save cancels), and refuses when RelativeBiggerOrEqual holds for
    ''' the amount and the paid total.
    ''' </summary>
    Private Sub CmdCobrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCobrar.Click
        If TxtCodigo.Text = String.Empty OrElse TRCobros.Found = False Then Return

        If Modified Then
            If MessageBox.Show("El Recibo que pretende cobrar ha sido modificado. Debe guardar los cambios antes de continuar. " _
                      & "¿Desea guardarlos ahora?", "¿Guardar cambios?",
                      MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                      MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.No Then Return
            If Not Save() Then Return
        End If

        If FENLEREN.Data.Math.Math.RelativeBiggerOrEqual(TRCobros.Importe, TRCobros.Pagado) Then
            MessageBox.Show("Este Recibo ya se ha cobrado por completo." & vbCrLf _
                & "Si desea modificar un cobro primero elimine el cobro correspondiente de la lista de cobros.",
                "Factura cobrada", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Return
        End If
        ' Any exception from the payment process, including the read error rethrown inside
        ' CobraRecibo, is caught here and shown. On success the receipt is re-read and the row
        ' reloaded so the new payments and the pending amount appear.
        Try
            If Not CobraRecibo(True) Then Return

            'Recargamos el Recibo
            TRCobros.Read(TRCobros.ID)

            'Ponemos los datos del Recibo
            LoadDBRow()
        Catch ex As Exception
            MessageBox.Show("Error al efectuar el proceso:" & vbCrLf & ex.Message, "Error!",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CmdBorrarPago_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdBorrarPago.Click
        ' AskForSave is evaluated only when a payment is selected, because OrElse short-circuits;
        ' a refused save cancels the deletion.
        If LstPagos.SelectedIndices.Count = 0 OrElse Not AskForSave(FENLEREN.Windows.Components.BaseWindow.SaveReasons.SubDialog) Then Return


        Dim pago As FENLEREN.Data.Movimientos.Tesoreria.ItemEntrega =
            CType(LstPagos.SelectedItems(0), FENLEREN.Data.Movimientos.Tesoreria.ItemEntrega)

        If pago.Tipo <> FENLEREN.Data.Movimientos.Tesoreria.ItemEntrega.TiposDePago.Pagado Then
            Return
        End If

        If MessageBox.Show("¿Está seguro de querer borrar el cobro seleccionado?",
                             "¿Borrar cobro?", MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                             MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Return

        ' On failure the message is taken from the connection's last error, and nothing is
        ' refreshed.
        If Not TEntregas.Delete(pago.ID) Then
            MessageBox.Show("ERROR: No se ha podido borrar el anticipo seleccionado." & vbCrLf _
                + FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, _
                             "ERROR Borrando el anticipo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        'refrescar datos para actualizar el pendiente y la lista de entregas
        TRCobros.Read(TRCobros.ID)
        ' Re-reading before LoadDBRow is what refreshes the pending amount and the payment list
        ' after the delete.
        LoadDBRow()

        MessageBox.Show("Pago borrado con éxito", "Pago borrado", MessageBoxButtons.OK)
    End Sub

#End Region

    Private Sub CmdOpenCashDrawer_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CmdOpenCashDrawer.Click
        FENLEREN.Windows.BaseControls.RawPrinter.RawPrinter.OpenCashDrawer()
    End Sub

    Private Sub CmdCalcIBAN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCalcIBAN.Click
        ' The dialog starts from the IBAN currently typed and writes its result back only when
        ' closed with OK.
        Using Dlg As New FENLEREN.Windows.CommonDialogs.DlgCuentaBanco(CmbIBAN.Text)
            If Dlg.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Return
            CmbIBAN.Text = Dlg.IbanResultado
        End Using
    End Sub

    Private Sub CmdExportPDF_DropDownItemClicked(ByVal sender As Object,
        ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) _
        Handles CmdExportPDF.DropDownItemClicked

        ' The drop-down is closed before any save prompt or dialog. The clicked item's Tag holds
        ' the template key set when the constructor filled the buttons, and the export runs only
        ' if AskForSave allows it.
        CmdExportPDF.DropDown.Close()
        If AskForSave(FENLEREN.Windows.Components.BaseWindow.SaveReasons.ExportPDF) Then
            If PrintHelper.ExportToDisk(TRCobros.ID,
                CrystalDecisions.Shared.ExportFormatType.PortableDocFormat,
                Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag))) Then

                MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub CmdPrint_DropDownItemClicked(ByVal sender As Object,
        ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) _
        Handles CmdPrint.DropDownItemClicked

        CmdPrint.DropDown.Close()
        ' Same pattern for printing: close the menu, ask to save, then print this receipt with the
        ' template from the item's Tag.
        If AskForSave(FENLEREN.Windows.Components.BaseWindow.SaveReasons.Print) Then _
            PrintHelper.Print(TRCobros.ID, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
    End Sub

    Private Sub CmdPrintPreview_DropDownItemClicked(ByVal sender As Object,
        ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) _
        Handles CmdPrintPreview.DropDownItemClicked

        CmdPrintPreview.DropDown.Close()
        If AskForSave(FENLEREN.Windows.Components.BaseWindow.SaveReasons.PrintPreview) Then _
            PrintHelper.PrintPreview(TRCobros.ID, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
    End Sub

    Private Sub CmdSendMail_DropDownItemClicked(ByVal sender As Object,
        ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) _
        Handles CmdSendMail.DropDownItemClicked

        CmdSendMail.DropDown.Close()
        ' The mail dialog is offered the client's ID and e-mail address; a Nothing result means
        ' the user cancelled and nothing is sent.
        If AskForSave(FENLEREN.Windows.Components.BaseWindow.SaveReasons.SendEmail) Then
            Using Dlg As New FENLEREN.Windows.CommonDialogs.DlgSelectEMail
                Dim Recips As Pribeza.IO.MAPI.Recipient() = Dlg.ShowClientes(TClientes.ID, String.Empty, New String() {TClientes.Email})
                If Recips Is Nothing Then Return
                PrintHelper.SendByEmail(TRCobros.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat,
                    Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)), Recips)
            End Using
        End If
    End Sub

    Private Sub CmdPrintMany_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CmdPrintMany.Click

        PrintHelper.PrintMany()
    End Sub

    ''' <summary>
    ''' Clicking the main part of a split button runs its first template, the same item the function
    ''' keys use; an empty drop-down does nothing.
    ''' </summary>
    Private Sub CmdPrintPreview_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CmdPrintPreview.ButtonClick
        If CmdPrintPreview.DropDownItems.Count > 0 Then CmdPrintPreview.DropDownItems(0).PerformClick()
    End Sub

    Private Sub CmdPrint_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CmdPrint.ButtonClick
        If CmdPrint.DropDownItems.Count > 0 Then CmdPrint.DropDownItems(0).PerformClick()
    End Sub

    Private Sub CmdExportPDF_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CmdExportPDF.ButtonClick
        If CmdExportPDF.DropDownItems.Count > 0 Then CmdExportPDF.DropDownItems(0).PerformClick()
    End Sub

    Private Sub CmdSendMail_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CmdSendMail.ButtonClick
        If CmdSendMail.DropDownItems.Count > 0 Then CmdSendMail.DropDownItems(0).PerformClick()
    End Sub


    ''' <summary>
    ''' Two dialogs run in sequence: the first collects comment, date, cash register and seller
    ''' shared by all new payments, and the second collects one or more payment lines starting from
    ''' the pending amount and client. Cancelling either returns False before anything is written.
    ''' The inserts then run in one transaction, and True is returned only after commit.
    ''' </summary>
    Private Function CobraRecibo(ByVal AskForPrint As Boolean)
        Using dlgfrm As FENLEREN.Windows.Movimientos.Ventas.Dialogos.DlgCobroAlbaran =
                            Pribeza.Injection.Injection.Resolve(Of FENLEREN.Windows.Movimientos.Ventas.Dialogos.DlgCobroAlbaran)(New Object() {})

            If dlgfrm.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return False

            '### LANZAMOS EL DIÁLOGO DE COBRO DE FACTURAS (con la nueva clase)
            Using DlgCobroTk As FENLEREN.Windows.Movimientos.TPV.DlgCobroTicket =
                Pribeza.Injection.Injection.Resolve(Of FENLEREN.Windows.Movimientos.TPV.DlgCobroTicket)(
                New Object() {TRCobros.ID, True, TRCobros.Pendiente, TRCobros.Cliente})

                If DlgCobroTk.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return False

                Using T As System.Data.Common.DbTransaction = FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction()

                    Using trec As New FENLEREN.Data.Movimientos.Tesoreria.RecibosCobro
                        ' The receipt is re-read inside the transaction; a read error is thrown
                        ' and reaches the Catch in CmdCobrar_Click.
                        If Not trec.Read(TRCobros.ID, T) Then Throw trec.ICONN.LastErrorMsg

                        If trec.Found = False Then
                            T.Rollback()
                            System.Windows.Forms.MessageBox.Show("No se ha podido leer el recibo solicitado", "Error de lectura", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return False
                        End If

                        ' Optimistic concurrency check: if the stored row version differs from the
                        ' one loaded in the form, someone changed the receipt while the dialogs
                        ' were open, so the transaction is rolled back and the user is told to
                        ' reload.
                        If trec.VersionEqual(TRCobros.RowVersion) = False Then
                            'Información conocida por el usuario. (NO ES UN ERROR)
                            T.Rollback()
                            System.Windows.Forms.MessageBox.Show("El Recibo ha sido modificado mientras rellenaba los datos del cobro." & vbCrLf & _
                                "Vuelva a cargar la factura e intente la operación de nuevo.", _
                                "Error al procesar el cobro", _
                                System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                            Return False
                        End If

                        Dim EntregaIDs As New System.Collections.Generic.List(Of String)
                        ' For each payment line the shared entity is cleared so no value from the
                        ' previous line remains, filled from the first dialog and the line, and
                        ' saved linked to the receipt and its invoice. Its ID is collected for the
                        ' optional printed receipt.
                        For Each it As FENLEREN.Windows.Movimientos.TPV.DlgCobroTicket.InformacionPago In DlgCobroTk
                            TEntregas.Clear()
                            TEntregas.Comentario = dlgfrm.TxtComentario.Text
                            TEntregas.Fecha = dlgfrm.TxtFecha.DateValue.Value
                            TEntregas.Caja = dlgfrm.TxtCaja.Text
                            TEntregas.Vendedor = dlgfrm.TxtVendedor.Text
                            TEntregas.Cliente = trec.Cliente 'El de nuestro cliente
                            TEntregas.Importe = it.Importe
                            TEntregas.TipoPago = it.TipoPago

                            If Not TEntregas.UpdateWithRecibo(trec.ID, trec.Factura, T) Then
                                FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage(TEntregas.ICONN.LastErrorMsg)
                                Return False
                            End If
                            EntregaIDs.Add(TEntregas.ID)
                        Next

                        ' Only after every line has been saved is the transaction committed; then
                        ' the cash drawer is opened.
                        T.Commit()

                        'Abrimos el cajón portamonedas
                        FENLEREN.Windows.BaseControls.RawPrinter.RawPrinter.OpenCashDrawer()

                        'Preguntamos si desea imprimir un resguardo
                        If AskForPrint Then
                            If (MessageBox.Show("¿Desea imprimir un resguardo?", "¿Imprimir Resguardo?", _
                                                MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                                MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes) Then
                                ' One printed receipt covers every payment inserted in this run,
                                ' using the IDs gathered in the loop.
                                FrmEntregas.PrintPayReceipt(Nothing, EntregaIDs.ToArray())
                            End If
                        End If

                        MessageBox.Show("Pago de Factura insertado correctamente.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Return True
                    End Using
                End Using
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Shared so other forms can open the document behind a payment list entry. The form type is
    ''' chosen from the entry's Tipo, the ID is written into that form's ID box, and Validar then
    ''' makes the form load that record. If ShowForm returns Nothing, the method returns without
    ''' touching the ID.
    ''' </summary>
    Friend Shared Sub MuestraItemEntrega(ByVal item As FENLEREN.Data.Movimientos.Tesoreria.ItemEntrega)
        Dim frm As Pribeza.WinForms.DataForm = Nothing
        Select Case item.Tipo
            Case FENLEREN.Data.Movimientos.Tesoreria.ItemEntrega.TiposDePago.Contabilizado
                '### MOSTRANDO ASIENTOS
                'Si no pongo nada en NumEmpresa en el primer constructor estoy dando por
                'supuesto que Ejercicio son las 4 primeras letras del ID y NumEmpresa el resto 
                Dim Ejercicio As Short = CShort(item.ID.Substring(0, 4))
                frm = CType(FENLEREN.Windows.Tools.Tools.ShowForm(GetType(Movimientos.Contabilidad.FrmAsientos), New Object() {Ejercicio}), Pribeza.WinForms.DataForm)
                If frm Is Nothing Then Return
                'We must set the Asiento ID now
                frm.IDTextBox.Text = item.ID.Substring(4)
            Case FENLEREN.Data.Movimientos.Tesoreria.ItemEntrega.TiposDePago.Pagado
                frm = CType(FENLEREN.Windows.Tools.Tools.ShowForm(GetType(Movimientos.Tesoreria.FrmEntregas), New Object() {}), Pribeza.WinForms.DataForm)
                If frm Is Nothing Then Return
                'We must set the Entrega ID now
                frm.IDTextBox.Text = item.ID
            Case FENLEREN.Data.Movimientos.Tesoreria.ItemEntrega.TiposDePago.Recibo
                frm = CType(FENLEREN.Windows.Tools.Tools.ShowForm(GetType(Movimientos.Tesoreria.FrmRCobros), New Object() {}), Pribeza.WinForms.DataForm)
                If frm Is Nothing Then Return
                'We must set the Recibo ID now
                frm.IDTextBox.Text = item.ID
            Case FENLEREN.Data.Movimientos.Tesoreria.ItemEntrega.TiposDePago.Remesado
                frm = CType(FENLEREN.Windows.Tools.Tools.ShowForm(GetType(Movimientos.Tesoreria.FrmRemesas), New Object() {}), Pribeza.WinForms.DataForm)
                If frm Is Nothing Then Return
                'We must set the Remesa ID now
                frm.IDTextBox.Text = item.ID
        End Select
        frm.IDTextBox.Validar()
    End Sub

    ''' <summary>
    ''' Posting needs a loaded receipt with something still pending and any pending changes saved.
    ''' The receipt is handed to the posting dialog, and only when it closes with OK is the receipt
    ''' cleared, re-read by the ID in the form and reloaded, so the new accounting state shows.
    ''' </summary>
    Private Sub TsContabilizar_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TsContabilizar.Click
        If TRCobros.Found = False Then Return

        If TRCobros.Pendiente = 0 Then
            MessageBox.Show("No queda nada por pagar en este recibo", "Nada que pagar", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        If Not AskForSave(FENLEREN.Windows.Components.BaseWindow.SaveReasons.SubDialog) Then Return

        Using frm As FrmContaRecibosCobro = Pribeza.Injection.Injection.Resolve(Of FrmContaRecibosCobro)(New Object() {})
            'Cargamos el recibo actual
            frm.AddRecibo(TRCobros.ID)

            If frm.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Return
            'Si contabilizó el recibo, lo recargamos
            TRCobros.Clear()
            TRCobros.Read(IDTextBox.Text)
            LoadDBRow()
        End Using
    End Sub
End Class
End Namespace
