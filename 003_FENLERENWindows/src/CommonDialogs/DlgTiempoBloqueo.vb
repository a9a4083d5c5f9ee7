' Shows the lock-on-idle flag and the idle seconds from the shared configuration and writes both
' back only on Accept, then saves. Cancel closes without touching the configuration, and the
' checkbox switches the seconds box on or off.
Imports Pribeza.Licensing
Imports FENLEREN.Windows.Config
Imports Pribeza.Data

Namespace CommonDialogs
Public Class DlgTiempoBloqueo

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ChkLock.Checked = Config.Config.LockOnIdle
        TxtSeconds.Value = CDec(Config.Config.IdleTime)
    End Sub


    Private Sub ChkLock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkLock.CheckedChanged
        TxtSeconds.Enabled = ChkLock.Checked
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAccept.Click
        With Config.Config
            ' Convert.ToUInt16 rounds the decimal to the nearest whole number, with halves going
            ' to the even one, so 30.5 becomes 30; a value outside 0–65535 would throw
            ' OverflowException.
            .IdleTime = Convert.ToUInt16(TxtSeconds.Value)
            .LockOnIdle = ChkLock.Checked

            .Save()
        End With

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
End Namespace
