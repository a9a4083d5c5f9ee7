' Defines the base grid cell: it holds a typed value, an optional style of its own and an error
' message, and paints itself as background, then border, then content. A cell is attached either
' to a row's DGVCellCollection or to a column through ParentColumn. Those back-references decide
' what a value change does: in a row it repaints the row, marks the row as no longer new and
' refreshes the column summary; on a column it only repaints the grid. Setting an error message
' starts a background thread that blinks the icon, with each repaint passed to the grid's thread.
' Subclasses supply EditType and may override ValueType, which drives both the conversion of
' assigned values and a new cell's starting value.
Imports System.ComponentModel
Imports System.Threading

Namespace WinForms
Public MustInherit Class DGVCell
    Implements ICloneable
    Implements IDisposable

#Region " Private Members "

    ''' <summary>
    ''' Backing store for Value. It starts as DefaultNewRowValue and is replaced only when a
    ''' different value is assigned.
    ''' </summary>
    Private Valor As Object
    ''' <summary>
    ''' Created on first read by the Style getter. HasStyle checks it without creating one, so a
    ''' cell with no style of its own adds nothing when styles are layered.
    ''' </summary>
    Private _Style As DGVCellStyle

    Private TextoError As String = String.Empty
    Private _ErrorKind As MessageKind = MessageKind.Error
    ''' <summary>
    ''' Blink phase: the icon is drawn only while this is True and an error text is set.
    ''' </summary>
    Private ErrorVisible As Boolean = False

#End Region

#Region " Friend Members "

    ''' <summary>
    ''' Set by DGVCellCollection when the cell is added to or placed in a row, and cleared when it
    ''' is removed. Nothing means the cell belongs to no row.
    ''' </summary>
    Friend CellCollection As DGVCellCollection
    ''' <summary>
    ''' When set and CellCollection is not, styles come from the column's grid, and value changes
    ''' only repaint that grid.
    ''' </summary>
    Friend ParentColumn As DgvColumn

#End Region

#Region " Behaviour Members "

    Private _ShowButton As Boolean
    Private _IsRequired As Boolean

    Private _ReadOnly As Boolean

#End Region

#Region " Data Members "

    Private _Tag As Object

#End Region

#Region " Constructor "
    ''' <summary>
    ''' ValueType is overridable, so the starting value follows the subclass's type: 0 for an
    ''' Integer cell, Nothing for a String cell.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Valor = DefaultNewRowValue
    End Sub
#End Region

#Region " Properties "

    Public MustOverride ReadOnly Property EditType As Type

    ''' <summary>
    ''' Setting a new text resizes the open editor before the icon starts to blink. With no grid
    ''' attached, only the text is stored. An empty text repaints the row so the icon goes away.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)> Public Property ErrorText As String
        Get
            Return TextoError
        End Get
        Set(ByVal Value As String)
            ' Nothing is stored as an empty string, so both clear the error, and repeating the
            ' current text does nothing.
            If Value Is Nothing Then Value = String.Empty
            If Value = TextoError Then Exit Property
            TextoError = Value
            If DataGrid Is Nothing Then Exit Property

            DataGrid.Contenido.ResizeEditor()

            If Not Value = String.Empty Then
                ' Each new non-empty message starts its own blink. Eight repaints 500 ms apart,
                ' hidden and shown by turns, take about four seconds and end shown, so the icon
                ' stays shown afterwards.
                ErrorVisible = True
                Dim BlinkThread As New Thread(AddressOf Blink)
                BlinkThread.IsBackground = True
                BlinkThread.Start()
            Else
                Invalidate()
            End If
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)> Public Property ErrorKind As MessageKind
        Get
            Return _ErrorKind
        End Get
        Set(ByVal Value As MessageKind)
            ' Only a real change repaints. The kind picks which of the grid's three icons
            ' PaintContent draws.
            If Not Value = _ErrorKind Then
                _ErrorKind = Value
                Invalidate()
            End If
        End Set
    End Property

    Protected ReadOnly Property DrawErrorIcon As Boolean
        Get
            Return TextoError <> String.Empty AndAlso ErrorVisible
        End Get
    End Property

    ''' <summary>
    ''' The cell's position among its row's cells, used as its column index; -1 when the cell is not
    ''' in a row.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)> Public ReadOnly Property ColumnIndex As Integer
        Get
            If CellCollection Is Nothing Then Return -1
            Return CellCollection.IndexOf(Me)
        End Get
    End Property

    ''' <summary>
    ''' Needs both a row and a grid: it returns the row's position in the grid's Rows, or -1
    ''' otherwise.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)> Public ReadOnly Property RowIndex As Integer
        Get
            If CellCollection Is Nothing Then Return -1
            If DataGrid Is Nothing Then Return -1
            Return DataGrid.Rows.IndexOf(CellCollection.Row)
        End Get
    End Property

    <Browsable(False), [ReadOnly](True)> Public ReadOnly Property DataGrid As DGV
        Get
            If CellCollection Is Nothing Then
                Return Nothing
            Else
                Return CellCollection.Row.DataGrid
            End If
        End Get
    End Property

    <Browsable(False), [ReadOnly](True)> Public ReadOnly Property HasStyle As Boolean
        Get
            Return _Style IsNot Nothing
        End Get
    End Property

    ''' <summary>
    ''' Reading Style always returns a style, creating an empty one if needed. Assigning Nothing
    ''' removes the cell's own style and repaints.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)> Public Property Style As DGVCellStyle
        Get
            If _Style Is Nothing Then
                _Style = New DGVCellStyle
            End If
            Return _Style
        End Get
        Set(ByVal Value As DGVCellStyle)
            If Not Equals(Value, _Style) Then
                _Style = Value
                Invalidate()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Layers styles from broad to narrow. Each InheritFrom copies only the values its argument has
    ''' set, so a later layer wins. For a row cell the order is: the row's inherited style for this
    ''' column, then the cell's own style, then the grid's editing style when the grid is editing
    ''' this cell's row. Example: row back colour White, cell Yellow, editing LightBlue gives
    ''' LightBlue while that row is edited and Yellow otherwise.
    ''' </summary>
    Public Function GetInheritedCellStyle() As DGVCellStyle
        If CellCollection IsNot Nothing Then
            Dim Index As Integer = CellCollection.IndexOf(Me)
            Dim CellStyle As DGVCellStyle = CellCollection.Row.GetInheritedCellStyle(Index)
            If HasStyle Then
                CellStyle.InheritFrom(_Style)
            End If

            If DataGrid IsNot Nothing AndAlso
                            DataGrid.IsOnEdit AndAlso
                            Equals(DataGrid.CurrentRow, CellCollection.Row) Then
                CellStyle.InheritFrom(DataGrid.RowsEditingCellStyle)
            End If

            Return CellStyle
        ElseIf ParentColumn IsNot Nothing Then
            Dim CellStyle As DGVCellStyle = ParentColumn.ColumnCollection.DataGrid.GetInheritedCellStyle()
            If HasStyle Then
                CellStyle.InheritFrom(Style)
            End If
            Return CellStyle
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Object accepts any value in the Value setter without conversion; subclasses narrow it.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)> Public Overridable ReadOnly Property ValueType As Type
        Get
            Return GetType(Object)
        End Get
    End Property

    <Browsable(False), [ReadOnly](True)> Public Overridable Property Value As Object
        Get
            Return Valor
        End Get
        Set(ByVal NewValue As Object)
            ' A value of another type that is not assignable goes through Convert.ChangeType: a
            ' cell typed Decimal given the Integer 12 stores 12D. Nothing skips conversion.
            If NewValue IsNot Nothing AndAlso
                    Not ValueType.Equals(NewValue.GetType) AndAlso
                    Not ValueType.IsAssignableFrom(NewValue.GetType) Then
                Try
                    NewValue = Convert.ChangeType(NewValue, ValueType)
                Catch ex As Exception
                    ' The message names the source and target types and, when the cell is in a
                    ' grid, the column title and row index.
                    Dim Ms As String = "El tipo de datos " & NewValue.GetType.ToString & " no puede ser convertido a " & ValueType.ToString & vbNewLine
                    If DataGrid IsNot Nothing Then
                        Ms &= "El error se produjo en la columna " & DataGrid.Columns(ColumnIndex).ColumnTitle & ", fila " & RowIndex
                    End If
                    Throw New InvalidCastException(Ms)
                End Try
            End If

            ' Equal values, compared with Object.Equals, end here: no repaint, no new-row handling
            ' and no change notification.
            If Not Object.Equals(NewValue, Value) Then
                Valor = NewValue

                ' Only when this is the current cell with an open editor is the new value pushed
                ' into the editor and its text selected, so the editor shows what Value holds.
                If DataGrid IsNot Nothing AndAlso Equals(DataGrid.CurrentCell) AndAlso DataGrid.Contenido.EditorControl IsNot Nothing Then
                    DataGrid.Contenido.EditorControl.EditingControlFormattedValue = NewValue
                    DataGrid.Contenido.EditorControl.SelectAllText()
                End If

                ' Column-attached cells repaint the whole grid and stop here, skipping the new-row
                ' and summary steps below.
                If ParentColumn IsNot Nothing Then
                    If ParentColumn.DataGrid IsNot Nothing Then
                        ParentColumn.DataGrid.Invalidate()
                    End If
                    Return
                End If

                ' In an editable grid, writing a value into the new row turns it into a normal
                ' row, and the row collection is then asked to make sure a new row exists.
                If DataGrid IsNot Nothing AndAlso Not DataGrid.ReadOnly Then
                    CellCollection.Row.IsNewRow = False
                    CellCollection.Row.RowCollection.EnsureNewRow()
                End If

                UpdateSummary()
            End If
        End Set
    End Property

    ''' <summary>
    ''' An overridable pass-through to Value in both directions.
    ''' </summary>
    Public Overridable Property DataValue As Object
        Get
            Return Value
        End Get
        Set(ByVal NewValue As Object)
            Value = NewValue
        End Set
    End Property

    ''' <summary>
    ''' Activator.CreateInstance on a value type yields its zero value (0, False). Reference types
    ''' get Nothing.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)> Public Overridable ReadOnly Property DefaultNewRowValue As Object
        Get
            If ValueType.IsValueType Then
                Return Activator.CreateInstance(ValueType)
            Else
                Return Nothing
            End If
        End Get
    End Property


    ''' <summary>
    ''' When True, PaintContent narrows the text area by 20 pixels to leave room for the button.
    ''' </summary>
    <Description("Indica si la celda mostrará un botón asociado al campo de edición")>
    Public Property ShowButton As Boolean
        Get
            Return _ShowButton
        End Get
        Set(value As Boolean)
            _ShowButton = value
        End Set
    End Property

    <Description("Indica si el obligatorio que el usuario rellene los datos de la celda")>
    <Category("Comportamiento")>
    <DefaultValue(False)>
    Public Property IsRequired As Boolean
        Get
            Return _IsRequired
        End Get
        Set(value As Boolean)
            _IsRequired = value
        End Set
    End Property

    ''' <summary>
    ''' A read-only cell paints with the style's ReadonlyBackColor when that colour is set.
    ''' </summary>
    <Description("Indica si el usuario podrá modificar el contenido de la celda")>
    <Category("Comportamiento")>
    <DefaultValue(False)>
    Public Property [ReadOnly] As Boolean
        Get
            Return _ReadOnly
        End Get
        Set(value As Boolean)
            _ReadOnly = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)> Public Property Tag As Object
        Get
            Return _Tag
        End Get
        Set(ByVal Value As Object)
            _Tag = Value
        End Set
    End Property

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' The text PaintContent draws. Nothing gives an empty string.
    ''' </summary>
    Public Overridable Function FormattedValue() As String
        If Value Is Nothing Then Return String.Empty
        Return Value.ToString
    End Function

#End Region

#Region " Paint Methods "
    ''' <summary>
    ''' The read-only colour replaces CellStyle.BackColor only when it is set.
    ''' </summary>
    Protected Overridable Sub PaintBackground(ByVal Graphics As System.Drawing.Graphics, ByVal CellBounds As System.Drawing.Rectangle, ByVal CellStyle As DGVCellStyle)
        Dim BackColor As System.Drawing.Color = CellStyle.BackColor
        If [ReadOnly] AndAlso CellStyle.ReadonlyBackColor <> System.Drawing.Color.Empty Then
            BackColor = CellStyle.ReadonlyBackColor
        End If
        Using BackBrush As New System.Drawing.SolidBrush(BackColor)
            Graphics.FillRectangle(BackBrush, CellBounds)
        End Using
    End Sub
    Protected Overridable Sub PaintBorder(ByVal Graphics As System.Drawing.Graphics, ByVal CellBounds As System.Drawing.Rectangle, ByVal CellStyle As DGVCellStyle)
        ' BorderStyles Inherit (0) and None (1) draw nothing; only Solid, Dash and Dots reach the
        ' pen.
        If CellStyle.BorderStyle <= DGVCellStyle.BorderStyles.None Then Exit Sub
        Using BorderPen As New System.Drawing.Pen(System.Drawing.Color.Black, 1.0F)
            ' Subtracting 2 maps Solid 2, Dash 3 and Dots 4 onto DashStyle Solid 0, Dash 1 and Dot
            ' 2.
            BorderPen.DashStyle = CType(CellStyle.BorderStyle - 2, System.Drawing.Drawing2D.DashStyle)
            ' Only the top and bottom edges are drawn, so side-by-side cells get no vertical line
            ' between them.
            Graphics.DrawLine(BorderPen, CellBounds.X, CellBounds.Top, CellBounds.Right, CellBounds.Top)
            Graphics.DrawLine(BorderPen, CellBounds.X, CellBounds.Bottom, CellBounds.Right, CellBounds.Bottom)
        End Using
    End Sub
    Protected Overridable Sub PaintContent(ByVal Graphics As System.Drawing.Graphics, ByVal CellBounds As System.Drawing.Rectangle, ByVal CellStyle As DGVCellStyle)
        If DrawErrorIcon Then
            ' '/' yields a Double: Top 40 and Height 25 give 44.5, which the conversion to Integer
            ' rounds to the even 44. The icon's left edge sits 19 pixels inside the cell's right
            ' edge.
            Dim y As Integer = CellBounds.Top + (CellBounds.Height / 2) - 8
            Select Case ErrorKind
                Case MessageKind.Info : Graphics.DrawImage(DataGrid.InfoIcon, CellBounds.Right - 19, y)
                Case MessageKind.Warning : Graphics.DrawImage(DataGrid.WarningIcon, CellBounds.Right - 19, y)
                Case MessageKind.Error : Graphics.DrawImage(DataGrid.ErrorIcon, CellBounds.Right - 19, y)
            End Select
        End If

        Using sf As New System.Drawing.StringFormat
            ' LineLimit lays out only whole lines, so text too tall for the rectangle drops its
            ' last partial line instead of showing it cut off.
            sf.FormatFlags = sf.FormatFlags Or System.Drawing.StringFormatFlags.LineLimit
            Select Case CellStyle.Align
                Case DGVContentAlignment.TopLeft
                    sf.LineAlignment = System.Drawing.StringAlignment.Near
                    sf.Alignment = System.Drawing.StringAlignment.Near
                Case DGVContentAlignment.TopCenter
                    sf.LineAlignment = System.Drawing.StringAlignment.Near
                    sf.Alignment = System.Drawing.StringAlignment.Center
                Case DGVContentAlignment.TopRight
                    sf.LineAlignment = System.Drawing.StringAlignment.Near
                    sf.Alignment = System.Drawing.StringAlignment.Far
                ' NotSet is drawn as MiddleLeft.
                Case DGVContentAlignment.MiddleLeft, DGVContentAlignment.NotSet
                    sf.LineAlignment = System.Drawing.StringAlignment.Center
                    sf.Alignment = System.Drawing.StringAlignment.Near
                Case DGVContentAlignment.MiddleCenter
                    sf.LineAlignment = System.Drawing.StringAlignment.Center
                    sf.Alignment = System.Drawing.StringAlignment.Center
                Case DGVContentAlignment.MiddleRight
                    sf.LineAlignment = System.Drawing.StringAlignment.Center
                    sf.Alignment = System.Drawing.StringAlignment.Far
                Case DGVContentAlignment.BottomLeft
                    sf.LineAlignment = System.Drawing.StringAlignment.Far
                    sf.Alignment = System.Drawing.StringAlignment.Near
                Case DGVContentAlignment.BottomCenter
                    sf.LineAlignment = System.Drawing.StringAlignment.Far
                    sf.Alignment = System.Drawing.StringAlignment.Center
                Case DGVContentAlignment.BottomRight
                    sf.LineAlignment = System.Drawing.StringAlignment.Far
                    sf.Alignment = System.Drawing.StringAlignment.Far
            End Select

            ' Text is drawn for column-attached cells and for every row except the new row, so the
            ' new row shows only background, border and any error icon.
            If ParentColumn IsNot Nothing OrElse (CellCollection IsNot Nothing AndAlso Not CellCollection.Row.IsNewRow) Then
                Const separation As Integer = 20
                ' Space is reserved whenever an error text exists, not only while the icon is
                ' shown, so the text does not shift during blinking. CellBounds is a structure
                ' passed ByVal, so the caller's rectangle is unchanged.
                If TextoError <> String.Empty Then CellBounds.Width -= separation
                If ShowButton Then CellBounds.Width -= separation

                ' Example: width 100 with an error and a button shrinks to 60, giving a text
                ' rectangle 54 wide, inset 2 pixels from the left and top.
                Dim TextRect As New Rectangle(CellBounds.X + 2, CellBounds.Y + 2, CellBounds.Width - 6, CellBounds.Height - 4)
                Using ForeBrush As New System.Drawing.SolidBrush(CellStyle.ForeColor)
                    Graphics.DrawString(FormattedValue, CellStyle.Font, ForeBrush, TextRect, sf)
                End Using
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Later layers paint over earlier ones: background, then border lines, then icon and text.
    ''' </summary>
    Public Overridable Sub Paint(ByVal Graphics As System.Drawing.Graphics, ByVal CellBounds As System.Drawing.Rectangle, ByVal CellStyle As DGVCellStyle)
        PaintBackground(Graphics, CellBounds, CellStyle)
        PaintBorder(Graphics, CellBounds, CellStyle)
        PaintContent(Graphics, CellBounds, CellStyle)
    End Sub

    Private Delegate Sub InvalidateCallBack()
    Private Sub Blink()
        For n As Integer = 0 To 7
            ' The phase follows the step, not the last phase, and is set before its repaint: the
            ' last step (7) repaints the icon shown, whichever of two blinks ends last.
            ErrorVisible = (n Mod 2 = 1)
            Dim DoInvalidate As New InvalidateCallBack(AddressOf Invalidate)
            ' The blink runs on its own thread, so the repaint is handed to the grid's thread.
            Dim Grid As DGV = DataGrid
            ' BeginInvoke is used only when the grid has a live handle and the call comes from
            ' another thread; otherwise the repaint runs directly on the blink thread. BeginInvoke
            ' does not wait, so the sleep alone sets the pace of each step.
            If Grid IsNot Nothing AndAlso Grid.IsHandleCreated AndAlso Not Grid.IsDisposed AndAlso Grid.InvokeRequired Then
                Grid.BeginInvoke(DoInvalidate)
            Else
                DoInvalidate.Invoke()
            End If
            Thread.Sleep(500)
        Next
    End Sub

    ''' <summary>
    ''' Repaints the whole owning row. A cell that is not in a row repaints nothing.
    ''' </summary>
    Private Sub Invalidate()
        If CellCollection IsNot Nothing Then
            CellCollection.Row.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' While the grid's UpdateCount is above zero nothing happens here, so batched changes raise no
    ''' per-cell notifications. Otherwise the row is repainted, the grid is told which cell changed,
    ''' and then it refreshes the summary for this column.
    ''' </summary>
    Private Sub UpdateSummary()
        If CellCollection IsNot Nothing AndAlso
            CellCollection.Row.DataGrid IsNot Nothing AndAlso
            CellCollection.Row.DataGrid.UpdateCount <= 0 Then
            CellCollection.Row.Invalidate()

            If DataGrid IsNot Nothing Then
                DataGrid.DoCellValueChanged(ColumnIndex, RowIndex)
            End If

            If DataGrid IsNot Nothing Then
                DataGrid.DoUpdateSummaryCell(ColumnIndex)
            End If
        End If
    End Sub
#End Region

#Region "IDisposable Support"
    Private disposedValue As Boolean ' Para detectar llamadas redundantes

    ''' <summary>
    ''' Disposes only the cell's own style, and with it that style's font. The flag makes later
    ''' calls skip the release.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
                If _Style IsNot Nothing Then
                    _Style.Dispose()
                    _Style = Nothing
                End If
            End If
        End If
        disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region " Clone Method "
    Public Overridable Function Clone() As Object Implements System.ICloneable.Clone
        ' Builds the copy through the runtime type's public parameterless constructor, so each
        ' subclass needs one. Only ShowButton, ReadOnly and IsRequired are copied; the clone
        ' starts in no row, with its default value and no style, error or tag.
        Dim Result As DGVCell = CType(Me.GetType.GetConstructor(New Type() {}).Invoke(Nothing), DGVCell)
        Result.ShowButton = ShowButton
        Result.ReadOnly = [ReadOnly]
        Result.IsRequired = IsRequired
        Return Result
    End Function
#End Region

End Class
End Namespace
