' Dialog that lists profile names for the user to pick one. Accept closes the dialog with OK only
' while an item is selected, and Cancel closes it with Cancel.
Namespace Devices.WIA
Friend Class DlgProfiles
    Sub New(Names As String())
        InitializeComponent()
        LstProfiles.Items.AddRange(Names)
    End Sub
    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles CmdCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' The guard stops OK from being returned without a selection, even if the button is enabled.
    ''' </summary>
    Private Sub CmdAccept_Click(sender As Object, e As EventArgs) Handles CmdAccept.Click
        If LstProfiles.SelectedIndex >= 0 Then
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        End If
    End Sub

    Private Sub LstProfiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstProfiles.SelectedIndexChanged
        CmdAccept.Enabled = (LstProfiles.SelectedIndex >= 0)
    End Sub

    ''' <summary>
    ''' Only adds the name to the list. Setting SelectedItem raises SelectedIndexChanged, which
    ''' enables Accept. A name that is already present is added again, and SelectedItem then selects
    ''' the first match.
    ''' </summary>
    Private Sub CmdNewProfile_Click(sender As Object, e As EventArgs) Handles CmdNewProfile.Click
        Dim inpt As New WinForms.InputBox("Nuevo Perfil", "Introduzca un nombre para el nuevo perfil")
        inpt.MaxLenght = 25
        inpt.FailText = "Debe introducir un nombre de perfil"
        inpt.IsRequired = True
        Dim NewName As String = String.Empty
        If inpt.ShowDialog(NewName) <> Windows.Forms.DialogResult.Cancel Then
            LstProfiles.Items.Add(NewName)
            LstProfiles.SelectedItem = NewName
        End If
    End Sub
End Class
End Namespace
