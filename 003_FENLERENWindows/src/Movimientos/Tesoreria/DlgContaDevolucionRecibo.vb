' Posts the accounting entry for a returned collection receipt, identified by the ID and version
' passed to the constructor. The constructor reads a chain of records: the return, the returned
' receipt, the delivery detail, the remittance and finally our bank. That bank supplies the
' default return-expenses account when expenses are not charged to the customer. Accept validates
' the fields, then Contabilizar posts the entry inside one SQL transaction. The dialog closes with
' OK only when that posting succeeds.
Imports FENLEREN.Data
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.GlobalCompoments

Namespace Movimientos.Tesoreria
Public Class DlgContaDevolucionRecibo

    Private IDDevolucion As String
    ''' <summary>
    ''' Kept unchanged and passed with IDDevolucion to the posting call.
    ''' </summary>
    Private Version As Byte()

    Sub New(ByVal IDdevolucion As String, ByVal Version() As Byte, ByVal Fecha As Date)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.IDDevolucion = IDdevolucion
        Me.Version = Version

        ' Each Read uses a field of the record read before it. A failure shows an error, but the
        ' remaining reads still run.
        If Not Tdevolucion.Read(IDdevolucion) Then Tools.ShowDbErrorMessage()
        If Not TReciboDevuelto.Read(Tdevolucion.RecibosCobroDevuelto) Then Tools.ShowDbErrorMessage()
        If Not TDetalleEntregas.Read(Tdevolucion.DetalleEntregas) Then Tools.ShowDbErrorMessage()
        If Not TRemesas.Read(TDetalleEntregas.Remesa) Then Tools.ShowDbErrorMessage()
        If Not TNuestrosBancos.Read(TRemesas.Banco) Then Tools.ShowDbErrorMessage()

        TxtFecha.DateValue = Fecha

        ' Both limits come from the company's account-code length, so a typed code cannot exceed
        ' it.
        TPgc.MaxIdLenght = Preferences.CurrentEmpresa.PgcChars
        TxtCuenta.MaxLength = Preferences.CurrentEmpresa.PgcChars

        ' The account becomes editable and is prefilled from the bank's return-expenses account
        ' only when expenses are not charged to the customer.
        If Tdevolucion.CobrarGastosCliente = False Then
            Me.TxtCuenta.ReadOnly = False
            Me.TxtCuenta.TabStop = True
            Me.TxtCuenta.Text = Me.TNuestrosBancos.CuentaGastosDevolucion
        End If

    End Sub

#Region " Eventos "

    Private Sub TxtDocumento_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtDocumento.Validating

        ' The typed value is replaced by whatever TAsientos.NextDocumento returns for it, on every
        ' validation.
        TxtDocumento.Text = TAsientos.NextDocumento(TxtDocumento.Text)

    End Sub

    Private Sub Date_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFecha.ValidationFails

        ErrorProvider.SetIconPadding(sender, -40)
        ErrorProvider.SetError(sender, "Este campo es obligatorio. Debe indicar una fecha.")

    End Sub

    Private Sub TxtCuenta_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtCuenta.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "La cuenta contable proporcionada no exite.")
    End Sub

    ''' <summary>
    ''' One handler clears the error for both the date and the account once either validates.
    ''' </summary>
    Private Sub TxtCuenta_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFecha.Validated, TxtCuenta.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub CmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAccept.Click

        If Not Me.ValidateChildren Then Exit Sub

        ' The account is required only when the customer does not bear the expenses.
        If Me.TxtCuenta.Text = String.Empty And Not Me.Tdevolucion.CobrarGastosCliente Then
            MessageBox.Show("Debe indicar la cuenta para contabilizar la devolución", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If Contabilizar() Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Function Contabilizar() As Boolean

        ' The transaction is disposed on leaving the Using block. Returning False before Commit
        ' leaves the work uncommitted.
        Using TR As SqlClient.SqlTransaction = CType(Preferences.CurrentConection.NewTransaction, SqlClient.SqlTransaction)

            AuditTrail.AuditTrail.EnsureAuditID(TR, "Contabilización de Devolución Recibo Cobro")


            ' Any radio index other than 0 passes True for posting expenses. Only
            ' ErrorContabilizacion counts as failure; every other result is committed.
            If Data.Movimientos.Contabilidad.Contabilizador.Contabilizador.ContabilizarDevolucionReciboCobro(TR, Me.IDDevolucion, Me.Version, Me.TxtFecha.DateValue.Value, Me.TxtDocumento.Text, Me.RbgContabilizarGastos.SelectedIndex <> 0, Me.TxtCuenta.Text) = Data.Movimientos.Contabilidad.ResultadoContabilizacion.ErrorContabilizacion Then
                Tools.ShowDbErrorMessage()
                Return False
            End If

            TR.Commit()

        End Using

        Return True

    End Function


#End Region

#Region " Miembros "

    ''' <summary>
    ''' Read-only views of TAsientos for the caller.
    ''' </summary>
    Public ReadOnly Property Ejercicio() As Short?
        Get
            Return Me.TAsientos.Ejercicio
        End Get
    End Property

    Public ReadOnly Property Asiento() As String
        Get
            Return Me.TAsientos.ID
        End Get
    End Property

#End Region

End Class
End Namespace
