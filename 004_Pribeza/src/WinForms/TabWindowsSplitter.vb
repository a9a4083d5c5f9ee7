' Splits a TabWindows area into two stacked or side-by-side TabWindows panes and undoes the split
' when one pane runs out of tabs. Integrate rebuilds both panes, moves every page of an existing
' TabWindows into one pane and the new page into the other, then shows the splitter, which starts
' hidden. The splitter's parent must be a TabWindows: the panes copy its Font, and it takes back
' the pages or a nested splitter when the split collapses.
Namespace WinForms
Friend Class TabWindowsSplitter
    Inherits SplitContainer

    Friend WithEvents Tab1 As TabWindows
    Friend WithEvents Tab2 As TabWindows

#Region "Constructors"
    Public Sub New()
        BorderStyle = Windows.Forms.BorderStyle.None
        Visible = False
        Dock = DockStyle.Fill
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then DisposeTabs()
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Tab Managment"

    Private Sub DisposeTabs()
        If Tab1 IsNot Nothing Then
            Panel1.Controls.Remove(Tab1)
            Tab1.Dispose()
            Tab1 = Nothing
        End If
        If Tab2 IsNot Nothing Then
            Panel2.Controls.Remove(Tab2)
            Tab2.Dispose()
            Tab2 = Nothing
        End If
    End Sub

    Private Sub ConfigureControl(ByVal Orientation As Orientation)
        DisposeTabs()
        Me.Orientation = Orientation
        ' Places the divider at half of the dimension being split; for example, a 300-pixel-wide
        ' vertical split puts it at 150.
        SplitterDistance = (If(Orientation = Orientation.Horizontal, Height, Width) / 2)
        Tab1 = New TabWindows With {.Dock = DockStyle.Fill, .Font = Parent.Font}
        Tab2 = New TabWindows With {.Dock = DockStyle.Fill, .Font = Parent.Font}
        Panel1.Controls.Add(Tab1)
        Panel2.Controls.Add(Tab2)
    End Sub

    Private Sub TabRemoved(ByVal sender As Object, ByVal e As EventArgs) Handles Tab2.TabRemoved, Tab1.TabRemoved
        Dim Control As TabWindows = Parent
        Dim TabWin As TabWindows = CType(sender, TabWindows)
        Dim WinRemaining As TabWindows = IIf(sender.Equals(Tab1), Tab2, Tab1)

        ' When the pane that raised the event is empty: if the surviving pane holds its own
        ' visible nested split, that splitter is moved up to replace this one in the parent;
        ' otherwise this splitter is hidden and the surviving pane's pages are moved back to the
        ' parent.
        If TabWin.TabPages.Count <= 0 Then
            If WinRemaining.Splitter.Visible Then
                WinRemaining.Controls.Remove(WinRemaining.Splitter)
                Control.Controls.Add(WinRemaining.Splitter)
                Control.Controls.Remove(Me)
                Control.Splitter = WinRemaining.Splitter
                WinRemaining.Splitter = Nothing
                Control.Refresh()
                ' Disposal is deferred with BeginInvoke because this runs inside an event raised
                ' by one of the panes that Dispose would destroy.
                Control.BeginInvoke(New MethodInvoker(AddressOf Dispose))
            Else
                Hide()
                While WinRemaining.TabPages.Count > 0
                    Dim Page As TabWindows.Tab = WinRemaining.TabPages(0)
                    WinRemaining.TabPages.RemoveAt(0)
                    Control.TabPages.Add(Page)
                End While
            End If
        End If
    End Sub

    Public Sub Integrate(ByVal TabControl As TabWindows, ByVal TabPage As TabWindows.Tab, ByVal Orientation As Orientation)
        ConfigureControl(Orientation)
        While TabControl.TabPages.Count > 0
            Dim Page As TabWindows.Tab = TabControl.TabPages(0)
            TabControl.TabPages.RemoveAt(0, False, False)
            Tab1.TabPages.Add(Page)
        End While
        Tab2.TabPages.Add(TabPage)
        Show()
    End Sub

    ''' <summary>
    ''' Mirror of the other overload: the existing pages go to Tab2 and the new page goes to Tab1,
    ''' so the argument order decides which side the new page lands on.
    ''' </summary>
    Public Sub Integrate(ByVal TabPage As TabWindows.Tab, ByVal TabControl As TabWindows, ByVal Orientation As Orientation)
        ConfigureControl(Orientation)
        While TabControl.TabPages.Count > 0
            Dim Page As TabWindows.Tab = TabControl.TabPages(0)
            TabControl.TabPages.RemoveAt(0, False, False)
            Tab2.TabPages.Add(Page)
        End While
        Tab1.TabPages.Add(TabPage)
        Show()
    End Sub

#End Region

End Class
End Namespace
