' Progress dialog whose cancel button only sets a flag that the running work polls.
Namespace Threading
Friend Class DlgProgress
    Friend CancelPending As Boolean = False

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Cancel_Button.Enabled = False
        CancelPending = True
    End Sub
End Class
End Namespace
