' Floating window that carries a dragged tab under the mouse and decides where it lands when the
' button is released. AttachEvents hooks the source TabWindows' MouseMove and MouseUp events.
' MoveWithMouse then moves this form and asks any FrmWindowsTabDrag under the cursor to show its
' drop preview. DetachMovement unhooks both handlers and either gives this form's first tab to
' that drag form or keeps this form as a standalone window. It then hides every drag form and the
' shared preview.
Imports Pribeza.NativeMethods
Imports System.Windows.Forms
Imports Pribeza.WinForms.TabWindows

Namespace WinForms
    Friend Class FrmWindowsTabs

        ''' <summary>
        ''' Offset subtracted from the mouse position when placing the form.
        ''' </summary>
        Private Addition As Size
        ''' <summary>
        ''' Added to the source control's mouse coordinates to get the screen point used for
        ''' placement and for hit-testing.
        ''' </summary>
        Private ReferencePoint As System.Drawing.Point

        Sub New()
            InitializeComponent()
            Text = Application.ProductName
        End Sub

        ''' <summary>
        ''' Attach si partie de l'onglet reste accrocher à la souris
        ''' </summary>
        ''' <param name="TabControl"></param>
        ''' <param name="Addition"></param>
        Friend Sub AttachEvents(TabControl As TabWindows, Addition As Size, ReferencePoint As System.Drawing.Point)
            Me.Addition = Addition
            Me.Size = TabControl.Size
            Me.ReferencePoint = ReferencePoint
            AddHandler TabControl.MouseMove, AddressOf MoveWithMouse
            AddHandler TabControl.MouseUp, AddressOf DetachMovement
        End Sub

        ''' <summary>
        ''' Permet de déplacer la souris
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        Friend Sub MoveWithMouse(sender As Object, e As MouseEventArgs)
            ' Example: a mouse position of (50,20) with Addition (10,5) and ReferencePoint
            ' (300,200) gives a form location of (340,215).
            Me.Location = (e.Location - Addition) + CType(ReferencePoint, Size)
            ' The hit-test uses the cursor point without Addition, so it checks the window under
            ' the pointer.
            Dim ptr As IntPtr = NativeMethods.NativeMethods.WindowFromPoint(NativeMethods.NativeMethods.ToNativePoint(e.Location + CType(ReferencePoint, Size)))
            If ptr <> IntPtr.Zero Then
                Dim Ctrl As Control = Control.FromHandle(ptr)
                If Ctrl IsNot Nothing AndAlso TypeOf Ctrl Is FrmWindowsTabDrag Then
                    CType(Ctrl, FrmWindowsTabDrag).DrawMoveRectangle(e.Location + CType(ReferencePoint, Size))
                Else
                    ' Any other window under the cursor hides the shared preview; a zero handle
                    ' leaves the preview unchanged.
                    FrmWindowsTabDrag.HideRectangle()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Lorsqu'il y a un click bouton on lache on met à jour le positionnement des formes
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        Friend Sub DetachMovement(sender As Object, e As MouseEventArgs)

            Dim MyTabControl As TabWindows = CType(sender, TabWindows)
            RemoveHandler MyTabControl.MouseMove, AddressOf MoveWithMouse
            RemoveHandler MyTabControl.MouseUp, AddressOf DetachMovement

            ' With no tab left to place, the form is disposed, and the handlers are already
            ' detached.
            If TabControl.TabPages.Count = 0 Then Dispose() : Exit Sub

            Dim MyTab As TabWindows.Tab = TabControl.TabPages(0)

            ' The drop point comes from the sender through PointToScreen, not from ReferencePoint.
            Dim ptrDrag As IntPtr = NativeMethods.NativeMethods.WindowFromPoint(NativeMethods.NativeMethods.ToNativePoint(MyTabControl.PointToScreen(e.Location)))
            If ptrDrag <> IntPtr.Zero Then
                Dim Ctrl As Control = Control.FromHandle(ptrDrag)
                If Ctrl IsNot Nothing AndAlso TypeOf Ctrl Is FrmWindowsTabDrag Then
                    CType(Ctrl, FrmWindowsTabDrag).Integrate(MyTab, MyTabControl.PointToScreen(e.Location))
                Else
                    ' Dropped anywhere else, the form stays where it is and becomes an ordinary
                    ' resizable window listed in the taskbar.
                    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
                    Me.ShowInTaskbar = True
                End If
            End If

            ' A source that was itself a floating tab window and is now empty is disposed.
            If TypeOf MyTabControl.Parent Is FrmWindowsTabs AndAlso MyTabControl.TabPages.Count = 0 Then
                MyTabControl.Parent.Dispose()
            End If

            For Each Drag As TabWindows In TabWindows.TabControlCollection
                Drag.DragForm.Hide()
            Next

            FrmWindowsTabDrag.HideRectangle()
            ' Selects the moved tab in whichever control now holds it.
            MyTab.Parent.SelectedIndex = MyTab.TabIndex

        End Sub

        Private Sub TabControl_TabRemoved(sender As Object, e As EventArgs) Handles TabControl.TabRemoved
            ' Acts only on the removal that empties this form's control while its splitter is
            ' hidden.
            If TabControl.TabPages.Count = 0 AndAlso TabControl.Splitter.Visible = False Then
                ' A non-negative _PushedIndex hides the form instead of disposing it.
                If TabControl._PushedIndex >= 0 Then
                    Hide()
                Else
                    Dispose()
                End If
            End If
        End Sub

        Protected Overrides Sub OnFormClosing(e As System.Windows.Forms.FormClosingEventArgs)
            ' Tabs are removed one at a time from the front; the first RemoveAt that returns False
            ' cancels the close and leaves the remaining tabs in place.
            Do While TabControl.TabPages.Count > 0
                If Not TabControl.TabPages.RemoveAt(0, True) Then
                    e.Cancel = True : Exit Sub
                End If
            Loop
            MyBase.OnFormClosing(e)
        End Sub


    End Class
End Namespace
