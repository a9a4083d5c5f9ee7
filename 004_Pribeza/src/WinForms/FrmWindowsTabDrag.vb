Imports System.Drawing
Imports System.Windows.Forms

Namespace WinForms
    ''' <summary>
    ''' Drop-zone overlay shown over a TabWindows during a tab drag. The five 26x26 zones are fixed
    ''' client coordinates laid out for the 100x100 client area set in the designer.
    ''' </summary>
    Friend Class FrmWindowsTabDrag

        ''' <summary>
        ''' Left zone of the window
        ''' </summary>
        Dim LeftRct As New Rectangle(5, 38, 26, 26)

        ''' <summary>
        ''' Top zone of the window
        ''' </summary>
        Dim TopRct As New Rectangle(38, 5, 26, 26)
        ''' <summary>
        ''' Center zone of the window
        ''' </summary>
        Dim CenterRct As New Rectangle(38, 38, 26, 26)

        ''' <summary>
        ''' Right zone of the window
        ''' </summary>
        Dim RightRct As New Rectangle(70, 38, 26, 26)

        ''' <summary>
        ''' Bottom zone of the window
        ''' </summary>
        Dim BottomRct As New Rectangle(38, 70, 26, 26)

        ''' <summary>
        ''' Shadow Form corresponding to the drop of a tab
        ''' </summary>
        Private Shared ShadowForm As New FrmWindowsTabShadow
        ''' <summary>
        ''' Shared, so all overlays drive a single preview window and only one preview is ever
        ''' visible.
        ''' </summary>
        Dim TabControl As TabWindows

        Sub New(TabControl As TabWindows)
            InitializeComponent()
            Me.TabControl = TabControl
        End Sub

        ''' <summary>
        ''' Hides the form on the screen
        ''' </summary>
        Friend Shared Sub HideRectangle()
            ShadowForm.Hide()
        End Sub

        ''' <summary>
        ''' Makes tab integration after it is dropped
        ''' </summary>
        ''' <param name="tab"></param>
        ''' <param name="Location"></param>
        Friend Sub Integrate(tab As TabWindows.Tab, Location As Point)

            ' Callers pass screen coordinates, and the zones are in client coordinates.
            Location = PointToClient(Location)

            ' Without a Splitter nothing is moved, and the tab stays in its current group.
            If TabControl.Splitter IsNot Nothing Then

                ' Argument order follows the preview half: the dragged tab comes first for left
                ' and top, and the target group comes first for right and bottom.
                If LeftRct.Contains(Location) = True Then
                    ' The tab is removed from its old group before it is placed, in every branch.
                    tab.Parent.TabPages.Remove(tab)
                    TabControl.Splitter.Integrate(tab, TabControl, System.Windows.Forms.Orientation.Vertical)
                ElseIf RightRct.Contains(Location) = True Then
                    tab.Parent.TabPages.Remove(tab)
                    TabControl.Splitter.Integrate(TabControl, tab, System.Windows.Forms.Orientation.Vertical)
                ElseIf TopRct.Contains(Location) = True Then
                    tab.Parent.TabPages.Remove(tab)
                    TabControl.Splitter.Integrate(tab, TabControl, System.Windows.Forms.Orientation.Horizontal)
                ElseIf BottomRct.Contains(Location) = True Then
                    tab.Parent.TabPages.Remove(tab)
                    TabControl.Splitter.Integrate(TabControl, tab, System.Windows.Forms.Orientation.Horizontal)
                ElseIf CenterRct.Contains(Location) = True Then
                    tab.Parent.TabPages.Remove(tab)
                    TabControl.TabPages.Add(tab)
                Else
                    ' Dropping outside every zone acts like the centre zone: the tab joins this
                    ' group.
                    tab.Parent.TabPages.Remove(tab)
                    TabControl.TabPages.Add(tab)
                End If

            End If
        End Sub

        ''' <summary>
        ''' Allows to draw a move rectangle that can be integrated to another tab
        ''' </summary>
        ''' <param name="Location"></param>
        Friend Sub DrawMoveRectangle(Location As Point)

            Location = PointToClient(Location)

            Dim Size As Size

            If LeftRct.Contains(Location) = True Then
                ShadowForm.Location = TabControl.PointToScreen(New Point(0, 0))
                ' CInt rounds half to even, so a height of 261 gives a preview of 130, not 131.
                Size = New Size(CInt(TabControl.Width / 2), TabControl.Height)
            ElseIf RightRct.Contains(Location) = True Then
                ShadowForm.Location = TabControl.PointToScreen(New Point(CInt(TabControl.Width / 2), 0))
                Size = New Size(CInt(TabControl.Width / 2), TabControl.Height)
            ElseIf TopRct.Contains(Location) = True Then
                ShadowForm.Location = TabControl.PointToScreen(New Point(0, 0))
                Size = New Size(TabControl.Width, CInt(TabControl.Height / 2))
            ElseIf BottomRct.Contains(Location) = True Then
                ShadowForm.Location = TabControl.PointToScreen(New Point(0, CInt(TabControl.Height / 2)))
                Size = New Size(TabControl.Width, CInt(TabControl.Height / 2))
            ElseIf CenterRct.Contains(Location) = True Then
                ShadowForm.Location = TabControl.PointToScreen(New Point(0, 0))
                Size = TabControl.Size
            Else
                ' Outside every zone there is no preview.
                ShadowForm.Hide() : Exit Sub
            End If

            ShadowForm.Show()
            ShadowForm.Size = Size
            ' Keeps the overlay above the newly shown shadow, so the WindowFromPoint test during
            ' the drag still finds the overlay and not the shadow.
            BringToFront()
        End Sub

    End Class
End Namespace
