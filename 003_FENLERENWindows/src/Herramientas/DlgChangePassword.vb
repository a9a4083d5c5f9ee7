Imports FENLEREN.Data

Namespace Herramientas
''' <summary>
''' Lets the current user change his own password: the current one must be given, and the new one
''' twice. It is stored as the user record stores it (Usuarios.PassWord).
''' </summary>
Public Class DlgChangePassword

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click
        Dim Usuario As MainTables.Usuarios = GlobalCompoments.Preferences.CurrentUser

        ' Re-read, so the update writes the stored values of the other fields.
        If Not Usuario.Read(Usuario.ID) Then
            Tools.Tools.ShowDbErrorMessage(Usuario.ICONN.LastErrorMsg)
            Exit Sub
        End If

        Dim Actual As String
        Try
            Actual = Usuario.PassWord
        Catch ex As Exception
            Actual = Nothing
        End Try
        If Actual Is Nothing OrElse String.Compare(TxtActual.Text, Actual) <> 0 Then
            MessageBox.Show("La contraseña actual no es correcta.", "Contraseña incorrecta", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TxtActual.SelectAll()
            TxtActual.Focus()
            Exit Sub
        End If

        If String.Compare(TxtNueva.Text, TxtConfirmar.Text) <> 0 Then
            MessageBox.Show("La nueva contraseña y su confirmación no coinciden.", "Confirmar contraseña", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TxtConfirmar.SelectAll()
            TxtConfirmar.Focus()
            Exit Sub
        End If

        Try
            Usuario.PassWord = TxtNueva.Text
        Catch ex As Exception
            MessageBox.Show("No se ha podido cifrar la nueva contraseña:" & vbNewLine & ex.Message, "Cambiar contraseña", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        If Not Usuario.Update() Then
            Tools.Tools.ShowDbErrorMessage(Usuario.ICONN.LastErrorMsg)
            Exit Sub
        End If

        MessageBox.Show("La contraseña se ha cambiado correctamente.", "Cambiar contraseña", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
End Namespace
