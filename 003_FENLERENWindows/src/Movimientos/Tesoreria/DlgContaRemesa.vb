' Shows a dialog that posts a treasury remittance to accounting. The constructor keeps the
' remittance ID and version and fills the date, account length, account and counterpart option
' from the company preferences. Accept checks every field and then calls Contabilizar.
' Contabilizar runs ContabilizarRemesa in one transaction and commits only when the result is Ok.
' Ejercicio and Asiento read their values from TAsientos.
Imports System.ComponentModel
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports Pribeza.WinForms
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.MainTables
Imports FENLEREN.Data.Movimientos.Contabilidad.Contabilizador
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Data.Fenleren

Namespace Movimientos.Tesoreria
Public Class DlgContaRemesa
    Private IDRemesa As String
    ''' <summary>
    ''' These version bytes go unchanged to ContabilizarRemesa.
    ''' </summary>
    Private Version As Byte()
    Public Sub New(IDRemesa As String, Version As Byte(), Fecha As Date)
        InitializeComponent()
        Me.IDRemesa = IDRemesa
        Me.Version = Version
        TxtFecha.DateValue = Fecha

        ' Preferencias
        TPgc.MaxIdLenght = Preferences.CurrentEmpresa.PgcChars
        TxtCuenta.MaxLength = Preferences.CurrentEmpresa.PgcChars
        TxtCuenta.Text = Preferences.CurrentEmpresa.CtaRemesas
        RbgContrapartidaRemesas.SelectedIndex = Preferences.CurrentEmpresa.TipoCtaRemesas
    End Sub

    Private Sub TxtDocumento_Validating(sender As Object, e As CancelEventArgs) Handles TxtDocumento.Validating
        ' Each time the field is left, its text is replaced by what TAsientos.NextDocumento
        ' returns for it.
        TxtDocumento.Text = TAsientos.NextDocumento(TxtDocumento.Text)
    End Sub

    Private Sub Date_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
        ' A negative padding draws the error icon inside the date box.
        ErrorProvider.SetIconPadding(sender, -40)
        ErrorProvider.SetError(sender, "Este campo es obligatorio. Debe indicar una fecha.")
    End Sub

    Private Sub TxtCuenta_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtCuenta.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "La cuenta contable proporcionada no exite.")
    End Sub

    ''' <summary>
    ''' Handles both fields, so it clears the error set by either ValidationFails handler.
    ''' </summary>
    Private Sub TxtCuenta_Validated(sender As Object, e As EventArgs) Handles TxtFecha.Validated, TxtCuenta.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles CmdCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CmdAccept_Click(sender As Object, e As EventArgs) Handles CmdAccept.Click
        If Me.ValidateChildren Then
            ' Only option index 1 needs an account, so other options pass with an empty account.
            If RbgContrapartidaRemesas.SelectedIndex = 1 AndAlso TxtCuenta.Text = String.Empty Then
                MessageBox.Show("Debe indicar la cuenta de riesgo única para contabilizar la remesa", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return
            End If
            If Contabilizar() Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub


    Private Function Contabilizar() As Boolean
        ' If Commit is not reached, disposing the transaction rolls back its pending work.
        Using t As SqlClient.SqlTransaction = Preferences.CurrentConection.NewTransaction
            ' The audit ID is set inside the same transaction before anything is posted.
            Data.Common.AuditTrail.AuditTrail.EnsureAuditID(t, "Contabilización de remesa")
            ' DateValue.Value depends on ValidateChildren having confirmed that a date is present.
            If ContabilizarRemesa(t, IDRemesa, Version, TxtFecha.DateValue.Value, TxtDocumento.Text, RbgContrapartidaRemesas.SelectedIndex, TxtCuenta.Text) <> ResultadoContabilizacion.Ok Then
                ShowDbErrorMessage()
                Return False
            Else
                t.Commit()
            End If
        End Using
        ' This line is reached only after a successful commit.
        Return True
    End Function

    Public ReadOnly Property Ejercicio As Short?
        Get
            Return TAsientos.Ejercicio
        End Get
    End Property

    Public ReadOnly Property Asiento As String
        Get
            Return TAsientos.ID
        End Get
    End Property
End Class
End Namespace
