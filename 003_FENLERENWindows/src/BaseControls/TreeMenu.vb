' Shows the items of a ToolStripMenuItem as an owner-drawn tree menu: LoadMenu builds one node per
' drop-down item, keeps the item in the node's Tag, and turns separators into nodes whose text is
' "-". OnDrawNode paints separators as lines and draws other nodes with a hover band, a selection
' box, an expand glyph, an image and text, using HotNode and HotPlusMinus, which OnMouseMove keeps
' up to date. The mouse and keyboard handlers skip separators and expand or collapse nodes on
' click. They also call PerformClick on a leaf node's ToolStripItem on double-click, Enter or
' Space.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace BaseControls
Public Class TreeMenu

    Inherits TreeView

    ''' <summary>
    ''' Node under the mouse pointer, or Nothing; it is drawn with a highlight band and cleared on
    ''' mouse leave.
    ''' </summary>
    Private HotNode As TreeNode
    ''' <summary>
    ''' True while the pointer is in the strip from 35 to 20 pixels left of the node's bounds, where
    ''' the expand glyph is drawn.
    ''' </summary>
    Private HotPlusMinus As Boolean
    ''' <summary>
    ''' Owned image list: index 0 holds the resource image added in the constructor, and later
    ''' entries come from menu items in LoadMenu.
    ''' </summary>
    Private Imagenes As New ImageList

    Public Sub New()
        MyBase.New()
        ImageList = Imagenes
        Imagenes.Images.Add(My.Resources.almacen)
        MyBase.DrawMode = TreeViewDrawMode.OwnerDrawAll
        SetStyle(ControlStyles.StandardDoubleClick, False)
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' TVS_NOHSCROLL keeps the native tree from showing a horizontal scroll bar; text that
            ' does not fit is cut with an ellipsis in OnDrawNode instead.
            Const TVS_NOHSCROLL As Integer = &H8000
            Dim LC As CreateParams = MyBase.CreateParams
            LC.Style = LC.Style Or TVS_NOHSCROLL
            Return LC
        End Get
    End Property

    ''' <summary>
    ''' Disposes the owned image list on either path and clears the field, so a second Dispose call
    ''' skips it.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If Imagenes IsNot Nothing Then
            Imagenes.Dispose()
            Imagenes = Nothing
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Sub OnDrawNode(ByVal e As System.Windows.Forms.DrawTreeNodeEventArgs)
        ' Separator nodes are drawn as a light, a dark and a mid line, three pixels tall in all,
        ' centred on the row and running from 20 pixels left of the node bounds to 10 pixels short
        ' of the control's right edge.
        If e.Node.Text = "-" Then
            Dim Y As Integer = CInt(e.Node.Bounds.Top + e.Node.Bounds.Height / 2)
            Dim X As Integer = e.Node.Bounds.X - 20
            e.Graphics.DrawLine(SystemPens.ControlLightLight, X, Y - 1, Me.Width - 10, Y - 1)
            e.Graphics.DrawLine(SystemPens.ControlDarkDark, X, Y, Me.Width - 10, Y)
            e.Graphics.DrawLine(SystemPens.ControlDark, X, Y + 1, Me.Width - 10, Y + 1)
        Else
            If e.Node.Equals(HotNode) Then
                ' The hover band spans the full control width, not just the node bounds.
                e.Graphics.FillRectangle(Brushes.LightSkyBlue, 0, e.Node.Bounds.Y, Me.Width, e.Node.Bounds.Height)
            End If
            If e.Node.IsSelected Then
                e.Graphics.FillRectangle(SystemBrushes.MenuHighlight, e.Node.Bounds)
                Using pn As New Pen(Brushes.Black, 1.0F)
                    Dim RCont As New Rectangle(e.Node.Bounds.Location, e.Node.Bounds.Size)

                    pn.DashStyle = Drawing2D.DashStyle.Dot
                    RCont.Width -= 1
                    RCont.Height -= 1
                    e.Graphics.DrawRectangle(pn, RCont)
                End Using
            End If
            ' P is the 16-pixel image slot just left of the text: for bounds at X 60, Y 40 with
            ' height 20 it is (40, 42). The expand glyphs are drawn further left of P.
            Dim P As New Point(e.Node.Bounds.Left - 20, CInt(e.Node.Bounds.Top + (e.Node.Bounds.Height - 16) / 2))

            ' Expanded nodes get a filled right-angled triangle, collapsed nodes with children get
            ' an outlined arrow pointing right, and leaf nodes get no glyph. Either glyph turns
            ' orange while the pointer is over it.
            If e.Node.IsExpanded Then
                Dim p1 As Point() = New Point() {New Point(P.X - 4, P.Y + 2), New Point(P.X - 4, P.Y + 10), New Point(P.X - 12, P.Y + 10)}
                If e.Node.Equals(HotNode) AndAlso HotPlusMinus Then
                    e.Graphics.FillPolygon(Brushes.Orange, p1)
                Else
                    e.Graphics.FillPolygon(Brushes.Black, p1)
                End If
            ElseIf e.Node.Nodes.Count > 0 Then
                Dim p2 As Point() = New Point() {New Point(P.X - 10, P.Y + 2), New Point(P.X - 5, P.Y + 7), New Point(P.X - 10, P.Y + 12)}
                e.Graphics.CompositingMode = CompositingMode.SourceOver
                If e.Node.Equals(HotNode) AndAlso HotPlusMinus Then
                    e.Graphics.FillPolygon(Brushes.Orange, p2)
                Else
                    e.Graphics.FillPolygon(Brushes.White, p2)
                    e.Graphics.DrawPolygon(Pens.Black, p2)
                End If
            End If
            ' The image indexes set by LoadMenu are read straight from ImageList; a negative index
            ' draws no image.
            If e.Node.IsSelected AndAlso e.Node.SelectedImageIndex >= 0 Then
                e.Graphics.DrawImage(ImageList.Images(e.Node.SelectedImageIndex), P)
            ElseIf e.Node.ImageIndex >= 0 Then
                e.Graphics.DrawImage(ImageList.Images(e.Node.ImageIndex), P)
            End If
            ' While a label is being edited, the text is left to the edit box.
            If e.Node.IsEditing Then
                Exit Sub
            End If
            ' Text may use the width from the node's left edge to the client's right edge, so long
            ' labels end in an ellipsis instead of overflowing; below 20 pixels no text is drawn.
            Dim AnchoDisponible As Integer = Me.ClientRectangle.Right - e.Node.Bounds.Left
            If e.Node.Bounds.Height > 0 AndAlso AnchoDisponible > 0 Then
                Dim Flags As TextFormatFlags = TextFormatFlags.EndEllipsis Or TextFormatFlags.VerticalCenter
                Dim LFont As Font = If(e.Node.NodeFont, Me.Font)
                Dim AnchoTexto As Integer = TextRenderer.MeasureText(e.Graphics, e.Node.Text, LFont).Width
                If AnchoDisponible >= 20 Then
                    Dim RTexto As New Rectangle(e.Node.Bounds.X, e.Node.Bounds.Y, AnchoDisponible, e.Node.Bounds.Height)
                    TextRenderer.DrawText(e.Graphics, e.Node.Text, LFont, RTexto, If(e.Node.IsSelected, SystemColors.HighlightText, SystemColors.ControlText), e.Node.BackColor, Flags)
                End If
            End If
        End If
        MyBase.OnDrawNode(e)
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        ' The base handler runs first, so a KeyDown subscriber can mark the key as handled and
        ' skip the navigation below.
        MyBase.OnKeyDown(e)
        If Not e.Handled Then
            If e.KeyCode = Keys.Down Then
                Dim LN As TreeNode = Me.SelectedNode
                If LN IsNot Nothing AndAlso LN.NextVisibleNode IsNot Nothing Then
                    ' When the next visible node is a separator, walks on to the first
                    ' non-separator node and selects it, suppressing the key so the native tree
                    ' does not move again. If only separators follow, the key is left to the
                    ' native tree.
                    If LN.NextVisibleNode.Text = "-" Then
                        While LN.NextVisibleNode IsNot Nothing
                            LN = LN.NextVisibleNode
                            If LN.Text <> "-" Then
                                e.Handled = True
                                e.SuppressKeyPress = True
                                Me.SelectedNode = LN
                                Exit Sub
                            End If
                        End While
                    End If
                End If
            ElseIf e.KeyCode = Keys.Up Then
                Dim LN As TreeNode = Me.SelectedNode
                If LN IsNot Nothing AndAlso LN.PrevVisibleNode IsNot Nothing Then
                    ' The same skip over separators, upward.
                    If LN.PrevVisibleNode.Text = "-" Then
                        While LN.PrevVisibleNode IsNot Nothing
                            LN = LN.PrevVisibleNode
                            If LN.Text <> "-" Then
                                e.Handled = True
                                e.SuppressKeyPress = True
                                Me.SelectedNode = LN
                                Exit Sub
                            End If
                        End While
                    End If
                End If
            ElseIf (e.KeyCode = Keys.Return OrElse e.KeyCode = Keys.Space) AndAlso Me.SelectedNode IsNot Nothing Then
                ' Only leaf nodes whose Tag holds a ToolStripItem are run; a parent node ignores
                ' Enter and Space here.
                If Me.SelectedNode.Nodes.Count = 0 Then
                    If Me.SelectedNode.Tag IsNot Nothing AndAlso TypeOf Me.SelectedNode.Tag Is ToolStripItem Then
                        CType(Me.SelectedNode.Tag, ToolStripItem).PerformClick()
                    End If
                End If
            End If
        End If

    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
        Dim LN As TreeNode
        ' Clears the hover band by repainting only the row of the node that was hot.
        If Me.HotNode IsNot Nothing Then
            LN = HotNode
            Me.HotNode = Nothing
            Me.Invalidate(New Rectangle(0, LN.Bounds.Y, Me.Width, LN.Bounds.Height))
        End If
        MyBase.OnMouseLeave(e)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Messages from &H201 up to &H205 are dropped when the pointer is over a separator node,
        ' so the base control never processes them for that row.
        If m.Msg >= &H201 And m.Msg < &H206 Then
            Dim Lh As TreeViewHitTestInfo = Me.HitTest(PointToClient(MousePosition))
            If Lh.Node IsNot Nothing Then
                If Lh.Node.Text = "-" Then
                    Exit Sub
                End If
            End If
        End If
        MyBase.WndProc(m)
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' HotPlusMinus is recomputed on every move: with node bounds starting at X 60, it is true
        ' for pointer X from 25 to 40.
        Dim LN As TreeNode = Me.HitTest(e.Location).Node
        Me.HotPlusMinus = False
        If LN IsNot Nothing Then
            If (e.X >= LN.Bounds.Left - 35) AndAlso (e.X <= LN.Bounds.Left - 20) Then Me.HotPlusMinus = True
        End If
        ' A repaint happens only when the hot node changes, and then only for the old and new
        ' rows.
        If Not Object.Equals(LN, Me.HotNode) Then 'Hay Un cambio de Item!!!
            Dim LO As TreeNode = Me.HotNode
            Me.HotNode = LN
            If LO IsNot Nothing Then Me.Invalidate(New Rectangle(0, LO.Bounds.Y, Me.Width, LO.Bounds.Height))
            If LN IsNot Nothing Then Me.Invalidate(New Rectangle(0, LN.Bounds.Y, Me.Width, LN.Bounds.Height))
        End If
        MyBase.OnMouseMove(e)
    End Sub

    Protected Overrides Sub OnMouseDoubleClick(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' A double-click runs a leaf node's ToolStripItem; separators and parent nodes do nothing
        ' here.
        Dim LN As TreeNode = Me.HitTest(e.Location).Node
        If LN IsNot Nothing Then
            If LN.Text <> "-" Then
                If LN.Nodes.Count = 0 AndAlso LN.Tag IsNot Nothing AndAlso TypeOf LN.Tag Is ToolStripItem Then
                    CType(LN.Tag, ToolStripItem).PerformClick()
                End If
            End If
        End If
        MyBase.OnMouseDoubleClick(e)
    End Sub

    Protected Overrides Sub OnMouseClick(ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim LN As TreeNode = Me.HitTest(e.Location).Node
        ' A click on empty space clears the selection, while a click on a separator changes
        ' nothing.
        If LN Is Nothing Then
            Me.SelectedNode = Nothing
        ElseIf LN.Text <> "-" Then
                Me.SelectedNode = LN
                ' Left clicks on a parent node toggle it, except in the glyph strip marked by
                ' HotPlusMinus, which depends on the last OnMouseMove.
                If LN.Nodes.Count > 0 AndAlso Not HotPlusMinus AndAlso e.Button = MouseButtons.Left Then
                    If LN.IsExpanded Then
                        LN.Collapse()
                    Else
                        LN.Expand()
                    End If
                End If
        End If
        MyBase.OnMouseClick(e)
    End Sub


    ''' <summary>
    ''' Always reports OwnerDrawAll, which all the painting above depends on, and refuses any
    ''' change.
    ''' </summary>
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never), ReadOnlyAttribute(True)> _
    Public Shadows Property DrawMode() As System.Windows.Forms.TreeViewDrawMode
        Get
            Return System.Windows.Forms.TreeViewDrawMode.OwnerDrawAll
        End Get
        Set(ByVal value As System.Windows.Forms.TreeViewDrawMode)
            Throw New NotSupportedException("Esta propiedad no puede modificarse!")
        End Set
    End Property

    ''' <summary>
    ''' Returns the ToolStripItem of the selected node only when that node is a leaf whose Tag holds
    ''' one; otherwise returns Nothing.
    ''' </summary>
    Public ReadOnly Property CurrentMenuItem() As System.Windows.Forms.ToolStripItem
        Get
            If Me.SelectedNode Is Nothing Then
                Return Nothing
            ElseIf Me.SelectedNode.Nodes.Count > 0 Then
                Return Nothing
            ElseIf Me.SelectedNode.Tag Is Nothing Then
                Return Nothing
            ElseIf Not TypeOf Me.SelectedNode.Tag Is System.Windows.Forms.ToolStripItem Then
                Return Nothing
            Else
                Return Me.SelectedNode.Tag
            End If
        End Get
    End Property

    ''' <summary>
    ''' Rebuilds the tree: removes all nodes and every image except the one at index 0, then adds
    ''' the drop-down items of MenuItem recursively.
    ''' </summary>
    Public Sub LoadMenu(ByVal MenuItem As ToolStripMenuItem)
        Nodes.Clear()
        While Imagenes.Images.Count > 1
            Imagenes.Images.RemoveAt(Imagenes.Images.Count - 1)
        End While
        LoadMenu(Nodes, MenuItem)
    End Sub

    Private Sub LoadMenu(ByVal Where As TreeNodeCollection, ByVal MenuItem As ToolStripMenuItem)
        For Each FMI As ToolStripItem In MenuItem.DropDownItems
            Dim Ln As TreeNode = Where.Add(If(TypeOf FMI Is ToolStripSeparator, "-", FMI.Text))
            Ln.Tag = FMI
            If FMI.Image IsNot Nothing Then
                Imagenes.Images.Add(FMI.Image)
            End If
            ' Each node gets the last image in the list. An item with an image gets its own, while
            ' an item without one reuses the most recently added image, or the index-0 image if
            ' none was added yet. For item A with an image and item B without, both get index 1.
            Ln.ImageIndex = Imagenes.Images.Count - 1
            Ln.SelectedImageIndex = Imagenes.Images.Count - 1
            ' Only ToolStripMenuItem entries are walked recursively; separators and other items
            ' become leaves.
            If TypeOf FMI Is ToolStripMenuItem Then
                Me.LoadMenu(Ln.Nodes, FMI)
            End If
        Next
    End Sub

End Class

End Namespace
