' Shows a list of candidate values beside an ID text box without taking focus from it, and writes
' the chosen row's text back into that box. The owner calls ShowInactiveTopmost with screen
' coordinates. The list hides itself on a double-click, on Enter with a row selected, on Escape,
' or when the form loses activation, and each route except deactivation returns focus to the text
' box.
Namespace CommonDialogs
Friend Class DlgQuickSearch

#Region " Compatibility Calls "
    Private IdTextBox As BaseControls.IDTextBox
#End Region

#Region " Public Constructors "
    Sub New(ByVal ParentControl As BaseControls.IDTextBox)
        MyBase.New()
        Me.InitializeComponent()
        Me.IdTextBox = ParentControl
    End Sub
#End Region

#Region " Public Methods "
    Public Sub ShowInactiveTopmost(ByVal X As Integer, ByVal Y As Integer)
        Dim lngColumnWidth As Integer = 0
        Dim lngMaxWidth As Integer

        Dim col As ColumnHeader

        ' Caps the width at the distance from X to the right edge of the working area on the
        ' screen holding that point.
        lngMaxWidth = Screen.GetWorkingArea(New Point(X, Y)).Right - X

        For Each col In Me.LstData.Columns
            lngColumnWidth += col.Width
        Next
        ' Adds scrollbar room when the items plus one extra row don't fit. For example, columns of
        ' 100 and 150 at X = 1800 on a working area ending at 1920 give min(250, 120) = 120.
        If Me.LstData.ClientSize.Height < (Me.LstData.Items.Count + 1) * Me.LstData.Items(0).Bounds.Height Then
            lngColumnWidth += SystemInformation.VerticalScrollBarWidth
        End If
        lngColumnWidth = Math.Min(lngColumnWidth, lngMaxWidth)
        ' Shown and made topmost without activation, so the text box keeps focus and typing goes
        ' on.
        ' Done through the form itself rather than user32's ShowWindow/SetWindowPos, which Mono
        ' doesn't have; ShowWithoutActivation keeps the text box active.
        Me.TopMost = True
        Me.SetBounds(X, Y, lngColumnWidth, Me.Height)
        Me.Show()
        Me.IdTextBox.Select()
    End Sub
#End Region

#Region " Private Routines "
    Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Hides the list once another window takes activation, such as when the user clicks elsewhere.
    ''' </summary>
    Protected Overrides Sub OnDeactivate(ByVal e As System.EventArgs)
        Me.Hide()
        MyBase.OnDeactivate(e)
    End Sub

    Private Sub LstData_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstData.DoubleClick
        If LstData.SelectedItems.Count = 0 Then Exit Sub
        IdTextBox.Text = LstData.SelectedItems(0).Text
        IdTextBox.Select()
        Me.Hide()
    End Sub

    Private Sub LstData_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LstData.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Stops the Enter and Escape key presses from being passed on as characters after they
            ' are handled here.
            e.SuppressKeyPress = True
            If LstData.SelectedItems.Count > 0 Then
                IdTextBox.Text = LstData.SelectedItems(0).Text
                IdTextBox.Select()
                Me.Hide()
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True
            e.SuppressKeyPress = True
            IdTextBox.Select()
            Me.Hide()
        End If
    End Sub
#End Region

End Class
End Namespace
