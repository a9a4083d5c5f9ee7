' Dialog that swallows every keystroke except Escape, beeping instead, and closes on Escape or the
' accept button.
Namespace Movimientos.TPV
Public Class DlgCodigoErroneo

    Private Audio As New Microsoft.VisualBasic.Devices.Audio()

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return False
        Else
            ' lanzamos una exclamación
            Me.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
            ' True marks the key as handled, so no control on the form receives it.
            Return True
        End If
    End Function

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        Me.Close()
    End Sub
End Class
End Namespace
