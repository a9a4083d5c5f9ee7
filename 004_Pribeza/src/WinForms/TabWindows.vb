' Embeds ordinary forms as tabs of one control: each form becomes a non-top-level child of a Panel
' owned by a Tab, and the control paints a header strip of rounded tabs above the panel of the
' selected tab. TabCollection is the single entry point for adding, removing and indexing tabs;
' while the Splitter is hidden it keeps its own list, and while it is visible it forwards every
' operation to the TabWindows controls inside the splitter's two panels, treating them as one
' list. OnLayout must run before painting or hit testing, because it is what assigns each Tab its
' Rectangle and sets HeaderSize. The mouse handlers use HitTest for hover, selection, closing and
' scrolling, and for dragging a tab out into a new FrmWindowsTabs. Two shared collections link
' instances: TabControlCollection lists the live controls so a drag can show a drop target on
' each, and TabFormsDictionary ensures a form sits in at most one tab.
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Drawing
Imports System.Drawing.Drawing2D

Namespace WinForms


    ''' <summary>
    ''' Permite albergar múltiples mdis
    ''' </summary>
    Public Class TabWindows
        Inherits Control

        ''' <summary>
        ''' Each TabWindows adds itself here in its constructor and removes itself in Dispose.
        ''' OnMouseMove walks this list to call ShowDragForm on the other controls when a tab is
        ''' torn off.
        ''' </summary>
        Friend Shared TabControlCollection As New List(Of TabWindows)

        ''' <summary>
        ''' Maps each embedded form to the Tab wrapping it. The Tab constructor adds the entry and
        ''' throws if the form is already present, and Tab.Dispose removes it. Every access in this
        ''' file locks the dictionary object itself.
        ''' </summary>
        Friend Shared TabFormsDictionary As New Dictionary(Of Form, Tab)

        Public Event TabRemoved As TabRemovedEventHandler

        ''' <summary>
        ''' TabCollection.RemoveAt calls this after a removal when its NotifyEvent flag is set. The
        ''' Invalidate repaints the header so the removed tab disappears.
        ''' </summary>
        Protected Friend Sub OnTabRemoved(e As EventArgs)
            RaiseEvent TabRemoved(Me, e)
            Invalidate()
        End Sub

        Public Sub New()
            TabControlCollection.Add(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            SetStyle(ControlStyles.ResizeRedraw, True)
            DoubleBuffered = True

            CausesValidation = False
            ' The splitter is added as a child at once, so OnLayout's Controls.Count guard passes
            ' even when there are no tabs. Its Visible flag is what switches TabCollection between
            ' its own list and the two nested controls.
            Splitter = New TabWindowsSplitter()
            Me.Controls.Add(Splitter)
            BackColor = SystemColors.Control
            ' Runs OnLayout once so HeaderSize is computed from the font before the first paint or
            ' hit test.
            PerformLayout()
        End Sub

        ''' <summary>
        ''' The control disposes the drag form and the splitter it created. It also leaves the
        ''' shared list so later drags never call ShowDragForm on a disposed control. Tabs still in
        ''' TabPages are not disposed here.
        ''' </summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                If DragForm IsNot Nothing Then
                    DragForm.Dispose()
                    DragForm = Nothing
                End If

                If Splitter IsNot Nothing Then
                    Splitter.Dispose()
                    Splitter = Nothing
                End If

                If TabControlCollection.Contains(Me) Then
                    TabControlCollection.Remove(Me)
                End If
            End If

            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>
        ''' Shows the drop-target form only when this control is visible, not split, and on a
        ''' visible form. The target is 100x100 and centred on the control in screen coordinates.
        ''' For a 400x300 control, the client point is (400/2-50, 300/2-50) = (150,100). The host
        ''' form is then brought to the front.
        ''' </summary>
        Private Sub ShowDragForm()
            If Visible AndAlso Splitter IsNot Nothing AndAlso Not Splitter.Visible Then
                Dim Formulario As Form = FindForm()
                If Formulario IsNot Nothing AndAlso Formulario.Visible AndAlso Not DragForm.IsDisposed Then
                    DragForm.Location = PointToScreen(New Point(CInt(Width / 2 - 50), CInt(Height / 2 - 50)))
                    DragForm.Show()
                    DragForm.Size = New Size(100, 100)
                    Formulario.BringToFront()
                End If
            End If
        End Sub

        Private BorderColor As Color = System.Drawing.Color.Gray

        Private Const RoundedRadio As Byte = 6
        ''' <summary>
        ''' TabBorder is the horizontal distance from a tab's left edge to the start of its rounded
        ''' top in GetTabPath. FontPadding offsets the icon and text inside the tab.
        ''' </summary>
        Private Const TabBorder As Byte = 17
        Private Const FontPadding As Byte = 3

        ''' <summary>
        ''' Height of the tab strip, set in OnLayout to FontHeight + 6. The scroll buttons are
        ''' squares of this size, and the panels start one pixel below it.
        ''' </summary>
        Private HeaderSize As Integer

        ''' <summary>
        ''' Obtiene la pestaña a la que se asocia un formulario, o nothing si no existe
        ''' </summary>
        Public Shared Function GetTabFromForm(Form As Form) As Tab
            ' Looks up the tab under the lock and returns Nothing when the form is not hosted in
            ' any tab. A Nothing argument makes the dictionary lookup throw.
            SyncLock TabFormsDictionary
                If Not TabFormsDictionary.ContainsKey(Form) Then Return Nothing
                Return TabFormsDictionary(Form)
            End SyncLock
        End Function

        ''' <summary>
        ''' The collection is bound to this control for its whole life. It stores tabs directly only
        ''' while the Splitter is hidden.
        ''' </summary>
        Private ReadOnly Pestañas As New TabCollection(Me)

        ''' <summary>
        ''' Colección de pestañas contenidas en el control
        ''' </summary>
        <Browsable(False), [ReadOnly](True)> Public ReadOnly Property TabPages() As TabCollection
            Get
                Return Pestañas
            End Get
        End Property

        ''' <summary>
        ''' -1 means no tab is hovered. _SelectedIndex can be left pointing past the end after tabs
        ''' are removed, so the SelectedIndex getter checks it against Count.
        ''' </summary>
        Private _HotIndex As Integer = -1
        Private _SelectedIndex As Integer = 0


        Private _HotCloseButton As Boolean
        Private _ArrowButtonsVisible As Boolean
        ''' <summary>
        ''' Index of the tab shown at the left edge of the strip while the arrow buttons are
        ''' visible. ScrolledValue turns it into a pixel offset, and OnLayout clamps it.
        ''' </summary>
        Private _ScrolledTab As Integer = 0


        ''' <summary>
        ''' Obtiene o establece el índice de la pestaña seleccionada
        ''' </summary>
        Public Property SelectedIndex As Integer
            Get
                ' An empty or stale index reads as -1. For example, with 3 tabs and _SelectedIndex
                ' = 3, the getter returns -1.
                If Pestañas.Count = 0 OrElse _SelectedIndex >= Pestañas.Count Then Return -1
                Return _SelectedIndex
            End Get
            Set(Value As Integer)
                ' On an empty collection the setter does nothing. Otherwise values outside
                ' 0..Count-1 throw.
                If Pestañas.Count = 0 Then Return
                If Value < 0 OrElse Value > Pestañas.Count - 1 Then _
                    Throw New ArgumentOutOfRangeException("El parámetro Value debe ser un valor situado entre 0 y " & "el número de pestañas contenidas en el control.")

                ' Validation on the host form is switched off while panels are swapped, so hiding
                ' the panel that holds the focused control cannot trigger validation. The previous
                ' mode is restored at the end. The control must be sited on a form, because
                ' FindForm is dereferenced directly.
                Dim AutoValidateAnterior As AutoValidate = FindForm.AutoValidate
                FindForm.AutoValidate = AutoValidate.Disable

                ' The focused control of the outgoing tab's form is remembered before its panel is
                ' hidden. Panel_VisibleChanged gives it focus back when that tab is shown again.
                ' This step is skipped when the stored index is stale.
                If _SelectedIndex < Pestañas.Count Then
                    Pestañas(_SelectedIndex).LastFocusedControl = Pestañas(_SelectedIndex).Form.ActiveControl
                    Pestañas(_SelectedIndex).Panel.Visible = False
                End If

                ' The new panel is shown before the index is stored. Its VisibleChanged handler is
                ' what moves focus into the tab's form.
                Pestañas(Value).Panel.Visible = True
                _SelectedIndex = Value
                Invalidate()
                FindForm.AutoValidate = AutoValidateAnterior
            End Set
        End Property

        Private _TabMaxWidth As UInteger = 200
        ''' <summary>
        ''' Obtiene o establece el ancho máximo de una pestaña
        ''' </summary>
        <DefaultValue(200), Category("Apariencia"),
        Description("Indica el ancho máximo en pixels que puede ocupar una pestaña")> _
        Public Property TabMaxWidth As UInteger
            Get
                Return _TabMaxWidth
            End Get
            Set(value As UInteger)
                ' The maximum is kept at or above the minimum. With TabMinWidth = 100, setting 80
                ' stores 100.
                _TabMaxWidth = System.Math.Max(_TabMinWidth, value)
                PerformLayout()
            End Set
        End Property

        Private _TabMinWidth As UInteger = 100

        ''' <summary>
        ''' Obtiene o establece el ancho mínimo de una pestaña
        ''' </summary>
        <DefaultValue(100), Category("Apariencia"), _
        Description("Indica el anccho mínimo en píxels que debe ocupar una pestaña")> _
        Public Property TabMinWidth As UInteger
            Get
                Return _TabMinWidth
            End Get
            Set(value As UInteger)
                ' The minimum has a floor of 60, and raising it drags the maximum along. Setting
                ' 40 stores 60. Setting 250 while the maximum is 200 makes both 250.
                If value < 60 Then value = 60
                _TabMinWidth = value
                _TabMaxWidth = System.Math.Max(_TabMaxWidth, _TabMinWidth)
                PerformLayout()
            End Set
        End Property

        ''' <summary>
        ''' Gives each tab its layout rectangle from the text width plus 32 pixels (height plus 6),
        ''' clamped to TabMinWidth..TabMaxWidth and then to the control width, and places the tabs
        ''' end to end. Tab indices are also grouped by width in ascending order, so an overflow can
        ''' be removed by shrinking the widest group first. For example, text 120 pixels wide gives
        ''' 152, which fits within 100..200.
        ''' </summary>
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If Controls.Count = 0 Then Return
            Dim Posición As Integer = 0
            Dim ÍndicesOrdenados As New SortedList(Of Integer, List(Of Integer))

            HeaderSize = FontHeight + 6

            For i = 0 To Pestañas.Count - 1

                Dim r As New Rectangle(New Point(Posición, 0), TextRenderer.MeasureText(Pestañas(i).Text, Font))
                r.Width += 26
                r.Width += 6

                r.Height += 6

                ' A zero limit disables that clamp. Because the control-width clamp runs last, it
                ' wins: with Width = 90 and TabMinWidth = 100, a tab becomes 90 wide.
                If TabMaxWidth <> 0 AndAlso r.Width > TabMaxWidth Then
                    r.Width = TabMaxWidth
                End If

                If TabMinWidth <> 0 AndAlso r.Width < TabMinWidth Then
                    r.Width = TabMinWidth
                End If

                If r.Width > Width Then
                    r.Width = Width
                End If

                ' Tabs of equal width share one list, keyed by width. The shrinking loop below
                ' reduces a whole group in one step.
                If Not ÍndicesOrdenados.ContainsKey(r.Width) Then
                    ÍndicesOrdenados.Add(r.Width, New List(Of Integer))
                End If
                ÍndicesOrdenados(r.Width).Add(i)

                Pestañas(i).Rectangle = r
                Posición = r.Right

                ' Every panel fills the area under the header inside a one-pixel border. For a
                ' 400x300 control with HeaderSize = 21, each panel is at (1,22) with size 398x277.
                Pestañas(i).Panel.Location = New Point(1, HeaderSize + 1)
                Pestañas(i).Panel.Size = New Size(Width - 2, Height - HeaderSize - 2)
            Next

            ' When the tabs fit, the arrows are hidden and scrolling is reset.
            If Width >= Posición Then
                _ArrowButtonsVisible = False
                _ScrolledTab = 0
                Return
            Else
                ' The overflow is spread over the tab groups from widest to narrowest. Each group
                ' loses ceil(overflow / tab count), but never drops below the next narrower width,
                ' or below TabMinWidth for the narrowest group. The shrunk tabs then join the next
                ' group, so later passes shrink them together. Worked example: widths 200, 200,
                ' 150, TabMinWidth 100, overflow 150. The 200s would lose 75, but that is capped
                ' at 50 (down to 150), leaving 50 of overflow. The three 150s then lose ceil(50/3)
                ' = 17 each, so all three become 133.
                Dim Exceso As Integer = Posición - Width

                For i = ÍndicesOrdenados.Keys.Count - 1 To 0 Step -1
                    ' The loop stops once the overflow is used up or it reaches the group already
                    ' at TabMinWidth.
                    If Exceso <= 0 OrElse ÍndicesOrdenados.Keys(i) = TabMinWidth Then Exit For

                    Dim Valor As Integer = ÍndicesOrdenados.Keys(i)
                    Dim MínimoSegunteValor As Integer = If(i > 0, ÍndicesOrdenados.Keys(i - 1), TabMinWidth)

                    Dim Decremento As Integer = System.Math.Ceiling(Exceso / ÍndicesOrdenados(Valor).Count)

                    If Valor - Decremento < MínimoSegunteValor Then
                        Decremento = Valor - MínimoSegunteValor
                    End If

                    Exceso -= ÍndicesOrdenados(Valor).Count * Decremento

                    For Each índice In ÍndicesOrdenados(Valor)
                        Dim r As Rectangle = Pestañas(índice).Rectangle

                        r.Width -= Decremento

                        If i > 0 Then
                            ÍndicesOrdenados(MínimoSegunteValor).Add(índice)
                        End If

                        Pestañas(índice).Rectangle = r
                    Next
                Next

                ' Widths have changed, so the X positions are rebuilt end to end from zero.
                Posición = 0
                For i = 0 To Pestañas.Count - 1
                    Dim r As Rectangle = Pestañas(i).Rectangle
                    r.X = Posición
                    Posición += r.Width
                    Pestañas(i).Rectangle = r
                Next

                ' Arrows appear only if the tabs still overflow after shrinking, for example when
                ' minimum widths prevent enough shrinking. The scroll index is kept within the tab
                ' count.
                _ArrowButtonsVisible = Posición > Width
                If Not _ArrowButtonsVisible Then
                    _ScrolledTab = 0
                ElseIf _ScrolledTab > Pestañas.Count - 1 Then
                    _ScrolledTab = Pestañas.Count - 1
                End If

            End If
        End Sub

        Protected Overrides ReadOnly Property CreateParams As System.Windows.Forms.CreateParams
            Get
                Dim cp As CreateParams = MyBase.CreateParams
                cp.ExStyle = cp.ExStyle Or 32
                Return cp
            End Get
        End Property

#Region "Métodos para dibujar las pestañas"

        ''' <summary>
        ''' The right arrow occupies the last HeaderSize pixels of the strip, and the left arrow
        ''' sits just before it. With Width = 400 and HeaderSize = 21, they start at x = 379 and x =
        ''' 358.
        ''' </summary>
        Private ReadOnly Property RightScrollButtonBounds As Rectangle
            Get
                Return New Rectangle(Width - HeaderSize, 0, HeaderSize, HeaderSize)
            End Get
        End Property

        Private ReadOnly Property LeftScrollButtonBounds As Rectangle
            Get
                Return New Rectangle(Width - HeaderSize * 2, 0, HeaderSize, HeaderSize)
            End Get
        End Property

        ''' <summary>
        ''' Right limit for drawing tabs. With arrows visible it is Width - 2*(HeaderSize-1); for
        ''' 400 and 21 that gives 360. DrawTab skips tabs that start beyond it.
        ''' </summary>
        Private ReadOnly Property MaxRight As Integer
            Get
                If Not _ArrowButtonsVisible Then Return Width
                Return Width - (HeaderSize - 1) * 2
            End Get
        End Property


        ''' <summary>
        ''' Layout X of the first visible tab. Tab.Bounds subtracts it, so tabs scrolled past the
        ''' left edge get negative X. At least one tab must exist.
        ''' </summary>
        Private ReadOnly Property ScrolledValue As Integer
            Get
                Return pestañas(_ScrolledTab).Rectangle.Left
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Arrow button state read by OnPaint: 0 none, 1 left hovered, 2 right hovered, 3 left
        ''' pressed, 4 right pressed.
        ''' </summary>
        Private _HotButton As Integer = 0

        ''' <summary>
        ''' Friend so that TabCollection can read its Visible flag and reach the controls inside its
        ''' two panels.
        ''' </summary>
        Friend Splitter As New TabWindowsSplitter

        Private Property HotButton As Integer
            Get
                Return _HotButton
            End Get
            Set(ByVal value As Integer)
                ' This setter and the two below repaint only when the value actually changes, so
                ' ordinary mouse movement does not force a repaint each time.
                If value <> _HotButton Then
                    _HotButton = value
                    Invalidate()
                End If
            End Set
        End Property

        Private Property HotIndex As Integer
            Get
                Return _HotIndex
            End Get
            Set(value As Integer)
                If value <> _HotIndex Then
                    _HotIndex = value
                    Invalidate()
                End If
            End Set
        End Property

        Private Property HotCloseButton As Boolean
            Get
                Return _HotCloseButton
            End Get
            Set(value As Boolean)
                If _HotCloseButton <> value Then
                    _HotCloseButton = value
                    Invalidate()
                End If
            End Set
        End Property


        ''' <summary>
        ''' Points outside the header strip return None; the bounds are inclusive, so Y = HeaderSize
        ''' still counts. The arrows are tested before the tabs, so they win where the two overlap.
        ''' Otherwise the first tab whose scrolled Bounds contains the point is reported, and its
        ''' close area counts only when the tab is not Fixed.
        ''' </summary>
        Private Function HitTest(Point As Point) As HitTestResult
            Dim Resultado As New HitTestResult

            If Point.Y < 0 OrElse Point.Y > HeaderSize OrElse
                Point.X < 0 OrElse Point.X > Width Then
                Return Resultado
            End If

            If _ArrowButtonsVisible Then
                If RightScrollButtonBounds.Contains(Point) Then
                    Resultado.Item = HitTestResult.ItemType.RightArrow
                    Return Resultado
                ElseIf LeftScrollButtonBounds.Contains(Point) Then
                    Resultado.Item = HitTestResult.ItemType.LeftArrow
                    Return Resultado
                End If
            End If


            For i = 0 To pestañas.Count - 1
                If pestañas(i).Bounds.Contains(Point) Then
                    Resultado.Item = If(pestañas(i).Fixed OrElse Not pestañas(i).CloseButtonBounds.Contains(Point),
                        HitTestResult.ItemType.Tab, HitTestResult.ItemType.CloseTab)
                    Resultado.TabIndex = i
                    Exit For
                End If
            Next

            Return Resultado
        End Function


        ''' <summary>
        ''' Chooses the colour by priority: selected, then hovered, then inactive. An Empty gradient
        ''' colour gives a solid brush. Otherwise the brush is a vertical gradient (90 degrees) from
        ''' the gradient colour at the top to the base colour at the bottom. The caller owns the
        ''' brush and must dispose it.
        ''' </summary>
        Private Function GetTabBrush(Index As Integer, Bounds As Rectangle) As Brush
            Dim Pestaña As Tab = pestañas(Index)

            If SelectedIndex = Index Then

                If Pestaña.GradientActiveBackColor = Color.Empty Then
                    Return New SolidBrush(Pestaña.ActiveTabColor)
                Else
                    Return New LinearGradientBrush(Bounds, Pestaña.GradientActiveBackColor, Pestaña.ActiveTabColor, 90)
                End If

            ElseIf HotIndex = Index Then

                If Pestaña.GradientHotBackColor = Color.Empty Then
                    Return New SolidBrush(Pestaña.HotTabColor)
                Else
                    Return New LinearGradientBrush(Bounds, Pestaña.GradientHotBackColor, Pestaña.HotTabColor, 90)
                End If

            Else

                If Pestaña.GradientInactiveBackColor = Color.Empty Then
                    Return New SolidBrush(Pestaña.InactiveBackColor)
                Else
                    Return New LinearGradientBrush(Bounds, Pestaña.GradientInactiveBackColor, Pestaña.InactiveBackColor, 90)
                End If

            End If
        End Function

        ''' <summary>
        ''' Builds the tab outline in this order: a small arc starting TabBorder pixels in from the
        ''' left, the top edge, a 6x6 rounded top-right corner, the right side down to the bottom,
        ''' and the bottom edge. Closing back to the first point gives the slanted left side.
        ''' </summary>
        Private Function GetTabPath(Bounds As Rectangle) As GraphicsPath
            Dim Rect As New RectangleF(Bounds.Location, New SizeF(6, 6))
            Dim Ruta As New GraphicsPath

            Rect.X += TabBorder

            Ruta.AddArc(Rect, 225, 45)

            Ruta.AddLine(Rect.X + 3, Rect.Y, Bounds.Right - 3, Rect.Y)

            Rect.X = Bounds.Right - 6
            Ruta.AddArc(Rect, 270, 90)

            Ruta.AddLine(Bounds.Right, Bounds.Y + 3, Bounds.Right, Bounds.Bottom)

            ' When the left edge is negative, the bottom edge stops at x = 0. Intersect then finds
            ' where the slanted side crosses x = 0, so the outline never extends left of the
            ' control.
            If Bounds.Left < 0 Then
                Ruta.AddLine(Bounds.Right, Bounds.Bottom, 0, Bounds.Bottom)
                Dim p3 As Point = Intersect(New Point(Bounds.Left, Bounds.Bottom), New Point(Ruta.PathPoints(0).X, Ruta.PathPoints(0).Y))
                Ruta.AddLine(New Point(0, Bounds.Bottom), p3)
                Ruta.AddLine(p3, Ruta.PathPoints(0))
            Else
                Ruta.AddLine(Bounds.Right, Bounds.Bottom, Bounds.Left, Bounds.Bottom)
                Ruta.AddLine(New Point(Bounds.Left, Bounds.Bottom), Ruta.PathPoints(0))
            End If

            Return Ruta
        End Function


        ''' <summary>
        ''' Draws one tab: its shape, border, icon and text, plus a close button when the tab is
        ''' hovered. Out-of-range indices are ignored, as are tabs scrolled past the left edge or
        ''' starting beyond MaxRight.
        ''' </summary>
        Private Sub DrawTab(ByVal G As Graphics, BorderPen As Pen, ByVal Index As Integer)
            If Index >= Pestañas.Count OrElse Index < 0 Then Return

            Dim Bounds As Rectangle = pestañas(index).Bounds

            If Bounds.X < 0 OrElse Bounds.Left > MaxRight Then Return

            ' The Integer field is adjusted by a Double, so the result is rounded. For X = 30 and
            ' Width = 150 this gives 19 and 161. Right stays at 180, so the close button drawn
            ' here lines up with Tab.CloseButtonBounds used by HitTest.
            Bounds.X -= 11.333333333333334
            Bounds.Width += 11.333333333333334

            Dim RutaInterior As GraphicsPath = GetTabPath(Bounds)

            Dim FormatoTexto As New TextFormatFlags
            FormatoTexto = TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine

            Using Brocha As Brush = GetTabBrush(Index, Bounds)
                G.FillPath(Brocha, RutaInterior)
            End Using
            G.DrawPath(BorderPen, RutaInterior)
            RutaInterior.Dispose()

            If Index = SelectedIndex Then
                ' For the selected tab, its bottom border is overdrawn in the fill colour so the
                ' tab appears joined to the content area below.
                Using Pluma As New Pen(pestañas(index).ActiveTabColor)
                    G.DrawLine(Pluma, System.Math.Max(0, Bounds.X) + 1, Bounds.Bottom, Bounds.Right - 1, Bounds.Bottom)
                End Using
            End If

            ' A 16x16 icon is drawn vertically centred in the header; the form must have an Icon.
            Using Icono As Bitmap = Pestañas(index).Form.Icon.ToBitmap
                G.DrawImage(Icono, Bounds.X + TabBorder + FontPadding, CInt((HeaderSize - 16) / 2), 16, 16)
            End Using

            If Index = HotIndex Then

                ' Only the hovered tab shows a close button, and only when it is not Fixed. In
                ' that case the text area is shortened by 20 pixels so the ellipsis stops before
                ' the button.
                Dim CloseButtonBounds As New Rectangle(Bounds.Right - 22, (HeaderSize - 16) / 2, 16, 16)
                Dim TextBounds As Rectangle = pestañas(index).TextBounds
                If Not pestañas(index).Fixed Then
                    TextBounds.Width -= 20
                    G.DrawImage(If(HotCloseButton, My.Resources.DeleteRed, My.Resources.DeleteGray), CloseButtonBounds)
                End If
                TextRenderer.DrawText(G, pestañas(index).Text, Font,
                                      TextBounds, Color.Black, FormatoTexto)

            Else
                TextRenderer.DrawText(G, pestañas(index).Text, Font,
                                      pestañas(index).TextBounds, Color.Black, FormatoTexto)
            End If

        End Sub


        ''' <summary>
        ''' When a tab is pressed (armed by OnMouseDown) and the pointer leaves the header, the tab
        ''' is torn off. It is removed from this collection without disposing, which raises
        ''' TabRemoved. Drop targets appear on the other controls. The tab is then placed in a new
        ''' borderless FrmWindowsTabs. Removal has to come first, because Add rejects a tab that
        ''' still has a Parent.
        ''' </summary>
        Protected Overrides Sub OnMouseMove(e As System.Windows.Forms.MouseEventArgs)

            Dim TestResult As HitTestResult = HitTest(e.Location)

            If TestResult.Item = HitTestResult.ItemType.None AndAlso _PushedIndex >= 0 AndAlso _PushedIndex < Pestañas.Count Then

                ' The difference between the screen and client position of the same point is this
                ' control's screen origin. It is passed on to the new form along with the grip
                ' offset.
                Dim Offset As Point = PointToScreen(e.Location) - e.Location

                Dim Pestaña As Tab = Pestañas(_PushedIndex)
                Dim Formulario As New FrmWindowsTabs


                Pestañas.RemoveAt(_PushedIndex)

                ' The new form's own control gets no target. This control gets one only if it
                ' still holds at least two tabs after the removal.
                For Each Control In TabControlCollection
                    If Control.Equals(Formulario.TabControl) Then Continue For
                    If Control.Equals(Me) AndAlso TabPages.Count < 2 Then Continue For
                    Control.ShowDragForm()
                Next

                Formulario.TabControl.TabPages.Add(Pestaña)
                Formulario.FormBorderStyle = FormBorderStyle.None
                Formulario.ShowInTaskbar = False
                Formulario.AttachEvents(Me, _PushedSize, Offset)

                Formulario.Show()
                ' Resetting the pressed index means one press detaches at most one tab.
                _PushedIndex = -1
            Else
                ' Outside a drag, only the hover state is updated. TabIndex is -1 when no tab is
                ' under the pointer.
                HotIndex = TestResult.TabIndex
                HotCloseButton = TestResult.Item = HitTestResult.ItemType.CloseTab
                HotButton = If(TestResult.Item = HitTestResult.ItemType.LeftArrow, 1,
                                If(TestResult.Item = HitTestResult.ItemType.RightArrow, 2, 0))
            End If

            MyBase.OnMouseMove(e)

        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            HotIndex = -1
            HotButton = 0
            MyBase.OnMouseLeave(e)
        End Sub

        ''' <summary>
        ''' -1 means no tab is armed for dragging. _PushedSize holds where inside the tab the press
        ''' happened.
        ''' </summary>
        Friend _PushedIndex As Integer = -1
        Friend DragForm As New FrmWindowsTabDrag(Me)
        Private _PushedSize As Size

        ''' <summary>
        ''' Ignored while split, because the nested controls handle their own clicks. A left click
        ''' on a tab selects it and, for non-fixed tabs, arms a drag with the grip offset. A left
        ''' click on the close area removes the tab and disposes it. The arrows switch to their
        ''' pressed look. A middle click on any part of a tab removes and disposes it; this code
        ''' does not check Fixed for that.
        ''' </summary>
        Protected Overrides Sub OnMouseDown(e As System.Windows.Forms.MouseEventArgs)
            If Not Splitter.Visible Then

                Dim TestResult As HitTestResult = HitTest(e.Location)

                If e.Button = Windows.Forms.MouseButtons.Left Then

                    Select Case TestResult.Item

                        Case HitTestResult.ItemType.Tab
                            SelectedIndex = TestResult.TabIndex
                            If Not pestañas(TestResult.TabIndex).Fixed Then
                                _PushedIndex = TestResult.TabIndex
                                _PushedSize = New Size(e.Location.X - pestañas(_PushedIndex).Bounds.X,
                                                        e.Location.Y - pestañas(_PushedIndex).Bounds.Y)
                            End If
                        Case HitTestResult.ItemType.CloseTab
                            Pestañas.RemoveAt(TestResult.TabIndex, True)
                        Case HitTestResult.ItemType.RightArrow
                            HotButton = 4
                        Case HitTestResult.ItemType.LeftArrow
                            HotButton = 3
                    End Select

                ElseIf e.Button = Windows.Forms.MouseButtons.Middle Then
                    If TestResult.Item = HitTestResult.ItemType.CloseTab OrElse
                      TestResult.Item = HitTestResult.ItemType.Tab Then
                        Pestañas.RemoveAt(TestResult.TabIndex, True)
                    End If
                End If

            End If

            MyBase.OnMouseDown(e)
        End Sub

        ''' <summary>
        ''' Releasing always disarms the drag. The right arrow advances one tab only while the last
        ''' tab still ends beyond MaxRight. The left arrow steps back until it reaches 0. The arrow
        ''' then returns to its hovered look.
        ''' </summary>
        Protected Overrides Sub OnMouseUp(e As System.Windows.Forms.MouseEventArgs)
            Dim TestResult As HitTestResult = HitTest(e.Location)
            _PushedIndex = -1
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Select Case TestResult.Item
                    Case HitTestResult.ItemType.RightArrow
                        If _ScrolledTab < pestañas.Count - 1 Then
                            If pestañas(pestañas.Count - 1).Bounds.Right > MaxRight Then
                                _ScrolledTab += 1
                            End If
                        End If
                        HotButton = 2
                        Invalidate()
                    Case HitTestResult.ItemType.LeftArrow
                        If _ScrolledTab > 0 Then
                            _ScrolledTab -= 1
                        End If
                        HotButton = 1
                        Invalidate()
                    Case Else
                        HotButton = 0
                End Select
            End If

            MyBase.OnMouseUp(e)
        End Sub

        <DebuggerStepThrough()> _
        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

            ' The body below the header is filled with BackColor before any early return, so an
            ' empty control still paints its background.
            Dim rect As Rectangle = ClientRectangle

            rect.Y = HeaderSize
            ' Height and width are reduced so the outline drawn by DrawRectangle fits inside the
            ' client area. For 400x300 with HeaderSize = 21, the body rectangle is (0,21,399,278).
            rect.Height -= HeaderSize + 1
            rect.Width -= 1

            Using Brocha As New SolidBrush(BackColor)
                e.Graphics.FillRectangle(Brocha, rect)
            End Using


            If pestañas.Count = 0 Then Return

            e.Graphics.InterpolationMode = InterpolationMode.HighQualityBicubic
            e.Graphics.CompositingQuality = CompositingQuality.HighQuality
            Using BorderPen As New Pen(BorderColor)
                e.Graphics.DrawRectangle(BorderPen, rect)


                ' Unselected tabs are drawn from last to first, and the selected tab is drawn
                ' last. This way the selected tab's shape overlaps its neighbours.
                For i As Integer = pestañas.Count - 1 To 0 Step -1
                    If SelectedIndex = i Then Continue For
                    DrawTab(e.Graphics, BorderPen, i)
                Next
                DrawTab(e.Graphics, BorderPen, SelectedIndex)

            End Using

            ' The arrows are painted last, over any tab that reaches under them.
            If _ArrowButtonsVisible Then
                ControlPaint.DrawScrollButton(e.Graphics, RightScrollButtonBounds, ScrollButton.Right,
                                              If(HotButton = 2, ButtonState.Normal,
                                                If(HotButton = 4, ButtonState.Pushed, ButtonState.Flat)))
                ControlPaint.DrawScrollButton(e.Graphics, LeftScrollButtonBounds, ScrollButton.Left,
                                              If(HotButton = 1, ButtonState.Normal,
                                                If(HotButton = 3, ButtonState.Pushed, ButtonState.Flat)))
            End If

        End Sub

        ''' <summary>
        ''' Returns the point where the line through the two points crosses x = 0, by linear
        ''' interpolation, with the result rounded to Integer. For (-6,21) and (12,0): t = 6/18, and
        ''' y = 21 - 7 = 14, giving (0,14).
        ''' </summary>
        Private Shared Function Intersect(ByVal line1V1 As Point, ByVal line1V2 As Point) As Point
            Return New Point(0,
                             (0 - line1V1.X)/(line1V2.X - line1V1.X)*
                             (line1V2.Y - line1V1.Y) + line1V1.Y)
        End Function

        ''' <summary>
        ''' Outcome of HitTest. TabIndex stays -1 unless the item is Tab or CloseTab.
        ''' </summary>
        Public Class HitTestResult

            Public Sub New()
                TabIndex = -1
                Item = ItemType.None
            End Sub

            Public Property TabIndex As Integer
            Public Property Item As ItemType

            Public Enum ItemType As Byte
                None
                Tab
                CloseTab
                LeftArrow
                RightArrow
            End Enum

        End Class

        ''' <summary>
        ''' Wraps one form. The constructor registers the form, makes it a borderless non-top-level
        ''' child of a hidden Panel and shows it. SelectedIndex later toggles the panel's
        ''' visibility. Rectangle holds the unscrolled layout assigned by OnLayout, while Bounds is
        ''' the scrolled, clipped area used for drawing and hit testing. Parent is set only through
        ''' SetParent by TabCollection.
        ''' </summary>
        Public Class Tab
            Implements IDisposable

            Private _Parent As TabWindows

            Friend WithEvents Panel As Panel
            Private _Bounds As Rectangle

            Private Formulario As Form
            ''' <summary>
            ''' Set by the FormClosed handler. RemoveAt checks it to learn whether a Close call went
            ''' through or was cancelled.
            ''' </summary>
            Private _FormIsClosed As Boolean = False

            ''' <summary>
            ''' Almacena el último control del formulario que ha tenido el foco, para poder
            ''' establecerlo al volver a seleccionar el formulario
            ''' </summary>
            Friend LastFocusedControl As Control


            ''' <summary>
            ''' Fixed tabs cannot be dragged out and never show a close button.
            ''' </summary>
            Private _Fixed As Boolean
            ''' <summary>
            ''' Obtiene o establece si la pestaña está fijada
            ''' </summary>
            Public Property Fixed As Boolean
                Get
                    Return _Fixed
                End Get
                Set(value As Boolean)
                    _Fixed = value
                End Set
            End Property

            ''' <summary>
            ''' Left as Color.Empty by default, which makes GetTabBrush use a solid brush for the
            ''' active tab.
            ''' </summary>
            Private _GradientActiveBackColor As Color

            Public Property GradientActiveBackColor As Color
                Get
                    Return _GradientActiveBackColor
                End Get
                Set(value As Color)
                    _GradientActiveBackColor = value
                End Set
            End Property

            Private _GradientInactiveBackColor As Color = Color.Empty

            Public Property GradientInactiveBackColor As Color
                Get
                    Return _GradientInactiveBackColor
                End Get
                Set(value As Color)
                    _GradientInactiveBackColor = value
                End Set
            End Property

            Private _GradientHotBackColor As Color = Color.Empty

            Public Property GradientHotBackColor As Color
                Get
                    Return _GradientHotBackColor
                End Get
                Set(value As Color)
                    _GradientHotBackColor = value
                End Set
            End Property

            ''' <summary>
            ''' These colours are read by GetTabBrush and DrawTab on each paint. Setters do not
            ''' invalidate, so a change shows on the next repaint.
            ''' </summary>
            Private _InactiveBackColor As Color = Color.FromArgb(230, 230, 230)

            Public Property InactiveBackColor As Color
                Get
                    Return _InactiveBackColor
                End Get
                Set(value As Color)
                    _InactiveBackColor = value
                End Set
            End Property

            Private _ActiveTabColor As Color = Color.White

            Public Property ActiveTabColor As Color
                Get
                    Return _ActiveTabColor
                End Get
                Set(value As Color)
                    _ActiveTabColor = value
                End Set
            End Property

            Private _HotTabColor As Color = Color.LightBlue

            Public Property HotTabColor As Color
                Get
                    Return _HotTabColor
                End Get
                Set(value As Color)
                    _HotTabColor = value
                End Set
            End Property


            Private Sub Panel_Resize(sender As Object, e As EventArgs) Handles Panel.Resize
                ' Keeps the form filling its panel whenever OnLayout resizes the panel.
                Form.SetBounds(0, 0, Panel.Width, Panel.Height)
            End Sub

            Private Sub RefreshLayout(sender As Object, e As EventArgs)
                ' Attached to the form's TextChanged so that tab widths are measured again when
                ' the title changes.
                If Parent IsNot Nothing Then Parent.PerformLayout()
            End Sub

            Private Sub Panel_VisibleChanged(sender As Object, e As EventArgs) Handles Panel.VisibleChanged
                ' When the panel is shown, focus returns to the remembered control. If none is
                ' remembered, it goes to the first tab-stop control in the panel.
                If Form Is Nothing OrElse Panel Is Nothing Then Return
                If Panel.Visible Then
                    If Not LastFocusedControl Is Nothing Then
                        LastFocusedControl.Select()
                    Else
                        Panel.SelectNextControl(Panel, True, True, True, False)
                    End If
                End If
            End Sub

            Private Sub FormClosed(sender As Object, e As FormClosedEventArgs)
                ' The flag is set before removing. That way the nested Remove(Me, True) sees the
                ' form as closed, removes and disposes the tab, and does not try to close the form
                ' again.
                _FormIsClosed = True
                If Parent IsNot Nothing Then
                    Parent.TabPages.Remove(Me, True)
                End If
            End Sub

            Public Sub New(Form As Form)
                ' Throws before changing anything if the form already belongs to a tab.
                SyncLock TabFormsDictionary
                    If TabFormsDictionary.ContainsKey(Form) Then _
                        Throw New ArgumentException("El formulario ya está contenido en otra pestaña.")

                    TabFormsDictionary.Add(Form, Me)
                End SyncLock


                Panel = New Panel With {
                    .Visible = False
                }

                Formulario = Form
                Formulario.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
                ' A Form can only be added to another control's Controls when it is not top-level.
                ' The form is shown at once but stays hidden inside the invisible panel.
                Formulario.TopLevel = False
                Formulario.AutoScroll = True
                Panel.Controls.Add(Formulario)
                Formulario.Show()

                AddHandler Form.TextChanged, AddressOf RefreshLayout
                AddHandler Form.FormClosed, AddressOf FormClosed
            End Sub

            ''' <summary>
            ''' Indica el área del control relativa al punto superior izquierdo de TabControl
            ''' </summary>
            Friend Property Rectangle As Rectangle
                Get
                    Return _Bounds
                End Get
                Set(value As Rectangle)
                    _Bounds = value
                End Set
            End Property

            Friend ReadOnly Property FormIsClosed As Boolean
                Get
                    Return _FormIsClosed
                End Get
            End Property

            Friend ReadOnly Property TextBounds As Rectangle
                Get
                    Dim Rect As Rectangle = Bounds
                    ' Starts after the padding, the 16-pixel icon and a 6-pixel gap. Bounds
                    ' (0,0,150,21) gives (25,3,125,18).
                    Return New Rectangle(Rect.X + FontPadding + 16 + 6, FontPadding, Rect.Width - FontPadding - 22, Rect.Height - FontPadding)
                End Get
            End Property

            Friend ReadOnly Property CloseButtonBounds As Rectangle
                Get
                    ' A 16x16 square ending 6 pixels before the right edge and centred in the
                    ' header. DrawTab computes the same rectangle for drawing.
                    Return New Rectangle(Bounds.Right - 22, (Parent.HeaderSize - 16) / 2, 16, 16)
                End Get
            End Property

            Public ReadOnly Property TabIndex As Integer
                Get
                    If _Parent Is Nothing Then Return -1
                    ' Position in the parent's TabPages. While the parent is split, this is the
                    ' combined index across both panels.
                    Return _Parent.TabPages.IndexOf(Me)
                End Get
            End Property

            ''' <summary>
            ''' Obtiene el contenedor de la pestaña
            ''' </summary>
            Public ReadOnly Property Parent As TabWindows
                Get
                    Return _Parent
                End Get
            End Property

            ''' <summary>
            ''' Indica el área en el control actual en la que se dibuja la pestaña
            ''' </summary>
            Public ReadOnly Property Bounds As Rectangle
                Get
                    ' The layout rectangle is shifted left by the scroll offset and clipped so
                    ' Right stays below the parent's Width. With Width = 400 and a tab at X = 300,
                    ' width 150, the width becomes 150 - 51 = 99.
                    Dim Resultado As Rectangle = New Rectangle(_Bounds.X - Parent.ScrolledValue, _Bounds.Y, _Bounds.Width,
                                                               _Bounds.Height)
                    If Resultado.Right >= Parent.Width Then Resultado.Width -= Resultado.Right - Parent.Width + 1
                    Return Resultado
                End Get
            End Property

            ''' <summary>
            ''' Obtiene o establece el texto del formulario asociado a la pestaña
            ''' </summary>
            Public Property Text As String
                Get
                    ' Reads as empty once the form is gone, so layout can still measure the tab.
                    If Formulario Is Nothing OrElse Formulario.IsDisposed Then Return String.Empty
                    Return Formulario.Text
                End Get
                Set(value As String)
                    Formulario.Text = value
                End Set
            End Property

            ''' <summary>
            ''' Obtiene el formulario asociado a la pestaña
            ''' </summary>
            Public ReadOnly Property Form As Form
                Get
                    Return Formulario
                End Get
            End Property

            ''' <summary>
            ''' Disposing frees the form and the panel and removes the dictionary entry. The panel
            ''' is taken out of Parent's controls, so Parent must still be set; RemoveAt calls
            ''' Dispose before SetParent(Nothing) for that reason.
            ''' </summary>
            Protected Overridable Sub Dispose(disposing As Boolean)
                If Not Me.disposedValue Then
                    If disposing Then
                        SyncLock TabFormsDictionary
                            If TabFormsDictionary.ContainsKey(Formulario) Then
                                TabFormsDictionary.Remove(Formulario)
                            End If
                        End SyncLock

                        If Formulario IsNot Nothing Then
                            Formulario.Dispose()
                            Formulario = Nothing
                        End If

                        If Panel IsNot Nothing Then
                            Parent.Controls.Remove(Panel)
                            Panel.Dispose()
                            Panel = Nothing
                        End If
                    End If
                End If
                Me.disposedValue = True
            End Sub

            ' Visual Basic agregó este código para implementar correctamente el modelo descartable.
            Public Sub Dispose() Implements IDisposable.Dispose
                ' NO CAMBIE ESTE CÓDIGO. COLOQUE CÓDIGO DE LIMPIEZA EN Dispose(ByVal disposing As Boolean).
                Dispose(True)
                GC.SuppressFinalize(Me)
            End Sub

            Friend Sub SetParent(Parent As TabWindows)
                ' Only the field is stored. Callers add or remove the Panel from the parent's
                ' controls themselves.
                _Parent = Parent

            End Sub

            Dim disposedValue As Boolean ' Detectar llamadas redundantes

            ''' <summary>
            ''' Brings the hosting form to the front, focuses it, then selects this tab by its
            ''' index.
            ''' </summary>
            Public Sub [Select]()
                If _Parent IsNot Nothing Then
                    Dim ParentForm = _Parent.FindForm
                    ParentForm.BringToFront()
                    ParentForm.Select()
                    _Parent.SelectedIndex = TabIndex
                End If
            End Sub
        End Class


        Public Delegate Sub TabRemovedEventHandler(sender As Object, e As EventArgs)


        ''' <summary>
        ''' Holds the tabs of one TabWindows. While the Splitter is hidden, tabs live in
        ''' BaseCollection. While it is visible, this collection is a view over the TabPages of the
        ''' TabWindows placed first in Splitter.Panel1 and Panel2, concatenated. With 3 tabs in
        ''' Panel1 and 2 in Panel2, index 4 maps to index 1 in Panel2.
        ''' </summary>
        Public Class TabCollection
            Implements ICollection(Of Tab)
#Region "Variables privadas"
            Private ReadOnly BaseCollection As New ObjectModel.Collection(Of Tab)
            Private ReadOnly Parent As TabWindows

            Private ReadOnly Property SubPanel1 As TabCollection
                Get
                    ' DirectCast requires the first control of each panel to be a TabWindows;
                    ' anything else throws.
                    Return DirectCast(Parent.Splitter.Panel1.Controls(0), TabWindows).TabPages
                End Get
            End Property

            Private ReadOnly Property SubPanel2 As TabCollection
                Get
                    Return DirectCast(Parent.Splitter.Panel2.Controls(0), TabWindows).TabPages
                End Get
            End Property

            ''' <summary>
            ''' Chooses which half receives an Add while split. It walks up from the focused control
            ''' until it finds one of the splitter's panels. Focus on the splitter itself, outside
            ''' it, or nowhere falls back to Panel1.
            ''' </summary>
            Private ReadOnly Property ActiveCollection As TabCollection
                Get
                    If Not Parent.Splitter.Visible Then Return Me

                    Dim Control As Control = NativeMethods.NativeMethods.GetFocusedControl()

                    While Control IsNot Nothing

                        If Control Is Parent.Splitter.Panel1 Then
                            Return SubPanel1
                        ElseIf Control Is Parent.Splitter.Panel2 Then
                            Return SubPanel2
                        ElseIf Control Is Parent.Splitter Then
                            Return SubPanel1
                        Else
                            Control = Control.Parent
                        End If

                    End While

                    Return SubPanel1
                End Get
            End Property
#End Region

            ''' <summary>
            ''' Devuelve el índice de la pestaña indicada
            ''' </summary>
            Public Function IndexOf(Tab As Tab) As Integer
                If Not Parent.Splitter.Visible Then
                    ' Absent tabs throw ArgumentException instead of returning -1.
                    If Not BaseCollection.Contains(Tab) Then Throw New ArgumentException("El elemento indicado no se encuentra en la colección", "item")
                    Return BaseCollection.IndexOf(Tab)
                Else
                    If SubPanel1.Contains(Tab) Then
                        Return SubPanel1.IndexOf(Tab)
                    ElseIf SubPanel2.Contains(Tab) Then
                        Return SubPanel1.Count + SubPanel2.IndexOf(Tab)
                    Else
                        Throw New ArgumentException("El elemento indicado no se encuentra en la colección", "item")
                    End If
                End If
            End Function

            ''' <summary>
            ''' Inserta una pestaña en la posición dada
            ''' </summary>
            ''' <param name="Index">Posición de inserción</param>
            ''' <param name="Item">Pestaña a insertar</param>
            Public Sub Insert(Index As Integer, Item As Tab)
                ' Index = Count is accepted and appends.
                If Index > Count Then _
                    Throw New ArgumentException("El parámetro index debe ser " &
                                                        "un valor entre 0 y el tamaño actual de la colección")
                ' A tab still attached to a control must be removed from it first.
                If Item.Parent IsNot Nothing Then _
                    Throw New ArgumentException("La pestaña indicada ya está asociada a otro control.")

                If Not Parent.Splitter.Visible Then
                    BaseCollection.Insert(Index, Item)
                    ' The stored index is shifted so it still points at the previously selected
                    ' tab. The SelectedIndex setter below needs this to hide the right panel. For
                    ' tabs A,B,C with B selected, inserting X at 0 moves the index to 2 (B), then
                    ' X is shown.
                    If Index <= Parent._SelectedIndex Then Parent._SelectedIndex += 1
                    Item.SetParent(Parent)

                    Parent.Controls.Add(Item.Panel)
                    Parent.PerformLayout()
                    Parent.SelectedIndex = Index
                Else
                    ' While split, an index below Panel1's count goes to Panel1. Otherwise it goes
                    ' to Panel2 at the remaining offset, so Index = n1 becomes Panel2's first
                    ' position.
                    If Index < SubPanel1.Count Then
                        SubPanel1.Insert(Index, Item)
                    Else
                        SubPanel2.Insert(Index - SubPanel1.Count, Item)
                    End If
                End If
            End Sub

            Public Sub Insert(Index As Integer, Form As Form)
                Dim pestaña As New Tab(Form)
                Insert(Index, pestaña)
            End Sub

            ''' <summary>
            ''' Añade una pestaña al final de la colección
            ''' </summary>
            Public Sub Add(item As Tab) Implements ICollection(Of Tab).Add
                If item.Parent IsNot Nothing Then _
                                           Throw New ArgumentException("La pestaña indicada ya está asociada a otro control.")
                If Not Parent.Splitter.Visible Then
                    ' Parent and panel are attached before the tab is listed and laid out. The new
                    ' tab is then selected.
                    item.SetParent(Parent)
                    Parent.Controls.Add(item.Panel)
                    BaseCollection.Add(item)
                    Parent.PerformLayout()
                    Parent.Refresh()
                    Parent.SelectedIndex = BaseCollection.Count - 1
                Else
                    ' While split, the tab goes to whichever half currently holds focus.
                    ActiveCollection.Add(item)
                End If
            End Sub

            Public Function Add(Form As Form) As Tab
                Dim pestaña As New Tab(Form)
                Add(pestaña)
                Return pestaña
            End Function

            ''' <summary>
            ''' Elimina todas las pestañas de la colección
            ''' </summary>
            Public Sub Clear() Implements ICollection(Of Tab).Clear
                ' Tabs are detached without disposing their forms and without raising TabRemoved.
                ' While split, both halves are emptied and the splitter is hidden, so later calls
                ' use this control's own list again.
                If Not Parent.Splitter.Visible Then

                    For Each Pestaña As Tab In BaseCollection
                        Parent.Controls.Remove(Pestaña.Panel)
                        Pestaña.SetParent(Nothing)
                    Next

                    BaseCollection.Clear()
                Else
                    SubPanel2.Clear()
                    SubPanel1.Clear()
                    Parent.Splitter.Hide()
                End If
            End Sub

            Public Function Contains(item As Tab) As Boolean Implements ICollection(Of Tab).Contains
                If Not Parent.Splitter.Visible Then
                    Return BaseCollection.Contains(item)
                Else
                    Return SubPanel1.Contains(item) OrElse SubPanel2.Contains(item)
                End If
            End Function

            ''' <summary>
            ''' Copia las pestañas a un array
            ''' </summary>
            ''' <param name="array">Array al que se copian los elementos</param>
            ''' <param name="arrayIndex">Posición del array en la que se copia el
            ''' primer elemento de la colección</param>
            Public Sub CopyTo(array() As Tab, arrayIndex As Integer) Implements ICollection(Of Tab).CopyTo
                If Not Parent.Splitter.Visible Then
                    BaseCollection.CopyTo(array, arrayIndex)
                Else
                    SubPanel1.CopyTo(array, arrayIndex)
                    SubPanel2.CopyTo(array, arrayIndex + SubPanel1.Count)
                End If
            End Sub

            Public ReadOnly Property Count As Integer Implements ICollection(Of Tab).Count
                Get
                    ' The Splitter Nothing check lets Count work after the control has been
                    ' disposed.
                    If Parent.Splitter Is Nothing OrElse Not Parent.Splitter.Visible Then
                        Return BaseCollection.Count
                    Else
                        Return SubPanel1.Count + SubPanel2.Count
                    End If
                End Get
            End Property

            Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of Tab).IsReadOnly
                Get
                    Throw New NotImplementedException("Método no implementado")
                End Get
            End Property

            ''' <summary>
            ''' Elimina una pestaña, pero no destruye el formulario que se encuentra
            ''' asociado a la misma
            ''' </summary>
            ''' <param name="item">Elemento que se quiere eliminar</param>
            ''' <returns>Un booleano indicativo de si se llegó a destruir recursos</returns>
            Public Function Remove(item As Tab) As Boolean Implements ICollection(Of Tab).Remove
                Return Remove(item, False)
            End Function

            ''' <summary>
            ''' Elimina una pestaña y opcionalmente destruye el
            ''' formulario que se encuentra asociado al mismo
            ''' </summary>
            ''' <param name="item">Elemento que se quiere eliminar</param>
            ''' <param name="Dispose">Booleano indicativo de si
            ''' hay que destruir el formulario asociado al elemento</param>
            ''' <returns>Un booleano indicativo de si se llegó a destruir recursos</returns>
            Public Function Remove(item As Tab, Dispose As Boolean) As Boolean
                If Not Contains(item) Then Throw New ArgumentException("El elemento indicado no se encuentra en la colección", "item")
                ' Membership is checked first, then removal goes through the combined index.
                Return RemoveAt(IndexOf(item), Dispose, True)
            End Function

            ''' <summary>
            ''' Elimina una pestaña, pero no destruye el formulario que se encuentra
            ''' asociado al mismo
            ''' </summary>
            ''' <param name="Index">Índice del elemento que se quiere eliminar</param>
            ''' <returns>Un booleano indicativo de si se llegó a destruir recursos</returns>
            Public Function RemoveAt(Index As Integer) As Boolean
                Return RemoveAt(Index, False, True)
            End Function

            ''' <summary>
            ''' Elimina una pestaña y opcionalmente destruye el
            ''' formulario que se encuentra asociado al mismo
            ''' </summary>
            ''' <param name="Index">Índice del elemento que se quiere eliminar</param>
            ''' <param name="Dispose">Booleano indicativo de si
            ''' hay que destruir el formulario asociado al elemento</param>
            ''' <returns>Un booleano indicativo de si se llegó a destruir recursos</returns>
            Public Function RemoveAt(Index As Integer, Dispose As Boolean) As Boolean
                Return RemoveAt(Index, Dispose, True)
            End Function

            ''' <summary>
            ''' Core removal. With Dispose set and the form still open, only Close is attempted
            ''' here, with validation off. If the form closes, its FormClosed handler removes and
            ''' disposes the tab through Remove(Me, True), and True is returned. If the form cancels
            ''' closing, AutoValidate is restored, the tab stays, and False is returned. Otherwise
            ''' the tab is removed here and is either disposed or only detached, leaving its form
            ''' alive for reuse.
            ''' </summary>
            Friend Function RemoveAt(Index As Integer, Dispose As Boolean, NotifyEvent As Boolean) As Boolean
                If Index < 0 OrElse Index >= Count Then
                    Throw New ArgumentException("El elemento indicado no se encuentra en la colección", "Index")
                End If

                If Not Parent.Splitter.Visible Then
                    Dim Pestaña As Tab = BaseCollection.Item(Index)

                    If Dispose AndAlso Not Pestaña.FormIsClosed Then
                        Dim AutoValidate As AutoValidate = Pestaña.Form.AutoValidate
                        Pestaña.Form.AutoValidate = Windows.Forms.AutoValidate.Disable
                        Pestaña.Form.Close()
                        If Not Pestaña.FormIsClosed Then
                            Pestaña.Form.AutoValidate = AutoValidate
                        End If
                        Return Pestaña.FormIsClosed
                    End If
                    ' Removal from the list happens before Dispose and SetParent, because
                    ' Tab.Dispose still needs Parent to detach its panel.
                    BaseCollection.RemoveAt(Index)

                    If Dispose Then
                        Pestaña.Dispose()
                    Else
                        Parent.Controls.Remove(Pestaña.Panel)
                    End If

                    Pestaña.SetParent(Nothing)
                    Parent.PerformLayout()

                    ' Selection fix-up, for tabs A,B,C,D. With C (2) selected, removing 0 selects
                    ' 1, still C. Removing C itself selects 2, now D. With D (3) selected,
                    ' removing 3 selects 2. When the last tab goes, the setter returns without
                    ' doing anything.
                    If Parent._SelectedIndex > Index Then
                        Parent.SelectedIndex = Parent._SelectedIndex - 1
                    ElseIf Parent._SelectedIndex >= Count Then
                        Parent.SelectedIndex = Count - 1
                    ElseIf Parent._SelectedIndex = Index Then
                        Parent.SelectedIndex = Index
                    End If

                    If NotifyEvent Then Parent.OnTabRemoved(EventArgs.Empty)

                    Return True
                Else
                    ' While split, the removal is delegated to the half that owns the combined
                    ' index.
                    If Index < SubPanel1.Count Then
                        Return SubPanel1.RemoveAt(Index, Dispose, NotifyEvent)
                    Else
                        Return SubPanel2.RemoveAt(Index - SubPanel1.Count, Dispose, NotifyEvent)
                    End If
                End If
            End Function

            <EditorBrowsable(EditorBrowsableState.Never)>
            Public Function GetEnumerator1() As Collections.IEnumerator Implements IEnumerable.GetEnumerator
                Throw New NotImplementedException("Método no implementado")
            End Function

            ''' <summary>
            ''' While split, indices below Panel1's count read from Panel1 and the rest from Panel2.
            ''' Out-of-range values throw from the underlying collection.
            ''' </summary>
            Default Public ReadOnly Property Item(Index As Integer) As Tab
                Get
                    If Not Parent.Splitter.Visible Then
                        Return BaseCollection(Index)
                    Else
                        If Index < SubPanel1.Count Then
                            Return SubPanel1(Index)
                        Else
                            Return SubPanel2(Index - SubPanel1.Count)
                        End If
                    End If
                End Get
            End Property

            ''' <summary>
            ''' The iterator decides lazily which storage to walk. Tabs must not be added or removed
            ''' during enumeration, because the underlying list enumerator throws.
            ''' </summary>
            Public Iterator Function GetEnumerator() As IEnumerator(Of Tab) Implements ICollection(Of Tab).GetEnumerator
                If Not Parent.Splitter.Visible Then
                    For Each Item As Tab In BaseCollection
                        Yield Item
                    Next
                Else
                    For Each Item As Tab In SubPanel1
                        Yield Item
                    Next
                    For Each Item As Tab In SubPanel2
                        Yield Item
                    Next
                End If
            End Function

            ''' <summary>
            ''' Friend, so only TabWindows creates a collection, one per control.
            ''' </summary>
            Friend Sub New(Parent As TabWindows)
                Me.Parent = Parent
            End Sub

        End Class

    End Class


End Namespace
