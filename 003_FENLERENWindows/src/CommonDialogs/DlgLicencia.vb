' Takes a license number and email, builds a LicenseInfo from them plus the app id and version in
' Config.Config, and passes it to Licensing.ActivateLicense. On success it stores that object as
' LocalLicense, saves the configuration and closes with OK. Any exception is shown in a message
' box and the dialog stays open. The demo button follows the same path with fixed values.
Imports Pribeza.Licensing

Namespace CommonDialogs
Public Class DlgLicencia

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOk.Click

        ' The license number is checked before the email, and only an exactly empty string is
        ' rejected, so whitespace-only input goes on to activation.
        If TxtLicenseNumber.Text = String.Empty Then
            MessageBox.Show("Debe indicar el número de licencia!", "Licencia Requerida", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        Else
            If TxtEmail.Text = String.Empty Then
                MessageBox.Show("Debe indicar el correo electrónico del usuario", "Dirección de correo requerido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
        End If

        Try

            Dim licInfo As LicenseInfo = New LicenseInfo(TxtLicenseNumber.Text, TxtEmail.Text, Config.Config.AppId, Config.Config.AppVersion, 1, False)

            ' Activation runs before anything is stored, so a failed activation leaves
            ' LocalLicense and the saved configuration unchanged.
            Call Licensing.ActivateLicense(licInfo)
            Config.Config.LocalLicense = licInfo

            Call Config.Config.Save()

            ' DialogResult becomes OK only after both activation and saving have succeeded.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

            Me.Close()

        Catch ex As Exception
            MessageBox.Show("Se ha producido el siguiente error verificando la licencia de uso: " & vbNewLine & ex.Message, "Error de licencia", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter moves focus to the email box rather than submitting, and SuppressKeyPress keeps the
    ''' key out of the text box.
    ''' </summary>
    Private Sub TxtLicenseNumber_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtLicenseNumber.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            TxtEmail.Select()
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdCancel.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Enter submits through CmdOk, so the same validation runs, while Escape returns to the
    ''' license box rather than cancelling.
    ''' </summary>
    Private Sub TxtEmail_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtEmail.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdOk.PerformClick()
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True
            e.SuppressKeyPress = True
            TxtLicenseNumber.Select()
        End If

    End Sub

    Private Sub CmdDemo_Click(sender As Object, e As EventArgs) Handles CmdDemo.Click

        Try

            ' The demo skips field validation and passes True as the last argument, where OK
            ' passes False.
            Dim licInfo As LicenseInfo = New LicenseInfo("0000000001", "soporte@licencias.example", Config.Config.AppId, Config.Config.AppVersion, 1, True)

            Call Licensing.ActivateLicense(licInfo)
            Config.Config.LocalLicense = licInfo

            Call Config.Config.Save()

            Me.DialogResult = System.Windows.Forms.DialogResult.OK

            Me.Close()

        Catch ex As Exception
            MessageBox.Show("Se ha producido el siguiente error verificando la licencia de uso: " & vbNewLine & ex.Message, "Error de licencia", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

End Class
End Namespace
