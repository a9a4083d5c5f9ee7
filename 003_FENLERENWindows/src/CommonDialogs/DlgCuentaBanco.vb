' Lets the user enter a bank account as bank, branch, control-digit and account fields, and
' returns an IBAN built from them. The constructor pre-fills the four boxes from the last 20
' characters of a given string, but only when both control digits in it check out. Accepting
' revalidates the fields and derives the two control digits. It fills them in if left blank, or
' rejects a mismatch, and then closes with OK. Callers read IbanResultado after an OK result.
Namespace CommonDialogs
Public Class DlgCuentaBanco

#Region " Propiedades "
    Public ReadOnly Property IbanResultado() As String
        Get
            ' Joins the boxes in bank, branch, control, account order into one string for GetIBAN,
            ' so the result reflects whatever the boxes hold when the property is read.
            Return FENLEREN.Data.Validations.Validations.GetIBAN(Me.TxtBanco.Text & Me.TxtSucursal.Text & Me.TxtDC.Text & Me.TxtCuenta.Text)
        End Get
    End Property
#End Region

#Region " New "
    Sub New(ByVal Origen As String)
        MyBase.New()
        Me.InitializeComponent()

        ' Works from the end of Origen, so anything before the last 20 characters is ignored. The
        ' first control digit must match the one computed from the 8 bank-and-branch characters,
        ' and the second must match the one from the 10-character account; otherwise the boxes
        ' stay empty.
        If Origen.Length >= 20 AndAlso _
            FENLEREN.Data.Validations.Validations.GetDigitoControl(Origen.Substring(Origen.Length - 10)) = Origen.Substring(Origen.Length - 11, 1) AndAlso _
            FENLEREN.Data.Validations.Validations.GetDigitoControl(Origen.Substring(Origen.Length - 20, 8)) = Origen.Substring(Origen.Length - 12, 1) Then

            ' The 20 characters split as 4 bank, 4 branch, 2 control and 10 account.
            Me.TxtBanco.Text = Origen.Substring(Origen.Length - 20, 4)
            Me.TxtSucursal.Text = Origen.Substring(Origen.Length - 16, 4)
            Me.TxtDC.Text = Origen.Substring(Origen.Length - 12, 2)
            Me.TxtCuenta.Text = Origen.Substring(Origen.Length - 10)
        End If

        Dim Padding As Integer

        ' A negative padding moves the error icon inside the right edge of each box; for example,
        ' a 16-pixel icon gives -16 - 2 = -18.
        Padding = Me.ErrorProvider.Icon.Width * -1 - 2

        Me.ErrorProvider.SetIconPadding(Me.TxtBanco, Padding)
        Me.ErrorProvider.SetIconPadding(Me.TxtSucursal, Padding)
        Me.ErrorProvider.SetIconPadding(Me.TxtDC, Padding)
        Me.ErrorProvider.SetIconPadding(Me.TxtCuenta, Padding)
    End Sub
#End Region

#Region " Métodos de la forma "

    Private Sub CmdCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TxtBanco_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBanco.Validated, TxtSucursal.Validated, TxtCuenta.Validated
        Me.ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub IsRequiredFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtBanco.ValidationFails, TxtSucursal.ValidationFails, TxtCuenta.ValidationFails
        Me.ErrorProvider.SetError(sender, "El contenido de este campo es obligatorio")
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        ' Runs the required-field checks; any box that fails gets its error icon through
        ' IsRequiredFails and acceptance stops here.
        If Me.ValidateChildren = False Then Exit Sub

        Dim DigControl1 As String

        Dim DigControl2 As String

        DigControl1 = FENLEREN.Data.Validations.Validations.GetDigitoControl(Me.TxtBanco.Text & Me.TxtSucursal.Text)

        DigControl2 = FENLEREN.Data.Validations.Validations.GetDigitoControl(Me.TxtCuenta.Text)

        ' An empty control field is filled with the two computed digits instead of being reported
        ' as wrong.
        If Me.TxtDC.Text = String.Empty Then
            Me.TxtDC.Text = DigControl1 & DigControl2
        Else
            If Me.TxtDC.Text.Substring(0, 1) <> DigControl1 Then
                MessageBox.Show("Dígito de control incorrecto para Banco o Sucursal.", "Dígito de control erroneo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Me.TxtDC.Text.Substring(1, 1) <> DigControl2 Then
                MessageBox.Show("Dígito de control incorrecto para cuenta bancaria.", "Dígito de control erroneo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub
#End Region

End Class
End Namespace
