' Shows version notes from an RTF resource and system details gathered by the unhandled-exception
' dialog, plus a mail link and a close button.
Imports System.Drawing.Text

Namespace CommonDialogs
Public Class DlgAbout

    Public Sub New()
        InitializeComponent()
        RtbVersion.Rtf = My.Resources.VersionInfo
        RtbSystem.Text = DlgUnhandledException.GetSystemData()
        ' Selecting all the text makes SelectionFont apply to every character, and zeroing the
        ' length afterwards leaves nothing highlighted.
        RtbSystem.SelectAll()
        RtbSystem.SelectionFont = New Font(FontFamily.GenericSerif, 12)
        RtbSystem.SelectionLength = 0
    End Sub

    Private Sub LblMail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LblMail.LinkClicked
        System.Diagnostics.Process.Start("mailto:" + LblMail.Text)
    End Sub

    Private Sub CmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClose.Click
        Me.Close()
    End Sub

End Class
End Namespace
