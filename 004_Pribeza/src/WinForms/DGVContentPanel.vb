Namespace WinForms
''' <summary>
''' Zona de filas de un DGV: pinta las filas visibles y la fila de totales, aloja el control de
''' edición de la celda actual y el botón de la celda, y pasa a la cuadrícula el ratón.
''' </summary>
<System.ComponentModel.ToolboxItem(False)>
Friend Class DGVContentPanel
    Inherits Control

    ''' <summary>
    ''' The owning grid; rows, columns, scroll bar, tooltip and the current cell are all read from
    ''' it, so the panel keeps no copy of grid data.
    ''' </summary>
    Private ReadOnly DGV As DGV
    ''' <summary>
    ''' ResizeEditor casts this with DirectCast to Control, so whatever is assigned must also derive
    ''' from Control.
    ''' </summary>
    Private _EditorControl As IDGVEditingControl
    Private _HoverCell As DGVCell
    ''' <summary>
    ''' Stays hidden until ResizeEditor places it beside a current cell whose ShowButton is set; its
    ''' clicks go to DGV.ButtonClicked.
    ''' </summary>
    Private WithEvents Boton As DgvSearchButton

    Public Sub New(Grid As DGV)
        DGV = Grid
        ' With UserPaint and AllPaintingInWmPaint, OnPaint draws the whole surface itself, and
        ' ResizeRedraw repaints everything when the panel changes size.
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        ' Turning off Selectable stops the panel from taking focus, so focus stays with the grid;
        ' OnPaint checks DGV.Focused before drawing the focus mark.
        SetStyle(ControlStyles.Selectable, False)
        Boton = New DgvSearchButton With {.Visible = False, .Cursor = Cursors.Hand}
        Controls.Add(Boton)
    End Sub

    ''' <summary>Editor abierto sobre la celda actual, o Nothing.</summary>
    Friend Property EditorControl As IDGVEditingControl
        Get
            Return _EditorControl
        End Get
        Set(value As IDGVEditingControl)
            _EditorControl = value
            ' The button only belongs beside an open editor, so clearing the editor also hides it.
            If value Is Nothing Then Boton.Visible = False
        End Set
    End Property

    Friend ReadOnly Property IsOnEdit As Boolean
        Get
            Return _EditorControl IsNot Nothing
        End Get
    End Property

    ''' <summary>Celda sobre la que está el ratón; las casillas de verificación la pintan resaltada.</summary>
    Friend Property HoverCell As DGVCell
        Get
            Return _HoverCell
        End Get
        Set(value As DGVCell)
            ' Assigning the same cell again does nothing, so repeated mouse moves over one cell
            ' cause no repaint.
            If value Is _HoverCell Then Exit Property
            _HoverCell = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Coloca el editor sobre la celda actual, dejando a la derecha 20 pixels para el botón y
    ''' otros 20 para el icono de error cuando los hay, como hace PaintContent.
    ''' </summary>
    Friend Sub ResizeEditor()
        If _EditorControl Is Nothing Then
            Boton.Visible = False
            Exit Sub
        End If
        Dim Editor As Control = DirectCast(_EditorControl, Control)
        Dim Celda As DGVCell = DGV.CurrentCell
        ' With no current cell, the editor and the button keep their previous bounds.
        If Celda Is Nothing Then Exit Sub
        Dim R As Rectangle = DGV.GetContentCellBounds(DGV.Row, DGV.Column)
        Dim Derecha As Integer = R.Right
        ' Example: a cell with Left 100 and Right 220 gives Derecha 200, and the button sits at x
        ' 201 with width 18 and height R.Height-2 (at least 1).
        If Celda.ShowButton Then
            Derecha -= 20
            Boton.Image = DGV.Columns(DGV.Column).ButtonImage
            Boton.SetBounds(Derecha + 1, R.Top + 1, 18, System.Math.Max(1, R.Height - 2))
            Boton.Visible = True
            Boton.BringToFront()
        Else
            Boton.Visible = False
        End If
        ' An error icon reserves another 20 pixels, so a cell with both ends the editor at 180 in
        ' the example.
        If Celda.ErrorText <> String.Empty Then Derecha -= 20
        ' The editor keeps its own height, capped at the cell height minus 2, and is centred
        ' vertically. Text boxes and the check box editor are stretched to the cell height minus
        ' 4. For example, a cell 24 high with an editor 15 high gives a top offset of (24-15)\2 =
        ' 4.
        Dim Alto As Integer = System.Math.Min(R.Height - 2, Editor.Height)
        If TypeOf Editor Is TextBoxBase OrElse TypeOf Editor Is DGVCheckBoxEditingControl Then Alto = R.Height - 4
        ' The 2-pixel left inset plus the width reduction of 4 leave 2 pixels on each side. Left
        ' 100 with Derecha 180 gives width 76, and Max(1, …) avoids zero or negative sizes in
        ' narrow cells.
        Editor.SetBounds(R.Left + 2, R.Top + (R.Height - Alto) \ 2, System.Math.Max(1, Derecha - R.Left - 4), System.Math.Max(1, Alto))
    End Sub

    Private Sub Boton_MouseClick(sender As Object, e As MouseEventArgs) Handles Boton.MouseClick
        DGV.ButtonClicked(e)
    End Sub

#Region " Pintado "
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' While the grid is inside an update block, nothing is drawn, not even the background.
        If DGV.UpdateCount > 0 Then Exit Sub
        Dim G As Graphics = e.Graphics
        G.Clear(DGV.BackColor)
        ' The summary band takes the bottom SummaryHeight pixels; rows use only the area above it.
        Dim AltoFilas As Integer = Height - DGV.SummaryHeight
        Dim Alto As Integer = DGV.RowsHeight
        Dim Primera As Integer = DGV.FirstRow
        Dim Region As Rectangle = New Rectangle(0, 0, Width, AltoFilas)
        ' Clipping keeps a partly visible last row from drawing over the summary band.
        G.SetClip(Region)
        For i As Integer = Primera To DGV.Rows.Count - 1
            ' Rows are laid out from FirstRow down. With FirstRow 10 and RowsHeight 20, row 13 is
            ' drawn at Y 60, and the loop stops at the first row that starts at or below
            ' AltoFilas.
            Dim Y As Integer = (i - Primera) * Alto
            If Y >= AltoFilas Then Exit For
            Dim Fila As DGVRow = DGV.Rows(i)
            ' Only columns that exist both in the grid and in the row's cells are painted, so a
            ' shorter row paints fewer cells.
            For c As Integer = 0 To System.Math.Min(DGV.Columns.Count, Fila.Cells.Count) - 1
                Dim Col As DgvColumn = DGV.Columns(c)
                If Not Col.Draw Then Continue For
                Dim R As New Rectangle(Col.RLeft, Y, Col.Width, Alto)
                ' Columns lying entirely to the left or right of the panel are skipped.
                If R.Right < 0 OrElse R.Left > Width Then Continue For
                Dim Celda As DGVCell = Fila.Cells(c)
                Using Estilo As DGVCellStyle = Celda.GetInheritedCellStyle()
                    Celda.Paint(G, R, Estilo)
                End Using
            Next
        Next
        ' Marca de la celda actual cuando la cuadrícula tiene el foco y no hay editor.
        If DGV.Focused AndAlso Not IsOnEdit AndAlso DGV.CurrentCell IsNot Nothing Then
            Dim Actual As Rectangle = DGV.GetContentCellBounds(DGV.Row, DGV.Column)
            If Actual.Width > 0 Then ControlPaint.DrawFocusRectangle(G, Actual)
        End If
        ' Clipping is removed so the summary, the guide line and the disabled overlay can cover
        ' the whole panel.
        G.ResetClip()

        If DGV.SummaryHeight > 0 Then PintarTotales(G, AltoFilas)

        ' Línea guía mientras se arrastra el borde de una columna.
        If DGV.State = GridStates.ResizeColumn Then
            Using Lapiz As New Pen(Color.Black) With {.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot}
                G.DrawLine(Lapiz, DGV.Header.LastLocation.X, 0, DGV.Header.LastLocation.X, Height)
            End Using
        End If

        If Not DGV.Enabled Then
            ' When the grid is disabled, a half-transparent grey layer is drawn last, so it covers
            ' the rows and the summary alike.
            Using S As New SolidBrush(Color.FromArgb(150, 190, 190, 190))
                G.FillRectangle(S, ClientRectangle)
            End Using
        End If
        ' The base call comes after the custom drawing, so Paint event handlers draw on top of it.
        MyBase.OnPaint(e)
    End Sub

    ''' <summary>
    ''' Y is the top of the summary band. Each drawn column gets a RowsHeight-tall cell, which is
    ''' either its summary cell or a plain fill in the style's back colour, and a line along Y
    ''' separates the band from the rows.
    ''' </summary>
    Private Sub PintarTotales(G As Graphics, Y As Integer)
        Dim Alto As Integer = DGV.RowsHeight
        For Each Col As DgvColumn In DGV.Columns
            If Not Col.Draw Then Continue For
            Dim R As New Rectangle(Col.RLeft, Y, Col.Width, Alto)
            Using Estilo As DGVCellStyle = DGV.GetSummaryCellStyle(Col)
                If Col.ShowSummaryCell Then
                    Col.SummaryCell.Paint(G, R, Estilo)
                Else
                    Using Fondo As New SolidBrush(Estilo.BackColor)
                        G.FillRectangle(Fondo, R)
                    End Using
                End If
            End Using
        Next
        Using Lapiz As New Pen(SystemColors.ControlDark)
            G.DrawLine(Lapiz, 0, Y, Width, Y)
        End Using
    End Sub
#End Region

#Region " Ratón "
    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        ' Only the left button's press reaches the grid, while clicks and double clicks are passed
        ' on for every button.
        If e.Button = MouseButtons.Left Then DGV.ContentMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        DGV.ContentMouseClick(e)
    End Sub

    Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
        MyBase.OnMouseDoubleClick(e)
        DGV.ContentMouseDoubleClick(e)
    End Sub

    ''' <summary>
    ''' Sobre el icono de error de una celda se muestra su texto de error.
    ''' </summary>
    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' The panel's Left and Top are added so the hit test receives coordinates in the parent's
        ' client area rather than the panel's own.
        Dim HT As DGV.HitTestInfo = DGV.HitTest(e.X + Left, e.Y + Top)
        If HT.Type = DGVHitTypes.ErrorIcon Then
            Dim Texto As String = DGV.Rows(HT.RowIndex).Cells(HT.ColumnIndex).ErrorText
            ' The tooltip is set only when its text changes and is cleared once the pointer leaves
            ' an error icon, so ordinary moves do not reset it.
            If DGV.TT.GetToolTip(Me) <> Texto Then DGV.TT.SetToolTip(Me, Texto)
        ElseIf DGV.TT.GetToolTip(Me) <> String.Empty Then
            DGV.TT.SetToolTip(Me, String.Empty)
        End If
    End Sub

    Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
        MyBase.OnMouseWheel(e)
        If DGV.VBar.Visible Then
            ' A positive Delta moves up. For example, Value 10, Delta 120 and 3 scroll lines give
            ' 7. The result is clamped between 0 and Maximum-LargeChange+1, the highest value a
            ' scroll bar can reach; with Maximum 100 and LargeChange 20, that is 81.
            Dim Valor As Integer = DGV.VBar.Value - System.Math.Sign(e.Delta) * SystemInformation.MouseWheelScrollLines
            Dim Maximo As Integer = System.Math.Max(0, DGV.VBar.Maximum - DGV.VBar.LargeChange + 1)
            DGV.VBar.Value = System.Math.Max(0, System.Math.Min(Maximo, Valor))
        End If
    End Sub
#End Region

End Class
End Namespace
