' Edits the return of a collection receipt and keeps a regenerated collection receipt in step with
' it. Saving runs in stages. OnDBBeforeSave refuses the save if the receipt generated earlier is
' already paid, grouped or split. OnDBSaveFields, inside the save transaction, unlinks the old
' delivery detail and creates or rewrites the generated receipt from the returned one.
' OnDBAfterSave links the current delivery detail to the return. The ChkCobrarGastosCliente
' checkbox is mirrored into TDevolucionesRecibosCobro, and it also decides whether expenses are
' added both to the on-screen total and to the generated receipt's amount.
Imports PRIBEZA.WinForms
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Maestros.Tesoreria
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Data.Maestros.Contabilidad
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.Tools
Imports FENLEREN.Data.Maestros.Comerciales
Imports FENLEREN.Data.System
Imports FENLEREN.Windows.Maestros.Contabilidad
Imports FENLEREN.Windows.Maestros.Comerciales
Imports FENLEREN.Data.Movimientos.Documentos
Imports System.ComponentModel

Namespace Movimientos.Tesoreria
Partial Public Class FrmDevCobros
    Inherits BaseWindow

    ''' <summary>
    ''' PrintHelper is created with the sales invoice template before InitializeComponent, and
    ''' SecondaryStrip is then merged into MainStrip so its items show on the main toolbar.
    ''' </summary>
    Public Sub New()
        ''' Llamada necesaria para el diseñador.
        Me.PrintHelper = New PrintHelper(TipoPlantillas.FacturaDeVenta)
        InitializeComponent()
        ToolStripManager.Merge(Me.SecondaryStrip, Me.MainStrip)
        ''' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

#Region " Lifecycle "
    ''' <summary>
    ''' Reads the stored copy of the return within the save transaction, so the editor values can be
    ''' compared against what is already in the database; if the read fails the copy is cleared and
    ''' the comparison is made against cleared values.
    ''' </summary>
    Protected Overrides Sub OnDBSaveFields(ByRef e As PRIBEZA.Data.DBSaveEventArgs)
        Using TDCobros As New DevolucionesRecibosCobro
            If TDCobros.Read(Me.TDevolucionesRecibosCobro.ID, e.Transaction) = False Then
                TDCobros.Clear()
            End If
            Using TRCobros As New RecibosCobro
                ' The generated receipt is only rebuilt when expenses, the delivery detail or the
                ' charge-expenses flag differ from the stored values; otherwise it is left
                ' untouched.
                If TxtGastos.Value <> TDCobros.Gastos OrElse TxtDetalleEntregaDevuelta.Text <> TDCobros.DetalleEntregas OrElse Me.ChkCobrarGastosCliente.Checked <> TDCobros.CobrarGastosCliente Then
                    ' The previously stored delivery detail is unlinked from this return so it can
                    ' be returned again; OnDBAfterSave links whichever detail is current.
                    If String.IsNullOrEmpty(TDCobros.DetalleEntregas) = False Then
                        Using TDE As New DetalleEntregas
                            If TDE.Read(TDCobros.DetalleEntregas, e.Transaction) = False Then ShowDbErrorMessage()
                            TDE.DevolucionReciboCobro = Nothing
                            If TDE.Update(e.Transaction) = False Then ShowDbErrorMessage()
                        End Using
                    End If
                    ' An existing generated receipt is read and overwritten, keeping its ID; with
                    ' none, Clear starts a new one. A failed read cancels the whole save.
                    If String.IsNullOrEmpty(Me.TDevolucionesRecibosCobro.RecibosCobroGenerado) = False Then
                        If TRCobros.Read(Me.TDevolucionesRecibosCobro.RecibosCobroGenerado, e.Transaction) = False Then ShowDbErrorMessage() : e.Cancel = True : Exit Sub
                    Else
                        TRCobros.Clear()
                    End If
                    ' The invoice link is emptied, and the remaining fields are copied from the
                    ' returned receipt so the new receipt charges the same debt again.
                    TRCobros.Factura = ""
                    TRCobros.SuFactura = Me.TReciboDevuelto.SuFactura
                    TRCobros.FechaEmision = Me.TReciboDevuelto.FechaEmision
                    TRCobros.FechaVcto = Me.TReciboDevuelto.FechaVcto
                    TRCobros.NumeroVcto = Me.TReciboDevuelto.NumeroVcto
                    TRCobros.Cliente = Me.TReciboDevuelto.Cliente
                    TRCobros.Iban = Me.TReciboDevuelto.Iban
                    TRCobros.Banco = Me.TReciboDevuelto.Banco
                    TRCobros.FPago = Me.TReciboDevuelto.FPago
                    TRCobros.Concepto = Me.TReciboDevuelto.Concepto
                    TRCobros.Observaciones = Me.TReciboDevuelto.Observaciones
                    ' Expenses are added only when the checkbox is set: returned amount 100 and
                    ' expenses 5 give 105 when checked, or 100 when not.
                    TRCobros.Importe = Me.TReciboDevuelto.Importe + IIf(Me.ChkCobrarGastosCliente.Checked, Me.TxtGastos.Value, 0)
                    If TRCobros.Update(e.Transaction) = False Then ShowDbErrorMessage() : e.Cancel = True : Exit Sub
                    ' The ID of the written receipt is put in TxtReciboGenerado before the base
                    ' save logic runs.
                    Me.TxtReciboGenerado.Text = TRCobros.ID
                End If
            End Using
        End Using
        MyBase.OnDBSaveFields(e)
    End Sub
    ''' <summary>
    ''' After the return is saved, and so has an ID, the current delivery detail is pointed at it.
    ''' On failure the transaction is rolled back if it still has a connection, the connection's
    ''' last error is shown and the save is cancelled.
    ''' </summary>
    Protected Overrides Sub OnDBAfterSave(ByRef e As PRIBEZA.Data.DBSaveEventArgs)
        Me.TDetalleEntregas.DevolucionReciboCobro = Me.TDevolucionesRecibosCobro.ID
        If Me.TDetalleEntregas.Update(e.Transaction) = False Then
            If e.Transaction.Connection Is Nothing = False Then
                e.Transaction.Rollback()
            End If
            MessageBox.Show("Se ha producido un error en la acualización del detalle entrega:" + vbNewLine + Me.TDetalleEntregas.ICONN.LastErrorMsg.Message, "Error de actualización", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
            Exit Sub
        End If
        MyBase.OnDBAfterSave(e)
    End Sub
    ''' <summary>
    ''' Refreshes the generated receipt field from the saved record and clears the modified flag, so
    ''' the form is not reported as changed after a successful save.
    ''' </summary>
    Protected Overrides Sub OnDBSaveCompleted(ByVal e As System.EventArgs)
        TxtReciboGenerado.Text = Me.TDevolucionesRecibosCobro.RecibosCobroGenerado
        Me.Modified = False
        MyBase.OnDBSaveCompleted(e)
    End Sub
    ''' <summary>
    ''' Copies the checkbox into the record, then checks the existing generated receipt. Any amount
    ''' paid, grouping or splitting blocks the update with a message, because rewriting that receipt
    ''' would clash with those operations. This read runs outside the save transaction.
    ''' </summary>
    Protected Overrides Sub OnDBBeforeSave(ByVal e As PRIBEZA.Data.DBSaveEventArgs)
        Me.TDevolucionesRecibosCobro.CobrarGastosCliente = Me.ChkCobrarGastosCliente.Checked
        Using TRC As New RecibosCobro
            If String.IsNullOrEmpty(Me.TDevolucionesRecibosCobro.RecibosCobroGenerado) = False Then
                If TRC.Read(Me.TDevolucionesRecibosCobro.RecibosCobroGenerado) = False Then ShowDbErrorMessage() : e.Cancel = True : Exit Sub
                If TRC.Pagado <> 0 Then MessageBox.Show("El Recibo Generado ya ha sido pagado total o parcialmente.", "Imposible Actualizar", MessageBoxButtons.OK, MessageBoxIcon.Information) : e.Cancel = True : Exit Sub
                If TRC.StatusAgrupado Then MessageBox.Show("El Recibo Generado ha sido agrupado anteriormente.", "Imposible Actualizar", MessageBoxButtons.OK, MessageBoxIcon.Information) : e.Cancel = True : Exit Sub
                If TRC.StatusDividido Then MessageBox.Show("El Recibo Generado ha sido Dividido anteriormente.", "Imposible Actualizar", MessageBoxButtons.OK, MessageBoxIcon.Information) : e.Cancel = True : Exit Sub
            End If
        End Using
        MyBase.OnDBBeforeSave(e)
    End Sub
    ''' <summary>
    ''' Loading and clearing set the checkbox directly from the record, or to unchecked, since it is
    ''' synced by hand rather than through the base field handling.
    ''' </summary>
    Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)
        Me.ChkCobrarGastosCliente.Checked = Me.TDevolucionesRecibosCobro.CobrarGastosCliente
        MyBase.OnDBLoadFields(e)
    End Sub
    Protected Overrides Sub OnDBClearFields(ByVal e As System.EventArgs)
        Me.ChkCobrarGastosCliente.Checked = False
        MyBase.OnDBClearFields(e)
    End Sub

    ''' <summary>
    ''' Shift+F5 triggers TsContabilizar and consumes the key. F7, F8, F9 and plain F5 fall through
    ''' to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim e As System.Windows.Forms.PreviewKeyDownEventArgs
        e = New System.Windows.Forms.PreviewKeyDownEventArgs(keyData)
        Select Case e.KeyCode
            Case Keys.F7
            Case Keys.F8
            Case Keys.F9
            Case Keys.F5
                If e.Shift Then
                    Me.TsContabilizar.PerformClick()
                    Return True
                End If
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

    ''' <summary>
    ''' Changing expenses recalculates the total.
    ''' </summary>
    Private Sub TxtGastos_ValueChanged(sender As Object, e As EventArgs) Handles TxtGastos.ValueChanged
        Me.CalculaTotal()
    End Sub

#Region "ChkCobrarGastosCliente"
    ''' <summary>
    ''' Writes the flag into the record immediately, marks the form modified and recalculates the
    ''' total.
    ''' </summary>
    Private Sub ChkCobrarGastosCliente_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCobrarGastosCliente.CheckedChanged
        Me.TDevolucionesRecibosCobro.CobrarGastosCliente = Me.ChkCobrarGastosCliente.Checked
        Me.Modified = True
        Me.CalculaTotal()
    End Sub
#End Region

#Region "UpdatePendiente"
    ''' <summary>
    ''' Total is amount plus expenses only when expenses are charged to the customer, e.g. 100 + 5 =
    ''' 105 checked, 100 unchecked.
    ''' </summary>
    Private Sub CalculaTotal()
        If Me.ChkCobrarGastosCliente.Checked Then
            Me.TxtTotal.Value = Me.TxtImporte.Value + Me.TxtGastos.Value
        Else
            Me.TxtTotal.Value = Me.TxtImporte.Value
        End If
    End Sub
    ''' <summary>
    ''' Runs only when the text differs from its last accepted value. It rejects a delivery detail
    ''' that has no remittance or that is already linked to a return. When it replaces a non-empty
    ''' previous value it asks for confirmation, with No as the default. Each rejection restores the
    ''' last value and cancels validation.
    ''' </summary>
    Private Sub TxtDetalleEntrega_Validating(sender As Object, e As CancelEventArgs) Handles TxtDetalleEntregaDevuelta.Validating
        If Me.TxtDetalleEntregaDevuelta.LastValue <> Me.TxtDetalleEntregaDevuelta.Text Then
            If Me.TDetalleEntregas.Remesa = Nothing Then
                ErrorProvider.SetError(sender, "El detalle Entrega no proviene de una Remesa.")
                Me.TxtDetalleEntregaDevuelta.Text = Me.TxtDetalleEntregaDevuelta.LastValue
                e.Cancel = True
                Exit Sub
            End If
            If Me.TDetalleEntregas.DevolucionReciboCobro <> Nothing Then
                ErrorProvider.SetError(sender, "El detalle Entrega ya ha sido devuelto anteriormente.")
                Me.TxtDetalleEntregaDevuelta.Text = Me.TxtDetalleEntregaDevuelta.LastValue
                e.Cancel = True
                Exit Sub
            End If
            If Me.TxtDetalleEntregaDevuelta.LastValue <> "" Then
                If MessageBox.Show("Ha cambiado el Recibo devuelto, se perderán los datos actuales y se cargarán los del recibo seleccionado.", "¿Recalcular Recibo Devuelto?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Me.TxtDetalleEntregaDevuelta.Text = Me.TxtDetalleEntregaDevuelta.LastValue
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
    End Sub

#End Region
#Region "UpdatePendiente"
    ''' <summary>
    ''' Pending is amount minus collected, e.g. 100 - 30 = 70; the total is then recalculated
    ''' because the amount may have changed.
    ''' </summary>
    Private Sub UpdatePendiente(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtImporte.ValueChanged, TxtCobrado.ValueChanged
        Me.TxtPendiente.Value = Me.TxtImporte.Value - Me.TxtCobrado.Value
        Me.CalculaTotal()
    End Sub
#End Region

#Region "ValidationFails"
    ''' <summary>
    ''' Clears the error icon once any of these fields validates, undoing what the ValidationFails
    ''' handlers set.
    ''' </summary>
    Private Sub Field_Validated(sender As Object, e As EventArgs) Handles TxtFPago.Validated, TxtCliente.Validated, TxtSuFactura.Validated, TxtFechaVcto.Validated, TxtReciboDevuelto.Validated, TxtFecha.Validated, TxtDetalleEntregaDevuelta.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub
    ''' <summary>
    ''' The negative padding pulls the icon over the control. Only empty and failed-read reasons set
    ''' a message; any other reason leaves the current error as it is.
    ''' </summary>
    Private Sub TxtReciboDevuelto_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtReciboDevuelto.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        If e.FailReason = ValidationFailsReason.IsNullOrEmpty Then
            ErrorProvider.SetError(sender, "El recibo devuelto es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.ReadFails Then
            ErrorProvider.SetError(sender, "El recibo de cobro que ha indicado no existe en la base de datos.")
        End If
    End Sub
    Private Sub TxtDetalleEntregaDevuelta_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtDetalleEntregaDevuelta.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        If e.FailReason = ValidationFailsReason.IsNullOrEmpty Then
            ErrorProvider.SetError(sender, "El Detalle Entrega es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.ReadFails Then
            ErrorProvider.SetError(sender, "El Detalle Entrega de cobro que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtCliente_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtCliente.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        If e.FailReason = ValidationFailsReason.IsNullOrEmpty Then
            ErrorProvider.SetError(sender, "El campo cliente es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.ReadFails Then
            ErrorProvider.SetError(sender, "El código de cliente que ha indicado no existe en la base de datos.")
        End If
    End Sub
    Private Sub TxtFPago_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtFPago.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        If e.FailReason = ValidationFailsReason.IsNullOrEmpty Then
            ErrorProvider.SetError(sender, "La forma de pago es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.ReadFails Then
            ErrorProvider.SetError(sender, "La forma de pago que ha indicado no existe en la base de datos.")
        End If
    End Sub
    ''' <summary>
    ''' Date fields use a wider padding and only report an empty value.
    ''' </summary>
    Private Sub TxtFecha_ValidationFails(ByVal sender As Object, ByVal e As PRIBEZA.WinForms.ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
        ErrorProvider.SetIconPadding(sender, -35)
        If e.FailReason = ValidationFailsReason.IsNullOrEmpty Then
            ErrorProvider.SetError(sender, "La fecha de emisión es un campo obligatorio.")
        End If
    End Sub
    Private Sub TxtFechaVcto_ValidationFails(ByVal sender As Object, ByVal e As PRIBEZA.WinForms.ValidationFailsEventArgs) Handles TxtFechaVcto.ValidationFails
        ErrorProvider.SetIconPadding(sender, -35)
        If e.FailReason = ValidationFailsReason.IsNullOrEmpty Then
            ErrorProvider.SetError(Me.TxtFechaVcto, "La fecha de vencimiento es un campo obligatorio.")
        End If
    End Sub
    ''' <summary>
    ''' The same message is shown whatever the fail reason.
    ''' </summary>
    Private Sub TxtSuFactura_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtSuFactura.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "Debe proporcionar un número de factura para identificar el documento.")
    End Sub

#End Region

    ''' <summary>
    ''' Opens the cash drawer through RawPrinter.
    ''' </summary>
    Private Sub CmdOpenCashDrawer_Click(sender As Object, e As EventArgs)
        RawPrinter.RawPrinter.OpenCashDrawer()
    End Sub

    ''' <summary>
    ''' ShowForm may return Nothing, so the receipts form is only filled when it opened. Setting its
    ''' ID and calling Validar loads the generated receipt there.
    ''' </summary>
    Private Sub CmdReciboGenerado_Click(sender As Object, e As EventArgs) Handles CmdReciboGenerado.Click
        Dim f As FrmRCobros = ShowForm(GetType(FrmRCobros))
        If f Is Nothing = False Then
            f.IDTextBox.Text = Me.TDevolucionesRecibosCobro.RecibosCobroGenerado
            f.IDTextBox.Validar()
        End If
    End Sub

    ''' <summary>
    ''' Hands editing of the linked journal entry to the TxtAsiento control.
    ''' </summary>
    Private Sub CmdOpenAsiento_Click(sender As Object, e As EventArgs) Handles CmdOpenAsiento.Click
        Me.TxtAsiento.EditValue()
    End Sub
End Class
End Namespace
