' Lets the user choose how list content is copied: all or selected rows, with or without headers,
' to clipboard or file, as Excel or CSV. The constructor preloads the buttons from the stored LV_
' settings, and accepting writes them back and saves before closing with OK.
Imports FENLEREN.Windows.Components


Namespace BaseControls
Public Class DlgCopyListContent
    Inherits BaseDialog

    Public Sub New()
        Me.InitializeComponent()
        ' Each stored flag picks one button of a pair; when it is false, the other button of the
        ' pair is checked.
        If FENLEREN.Windows.Config.Config.LV_AllRows Then
            Me.RbAll.Checked = True
        Else
            Me.RbSelected.Checked = True
        End If
        If FENLEREN.Windows.Config.Config.LV_IncludeHeaders Then
            Me.RbIncludeHeaders.Checked = True
        Else
            Me.RbExcludeHeaders.Checked = True
        End If
        If FENLEREN.Windows.Config.Config.LV_TargetClipBoard Then
            Me.RbClipBoard.Checked = True
        Else
            Me.RbFile.Checked = True
        End If
        If FENLEREN.Windows.Config.Config.LV_TargetExcel Then
            Me.RbExcel.Checked = True
        Else
            Me.RbCSV.Checked = True
        End If
        Me.ChkRemember.Checked = FENLEREN.Windows.Config.Config.LV_RememberOptions
    End Sub

    Private Sub RbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbCancel.Click
        ' Cancel closes without touching or saving any stored settings.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAccept.Click
        ' Choices are stored only when remembering is on, but the remember flag itself is always
        ' written and saved, so turning it off persists while the earlier choices stay.
        If Me.ChkRemember.Checked Then
            FENLEREN.Windows.Config.Config.LV_AllRows = Me.RbAll.Checked
            FENLEREN.Windows.Config.Config.LV_IncludeHeaders = Me.RbIncludeHeaders.Checked
            FENLEREN.Windows.Config.Config.LV_TargetClipBoard = Me.RbClipBoard.Checked
            FENLEREN.Windows.Config.Config.LV_TargetExcel = Me.RbExcel.Checked
        End If
        FENLEREN.Windows.Config.Config.LV_RememberOptions = Me.ChkRemember.Checked
        FENLEREN.Windows.Config.Config.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
End Namespace
