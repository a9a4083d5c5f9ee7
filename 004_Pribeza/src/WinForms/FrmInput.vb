' Modal input dialog. OK closes with DialogResult OK only if the visible input controls validate,
' and Enter and Escape in the text box act as OK and Cancel. A required-field failure shows
' ErrText. An on-screen keyboard can be toggled, and closing the form ends any running touch
' keyboard process.
Imports Pribeza.WinForms.TextBox
Imports System.Runtime.InteropServices

Imports Pribeza.Wifi
Imports Pribeza.Devices
Imports Pribeza.Validations
Imports System.Windows.Forms.VisualStyles


Namespace WinForms
    Friend Class FrmInput

        ''' <summary>
        ''' Message shown when validation fails with the IsRequired reason.
        ''' </summary>
        Friend Shadows Property ErrText As String

        Private Sub CmdOk_Click(sender As System.Object, e As System.EventArgs) Handles CmdOk.Click
            ' Only visible controls are validated, so a hidden input control cannot block OK.
            If Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.Visible) Then
                DialogResult = DialogResult.OK
                Close()
            End If
        End Sub
        Private Sub CmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles CmdCancel.Click
            DialogResult = DialogResult.Cancel
            Close()
        End Sub

        Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox.KeyDown
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                ' SuppressKeyPress stops the Enter or Escape from also reaching the text box.
                e.SuppressKeyPress = True
                CmdOk.PerformClick()
            ElseIf e.KeyCode = Keys.Escape Then
                e.Handled = True
                e.SuppressKeyPress = True
                CmdCancel.PerformClick()
            End If
        End Sub

        Private Sub ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TextBox.ValidationFails, DatePicker.ValidationFails
            If e.FailReason = ValidationFailsReason.IsRequired Then
                MessageBox.Show(ErrText, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Sub

        Private Sub CmdShowKeyboard_Click(sender As Object, e As EventArgs) Handles CmdShowKeyboard.Click
            ScreenKeyboard.ScreenKeyboard.ToogleKeyBoard()
            ' Focus returns to the text box so keyboard input lands in it.
            TextBox.Select()
        End Sub

        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            ' Every process named TabTip, the Windows touch keyboard, is killed. Failures such as
            ' a process that already exited are ignored.
            For Each CurrentProcess In Process.GetProcessesByName("TabTip")
                Try
                    CurrentProcess.Kill()
                Catch ex As Exception

                End Try
            Next
            MyBase.OnFormClosed(e)
        End Sub

        Public Overloads Function ShowDialog(Parent As IWin32Window) As DialogResult
            ' A Nothing owner falls back to the parameterless ShowDialog.
            If Parent Is Nothing Then
                Return MyBase.ShowDialog
            Else
                Return MyBase.ShowDialog(Parent)
            End If
        End Function

        Private Sub TextBox_ValidationFails(sender As Object, e As ValidationFailsEventArgs)

        End Sub
    End Class
End Namespace
