' Draws and drives the column header strip of the DGV grid. OnPaint renders each drawn column's
' background, sort arrow and title. The mouse handlers share HoverColumn, DownColumn and the
' grid's State to give hot and pressed looks, column resizing and click-to-sort, and HitTest
' supplies the geometry they all use. A resize starts in OnMouseDown, which clips the cursor and
' sets State to ResizeColumn; OnMouseMove tracks it through LastLocation, and OnMouseUp commits
' it. A one-shot timer, restarted on every move, shows the column's tooltip once the pointer rests
' for the system hover time.
Imports System.ComponentModel
Imports System.Windows.Forms.VisualStyles
Imports Pribeza.Drawing
Imports Pribeza.Devices

Namespace WinForms
    Friend Class DGVColumnHeader
        Inherits Control

        ''' <summary>
        ''' The sizing zone reaches 6 px inside a column's right edge and 4 px past it. A hidden
        ''' column gets a recovery zone over the 10 px after that (see HitTest).
        ''' </summary>
        Private Const LeftSizingMargin As Byte = 6
        Private Const RightSizingMargin As Byte = 4
        Private ReadOnly DGV As DGV
        ''' <summary>
        ''' -1 means no column; otherwise both values are positions in DGV.Columns.
        ''' </summary>
        Private _HoverColumn As Integer = -1
        Private _DownColumn As Integer = -1

        ''' <summary>
        ''' Drag position, set on mouse down and on every move while resizing. It is Friend so other
        ''' code in the assembly can read it.
        ''' </summary>
        Friend LastLocation As Point

        ''' <summary>
        ''' Where the pointer last moved. The hover timer shows a tooltip only if the pointer is
        ''' still within the system hover size of this point.
        ''' </summary>
        Private MouseHoverLocation As Point = New Point(0, 0)
        ''' <summary>
        ''' Point where the last tooltip was shown, so a later tick at the same point does not show
        ''' it again.
        ''' </summary>
        Private LastShownLocation As Point = New Point(0, 0)
        Private WithEvents Reloj As Timer

        Public Sub New(DGVControl As DGV)
            DGV = DGVControl
            ' Double buffering avoids flicker on the frequent hover repaints, and the header never
            ' takes keyboard focus.
            SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            SetStyle(ControlStyles.Selectable, False)
            ' The timer is used one-shot: each tick stops it, and mouse moves restart it.
            Reloj = New Timer With {.Interval = SystemInformation.MouseHoverTime}
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            ' The timer is released with the control and cleared so it is not disposed twice.
            If disposing AndAlso Reloj IsNot Nothing Then
                Reloj.Dispose()
                Reloj = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

        Friend Property HoverColumn As Integer
            Get
                HoverColumn = _HoverColumn
            End Get
            Set(ByVal Value As Integer)
                ' Repaints only on a real change, so repeated moves over the same column cause no
                ' redraw.
                If Value <> _HoverColumn Then
                    _HoverColumn = Value
                    Invalidate()
                End If
            End Set
        End Property

        Private Property DownColumn As Integer
            Get
                DownColumn = _DownColumn
            End Get
            Set(ByVal Value As Integer)
                ' Same rule as HoverColumn: only a changed value invalidates.
                If Value <> _DownColumn Then
                    _DownColumn = Value
                    Invalidate()
                End If
            End Set
        End Property

        <DebuggerStepThrough()>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            ' Nothing is drawn while the grid reports pending updates (UpdateCount above zero).
            If DGV.UpdateCount > 0 Then Exit Sub
            If Application.RenderWithVisualStyles AndAlso UseVisualStyles Then
                e.Graphics.Clear(DGV.BackColor)
            Else
                e.Graphics.Clear(Color.FromKnownColor(KnownColor.Control))
            End If
            ' VR is declared outside the loop, so once any renderer is created during this paint
            ' it stays set for the remaining columns.
            Dim VR As VisualStyleRenderer = Nothing

            For i As Integer = 0 To DGV.Columns.Count - 1
                Dim C As DgvColumn = DGV.Columns(i)
                If C.Draw Then
                    If Application.RenderWithVisualStyles AndAlso UseVisualStyles Then
                        Try
                            If i = DownColumn Then
                                VR = New VisualStyleRenderer(VisualStyleElement.Header.Item.Pressed)
                            ElseIf i = HoverColumn Then
                                VR = New VisualStyleRenderer(VisualStyleElement.Header.Item.Hot)
                            Else
                                VR = New VisualStyleRenderer(VisualStyleElement.Header.Item.Normal)
                            End If
                            VR.DrawBackground(e.Graphics, C.ClientRectangle)
                        Catch ex As Exception
                            ' A failing renderer turns visual styles off, so later paints go
                            ' straight to the classic 3D borders.
                            UseVisualStyles = False
                        End Try
                    End If
                    ' The classic border is drawn only when no renderer has been created in this
                    ' paint, e.g. with visual styles off.
                    If VR Is Nothing Then
                        If i = DownColumn Then
                            ControlPaint.DrawBorder3D(e.Graphics, C.ClientRectangle, Border3DStyle.Sunken)
                        ElseIf i = HoverColumn Then
                            ControlPaint.DrawBorder3D(e.Graphics, C.ClientRectangle, Border3DStyle.Raised)
                        Else
                            ControlPaint.DrawBorder3D(e.Graphics, C.ClientRectangle)
                        End If
                    End If
                    ' Sort arrow is a triangle about 10 px wide whose right tip sits 4 px inside
                    ' the column edge. Ascending points up (apex above Middle), any other value
                    ' points down.
                    If DGV._SortedColumn = i Then
                        Dim Rect = C.ClientRectangle

                        Dim SolidBrush As New SolidBrush(Color.FromKnownColor(KnownColor.ControlDark))
                        Dim Pos(2) As Point
                        Dim Center As Integer
                        Dim Middle As Integer

                        ' Example: Right 100 and HeaderHeight 24 give Center 86 and Middle 12. An
                        ' ascending arrow is then apex (91,9) over base (86,15)-(96,15).
                        Center = Rect.Right - 14
                        ' Centred on the header height rather than on the column rectangle; CInt
                        ' rounds a half to even, so 25/2 gives 12.
                        Middle = CInt(DGV.HeaderHeight / 2)

                        If DGV._SortedDirection = ListSortDirection.Ascending Then
                            Pos(0) = New Point(Center + 5, Middle - 3)
                            Pos(1) = New Point(Center, Middle + 3)
                            Pos(2) = New Point(Center + 10, Middle + 3)
                        Else
                            Pos(0) = New Point(Center + 4, Middle + 3)
                            Pos(1) = New Point(Center, Middle - 2)
                            Pos(2) = New Point(Center + 9, Middle - 2)
                        End If
                        e.Graphics.FillPolygon(SolidBrush, Pos)
                        SolidBrush.Dispose()
                    End If
                    ' The title is skipped when its text area is 2 px wide or less, such as a
                    ' column dragged nearly shut.
                    If C.StringRectangle.Width > 2 Then
                        Dim SF = C.GetFormat()
                        e.Graphics.DrawString(C.ColumnTitle, DGV.Font, Brushes.Black, C.StringRectangle, SF)
                        ' The format returned by GetFormat is disposed here after each draw.
                        SF.Dispose()
                    End If
                End If
            Next
            If Not DGV.Enabled Then
                ' A disabled grid gets a translucent grey wash (alpha 150) over the whole header.
                Using S As New SolidBrush(Color.FromArgb(150, 190, 190, 190))
                    e.Graphics.FillRectangle(S, ClientRectangle)
                End Using
            End If
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            Reloj.Stop()
            ' Leaving cancels a pending tooltip, hides a shown one and clears the hot look.
            DGV.TT.Hide(Me)
            HoverColumn = -1
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            ' MouseMove can arrive without the pointer moving, so only a real move hides the
            ' tooltip.
            If e.Location <> MouseHoverLocation Then
                DGV.TT.Hide(Me)
            End If
            Reloj.Stop()
            MouseHoverLocation = e.Location
            ' Restarting on every move means Tick fires only after the pointer rests for
            ' MouseHoverTime. No tooltips are scheduled during a resize.
            If DGV.State = GridStates.Normal Then Reloj.Start()
            MyBase.OnMouseMove(e)
            ' During a drag only the position is tracked and the grid repainted; the hover column
            ' and cursor keep what mouse down set.
            If DGV.State = GridStates.ResizeColumn Then
                LastLocation = e.Location
                DGV.Invalidate()
            Else
                Dim NewHT = HitTest(e.X, e.Y)
                HoverColumn = CInt(IIf(NewHT.Type = DGVHitTypes.ColumnHeader, NewHT.ColumnIndex, -1))
                ' Sizing is tested before recovery, so when HitTest reports both, the resize
                ' cursor wins.
                If DGV.AllowUserToResizeColumns AndAlso NewHT.SizingColumn >= 0 Then
                    Cursor = Cursors.SizeWE
                ElseIf DGV.AllowUserToResizeColumns AndAlso NewHT.RecoveringColumn >= 0 Then
                    Cursor = Cursors.VSplit
                Else
                    Cursor = Cursors.Default
                End If
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            If DGV.State = GridStates.ResizeColumn Then
                ' The width is measured from the column's left edge. Example: Left 100, release at
                ' X 180 gives W 80. The cursor clip keeps X at or past Left + MinimumWidth for a
                ' normal resize.
                Dim W As Integer = e.X - DGV.Columns.Item(DownColumn).Left
                DGV.Columns.Item(DownColumn).AutoSizeColumn = DGVAutoSizeColumnTypes.NotSet
                DGV.Columns(DownColumn).Width = W
                Cursor = Cursors.Default
                ' Releases the cursor clip set in OnMouseDown.
                Cursor.Clip = Nothing
            ElseIf DGV.AllowUserToSort AndAlso e.Button = MouseButtons.Left Then
                Dim HT = HitTest(e.X, e.Y)
                If HT.ColumnIndex >= 0 AndAlso DGV.Columns(HT.ColumnIndex).AllowUserToSort Then
                    DGV.Sort(HT.ColumnIndex)
                End If
            End If
            ' Every release ends any drag and returns the grid to Normal.
            DownColumn = -1
            DGV.State = GridStates.Normal
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left AndAlso DGV.AllowUserToResizeColumns Then
                ' The pressed look is set only when column resizing is allowed, and only for the
                ' left button.
                DownColumn = HoverColumn
                Dim HT = HitTest(e.X, e.Y)
                If HT.SizingColumn >= 0 Then
                    DownColumn = HT.SizingColumn
                    HoverColumn = HT.SizingColumn
                    LastLocation = e.Location
                    Dim C As Rectangle = DGV.Columns.Item(HT.SizingColumn).ClientRectangle
                    ' Example: Left 100 and MinimumWidth 20 clip the pointer to X 120 through the
                    ' grid's right edge, so the width cannot drop below the minimum.
                    Dim ClipRect As Rectangle = New Rectangle(C.Left + DGV.Columns(HT.SizingColumn).MinimumWidth, 0, DGV.Width - C.Left - DGV.Columns(HT.SizingColumn).MinimumWidth, DGV.Height)
                    DGV.State = GridStates.ResizeColumn
                    Cursor.Clip = RectangleToScreen(ClipRect)
                ElseIf HT.RecoveringColumn >= 0 Then
                    DownColumn = HT.RecoveringColumn
                    HoverColumn = HT.RecoveringColumn
                    LastLocation = e.Location
                    Dim Rect As Rectangle = DGV.Columns.Item(HoverColumn).ClientRectangle
                    ' A hidden column being recovered has no minimum: the clip starts at its own
                    ' left edge, and its width is set on release as above.
                    Dim ClipRect As Rectangle = New Rectangle(Rect.Left, 0, DGV.Width - Rect.Left, DGV.Height)
                    DGV.State = GridStates.ResizeColumn
                    Cursor.Clip = RectangleToScreen(ClipRect)
                End If
            End If
        End Sub

        Private Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
            ' Stopped first so a tooltip is attempted once per pause.
            Reloj.Stop()
            Dim pt As Point = PointToClient(Cursor.Position)
            Dim NewHT As DGV.HitTestInfo
            ' Requires the pointer to still be near where it stopped and not at the spot of the
            ' last shown tooltip.
            If pt <> LastShownLocation AndAlso System.Math.Abs(MouseHoverLocation.X - pt.X) <= SystemInformation.MouseHoverSize.Width AndAlso System.Math.Abs(MouseHoverLocation.Y - pt.Y) <= SystemInformation.MouseHoverSize.Height Then
                NewHT = HitTest(pt.X, pt.Y)

                ' No tooltip over sizing or recovery zones, off the headers, or for an index
                ' outside the column list.
                If NewHT.RecoveringColumn < 0 AndAlso NewHT.SizingColumn < 0 AndAlso NewHT.Type = DGVHitTypes.ColumnHeader AndAlso NewHT.ColumnIndex < DGV.Columns.Count Then
                    Dim col = DGV.Columns(NewHT.ColumnIndex)
                    ' Shown 20 px below the pointer for 5000 ms.
                    DGV.TT.Show(col.ToolTipText, Me, pt.X, pt.Y + 20, 5000)
                    LastShownLocation = pt
                End If
            End If
        End Sub

        Public Function HitTest(ByVal X As Integer, ByVal Y As Integer) As DGV.HitTestInfo
            Dim HT As New DGV.HitTestInfo
            For i As Integer = 0 To DGV.Columns.Count - 1
                Dim C As DgvColumn = DGV.Columns(i)
                Dim Rect As Rectangle = C.ClientRectangle
                If C.Visible Then
                    If Not C.Draw Then
                        ' A visible but undrawn column takes part only through its recovery zone,
                        ' 4 to 14 px past its right edge.
                        If Tools.Between(X, Rect.Right + RightSizingMargin, Rect.Right + RightSizingMargin + 10) Then
                            HT.RecoveringColumn = i
                        End If
                        Continue For
                    End If
                    ' Example: a column spanning 0-100 has its sizing zone at 94-104. X 102 marks
                    ' column 0 as sizing, then continues and reports column 1 as the header hit.
                    If Tools.Between(X, Rect.Right - LeftSizingMargin, Rect.Right + RightSizingMargin) Then
                        HT.SizingColumn = i
                    End If
                    ' The first column containing X ends the search; X equal to Right belongs to
                    ' the next column.
                    If X >= Rect.Left AndAlso X < Rect.Right Then
                        HT.Type = DGVHitTypes.ColumnHeader
                        HT.ColumnIndex = i
                        Return HT
                    End If
                End If
            Next
            Return HT
        End Function

    End Class

End Namespace
