' Holds a grid's rows in display order and keeps the placeholder row for user entry as the last
' item. Adds go before the placeholder, removals refuse it, and sorting leaves it out. Every add,
' insert or replace sets the row's back-reference and runs NormalizeRow so its cell count matches
' the grid's columns. Most mutations then refresh the column summaries and ask the grid for layout
' and repaint. List changes happen under SyncLock Me, and the grid calls for layout, repaint and
' restarting an edit mostly follow after the lock is released. When the affected row is the grid's
' current row, editing is cancelled first and in several paths resumed afterwards.
Namespace WinForms
Public Class DGVRowCollection
    Implements IList(Of DGVRow)

    ''' <summary>
    ''' Owning grid, fixed at construction; every method assumes it is set.
    ''' </summary>
    Private ReadOnly DGV As DGV
    ''' <summary>
    ''' Backing list whose order is the display order; DGVRow.RowIndex is computed from its IndexOf.
    ''' </summary>
    Private ReadOnly Internal As List(Of DGVRow)
    Friend Sub New(DataGrid As DGV)
        Internal = New List(Of DGVRow)
        Me.DGV = DataGrid
    End Sub

    Friend Sub UpdateSummary()
        ' Recomputes the summary cell of each column index in turn through the grid; nothing
        ' happens when there is no grid.
        If DataGrid Is Nothing Then Exit Sub
        SyncLock Me
            For i = 0 To DataGrid.Columns.Count - 1
                DataGrid.DoUpdateSummaryCell(i)
            Next
        End SyncLock
    End Sub

    Friend Sub Sort(ByVal ColumnIndex As Integer, Direction As System.ComponentModel.ListSortDirection)

        ' An empty collection yields an empty array, because the upper bound is -1. The
        ' placeholder for new entries stays out of the sort, so it is still last afterwards.
        Dim Nueva As DGVRow = Me.NewRow
        ' Sized to leave out the placeholder: with 5 rows where the last is the placeholder, the
        ' upper bound is 5-1-1 = 3, so rows 0 to 3 are copied and sorted, and the placeholder is
        ' appended again below.
        Dim arreglo(Me.Count - 1 - If(Nueva Is Nothing, 0, 1)) As DGVRow
        Internal.CopyTo(0, arreglo, 0, arreglo.Length)

        Dim Comp = New RowsComparer(ColumnIndex, Direction)

        ' Array.Sort is not stable, so rows that RowsComparer ranks equal may change their
        ' relative order.
        Array.Sort(arreglo, Comp)

        SyncLock Me
            ' The list is rebuilt from the sorted array while holding the lock, so readers that
            ' take the same lock never see a half-filled list.
            Internal.Clear()
            For Each Fila In arreglo
                Internal.Add(Fila)
            Next
            If Nueva IsNot Nothing Then Internal.Add(Nueva)
        End SyncLock

        DataGrid.Invalidate()
    End Sub

    ''' <summary>
    ''' Pads a row up to the grid's column count with clones of each column's CellTemplate, then
    ''' trims surplus trailing cells. Existing cells keep their values. With 3 columns, a row
    ''' holding 1 cell and Values {"a","b","c"}, cells 1 and 2 are created with "b" and "c", and "a"
    ''' is ignored because position 0 already exists.
    ''' </summary>
    Public Sub NormalizeRow(Item As DGVRow, ParamArray Values() As Object)
        For i As Short = 0 To CShort(DGV.Columns.Count - 1)
            Dim Columna As DgvColumn = DGV.Columns(i)
            If Item.Cells.Count <= i Then
                Dim Celda As DGVCell = DirectCast(Columna.CellTemplate.Clone, DGVCell)
                If Values.Length > i Then
                    Celda.Value = Values(i)
                End If
                Item.Cells.Add(Celda, False)
            End If
        Next
        Do While Item.Cells.Count > DGV.Columns.Count
            Item.Cells.RemoveAt(Item.Cells.Count - 1, False)
        Loop
        ' Repaints only when the row belongs to this grid; a detached row has no DataGrid, so the
        ' call is skipped for it.
        If DataGrid.Equals(Item.DataGrid) Then
            DGV.Invalidate()
        End If
    End Sub

    Friend Sub Dispose()
        SyncLock Me
            ' Disposing a row releases its own default style; the list is emptied afterwards.
            For Each Fila In Me
                Fila.Dispose()
            Next
            Internal.Clear()
        End SyncLock
    End Sub



#Region "Asegurador de nueva fila"
    Friend Sub EnsureNewRow()
        ' While the grid's Initializing counter is above zero, the placeholder is neither added
        ' nor removed.
        If DataGrid.Initializing > 0 Then Exit Sub
        ' Keeps placeholder presence in step with AllowUserToAddRows: removes it when adding is
        ' not allowed, creates it when allowed and missing.
        If Not DGV.AllowUserToAddRows Then
            If HasNewRow Then
                RemoveNewRow()
            End If
        Else
            If Not HasNewRow Then
                AddNewRow()
            End If
        End If
    End Sub

    Friend ReadOnly Property HasNewRow As Boolean
        Get
            ' Only the last row is inspected, so a row flagged as new anywhere else is not
            ' recognised as the placeholder.
            If Count = 0 Then
                Return False
            Else
                Return Item(Count - 1).IsNewRow
            End If
        End Get
    End Property

    Friend ReadOnly Property NewRow As DGVRow
        Get
            If HasNewRow = False Then
                Return Nothing
            Else
                Return Item(Count - 1)
            End If
        End Get
    End Property
#End Region

    Public Sub MoveRowUp(RowIndex As Integer)
        Dim FueEnEdicion As Boolean = False
        SyncLock Me
            ' Any index outside 0..Count-1 is rejected; moving the first row up is a no-op.
            If (RowIndex < 0 OrElse RowIndex >= Count) Then
                Throw New ArgumentException("El parámetro RowIndex está fuera del intervalo esperado.")
            End If
            If RowIndex = 0 Then Exit Sub
            ' The placeholder must stay last, so it never moves up.
            If Item(RowIndex).IsNewRow Then Exit Sub
            'anulamos la edicion si esta activada
            If DataGrid.Row = RowIndex Then
                ' When the current row is being edited, the edit is cancelled before the move and
                ' reopened afterwards on the row's new position, Row - 1.
                FueEnEdicion = DataGrid.Contenido.IsOnEdit
                If FueEnEdicion Then DataGrid.CancelEdit()
            End If
            Dim ThisRow = Item(RowIndex)
            Internal.RemoveAt(RowIndex)
            Internal.Insert(RowIndex - 1, ThisRow)
        End SyncLock
        DGV.PerformLayout()
        DGV.Invalidate()
        If FueEnEdicion Then
            DataGrid.Row -= 1
            DataGrid.EnsureVisible(DataGrid.Column, DataGrid.Row)
            DataGrid.BeginEdit()
        End If
    End Sub
    Public Sub MoveRowDown(RowIndex As Integer)
        Dim FueEnEdicion As Boolean = False
        SyncLock Me
            If (RowIndex < 0 OrElse RowIndex >= Count) Then
                Throw New ArgumentException("El parámetro RowIndex está fuera del intervalo esperado.")
            End If
            ' The last row cannot move down, and neither can the row directly above the
            ' placeholder: with 4 rows and the placeholder at 3, MoveRowDown(2) returns without
            ' change.
            If RowIndex >= Count - 1 Then Exit Sub
            If Item(RowIndex + 1).IsNewRow Then Exit Sub
            'anulamos la edicion si esta activada
            If DataGrid.Row = RowIndex Then
                FueEnEdicion = DataGrid.Contenido.IsOnEdit
                If FueEnEdicion Then DataGrid.CancelEdit()
            End If
            Dim ThisRow = Item(RowIndex)
            Internal.RemoveAt(RowIndex)
            Internal.Insert(RowIndex + 1, ThisRow)
        End SyncLock
        DGV.PerformLayout()
        DGV.Invalidate()
        If FueEnEdicion Then
            ' The grid's current row follows the moved row one position down before the editor is
            ' reopened.
            DataGrid.Row += 1
            DataGrid.EnsureVisible(DataGrid.Column, DataGrid.Row)
            DataGrid.BeginEdit()
        End If
    End Sub

    Public ReadOnly Property DataGrid As DGV
        Get
            Return DGV
        End Get
    End Property

#Region "Clear, Add, Insert"
#Region "Add"
    Public Sub Add(item As DGVRow) Implements ICollection(Of DGVRow).Add
        SyncLock Me
            ' Rows go in front of the placeholder: with 3 rows and the placeholder at index 2, the
            ' new row is inserted at 2 and the placeholder moves to 3.
            If Me.HasNewRow Then
                Internal.Insert(Count - 1, item)
            Else
                Internal.Add(item)
            End If
            ' The back-reference is set before NormalizeRow because NormalizeRow repaints only
            ' when the row's DataGrid, which comes from RowCollection, is this grid.
            item.RowCollection = Me
            NormalizeRow(item)
        End SyncLock
        UpdateSummary()
        DGV.PerformLayout()
    End Sub


    ''' <summary>
    ''' Añade una fila a la cuadricula
    ''' </summary>
    Public Function Add(ParamArray Values() As Object) As Integer
        Dim Res As New DGVRow With {.RowCollection = Me}
        Dim Num As Integer
        SyncLock Me
            ' Num is the index the new row ends up at: the placeholder's old position when one
            ' exists, otherwise the end of the list.
            If Me.HasNewRow Then
                Num = Me.Count - 1
                Internal.Insert(Count - 1, Res)
            Else
                Num = Me.Count
                Internal.Add(Res)
            End If
            NormalizeRow(Res, Values)
        End SyncLock
        UpdateSummary()
        DGV.PerformLayout()
        Return Num
    End Function

    ''' <summary>
    ''' Añade la cantidad especificada de filas en blanco
    ''' </summary>
    Public Sub Add(Copies As Integer)
        SyncLock Me
            ' Adds nothing when Copies is zero or negative; each blank row is placed in front of
            ' the placeholder like single adds.
            For i = 1 To Copies
                Dim Res As New DGVRow With {.RowCollection = Me}
                If Me.HasNewRow Then
                    Internal.Insert(Count - 1, Res)
                Else
                    Internal.Add(Res)
                End If
                NormalizeRow(Res)
            Next
        End SyncLock
        DGV.PerformLayout()
    End Sub

    ''' <summary>
    ''' Añade una nueva fila en blanco y devuelve el objeto DGVRow
    ''' </summary>
    Public Function Add() As DGVRow
        Dim Res As New DGVRow
        SyncLock Me
            If Me.HasNewRow Then
                Internal.Insert(Count - 1, Res)
            Else
                Internal.Add(Res)
            End If
            Res.RowCollection = Me
            NormalizeRow(Res)
        End SyncLock
        DGV.PerformLayout()
        Return Res
    End Function

    Private Sub AddNewRow()
        Dim Res As New DGVRow
        SyncLock Me
            ' Appended at the very end, and flagged as the placeholder only after normalizing and
            ' layout, so during those steps it counts as an ordinary row.
            Internal.Add(Res)
            Res.RowCollection = Me
            NormalizeRow(Res)
        End SyncLock
        DGV.PerformLayout()
        Res.IsNewRow = True
    End Sub
#End Region

    ''' <summary>
    ''' Quita la nueva fila en blanco
    ''' </summary>
    Private Sub RemoveNewRow()
        Dim IndexRow = Count - 1
        ' Whether an editor was open is recorded before cancelling, so editing can be restarted on
        ' the clamped row afterwards.
        Dim FueEnEdicion As Boolean = DataGrid.Contenido.EditorControl IsNot Nothing
        If DataGrid.Row = IndexRow Then
            DataGrid.CancelEdit()
        End If
        SyncLock Me
            Item(IndexRow).RowCollection = Nothing
            Internal.RemoveAt(IndexRow)
        End SyncLock
        UpdateSummary()
        DGV.PerformLayout()
        DGV.Invalidate()
        ' Pulls the current row back into range: with 4 rows and Row 3 on the placeholder, removal
        ' leaves 3 rows and Row becomes 2.
        If DataGrid.Row >= Count AndAlso Count > 0 Then DataGrid.Row = Count - 1
        If FueEnEdicion Then DataGrid.BeginEdit()
    End Sub

    Public Sub Clear() Implements ICollection(Of DGVRow).Clear
        Clear(True)
    End Sub

    Public Sub Clear(UpdateDataIds As Boolean)
        ' The edit is cancelled before the rows are detached.
        DataGrid.CancelEdit()
        SyncLock Me
            For Each Fila In Me
                ' With UpdateDataIds, every row, including the placeholder, is handed to the
                ' grid's deleted list before being detached.
                If UpdateDataIds AndAlso DGV IsNot Nothing Then
                    DGV.AddRowToDeletedList(Fila)
                End If
                Fila.RowCollection = Nothing
            Next
            Internal.Clear()
        End SyncLock
        ' The placeholder is recreated only when the grid allows user additions; the current
        ' position is then reset to row 0, column 0.
        EnsureNewRow()
        DataGrid.FilaActual = 0
        DataGrid.ColumnaActual = 0
        If UpdateDataIds AndAlso DGV IsNot Nothing Then
            ' The enclosing form is flagged as modified only when the grid asks for it and the
            ' form is a DataForm.
            If DGV.MarkFormAsModified Then
                Dim Formulario As Form = DGV.FindForm

                If Formulario IsNot Nothing Then
                    If Tools.FindType(Formulario, GetType(DataForm)) Then
                        DirectCast(Formulario, DataForm).Modified = True
                    End If
                End If
            End If
        End If
        UpdateSummary()
        DGV.PerformLayout()
        DGV.Invalidate()
    End Sub

    Public Sub Insert(index As Integer, item As DGVRow) Implements IList(Of DGVRow).Insert

        SyncLock Me
            ' Appending after the placeholder is refused; any index up to the placeholder's own
            ' inserts in front of it, and an index above Count is rejected by List.Insert.
            If Me.HasNewRow AndAlso index = Count Then
                Throw New InvalidOperationException("No se puede insertar ninguna fila despues de una fila nueva sin confirmar")
            End If
            Internal.Insert(index, item)
            item.RowCollection = Me
            NormalizeRow(item)
        End SyncLock
        UpdateSummary()
        DGV.PerformLayout()
    End Sub


    ''' <summary>
    ''' Inserta una nueva fila en blanco en la posición indicada y devuelve la fila
    ''' </summary>
    ''' <param name="Index">Indice</param>
    Public Function Insert(Index As Integer) As DGVRow
        Dim item As New DGVRow
        Insert(Index, item)
        Return item
    End Function

#End Region

    Default Public Property Item(index As Integer) As DGVRow Implements IList(Of DGVRow).Item
        Get
            Return Internal(index)
        End Get
        Set(value As DGVRow)
            SyncLock Me
                If value Is Nothing Then Throw New ArgumentNullException("Item Value")
                ' Assigning the row that is already there is a no-op; otherwise the old row is
                ' detached and the new one attached and normalized in its place.
                If value.Equals(Internal.Item(index)) Then Exit Property
                ' An edit in progress on the replaced position is cancelled so the editor does not
                ' stay bound to the departing row.
                If DGV.IsOnEdit AndAlso DGV.Row = index Then
                    DGV.CancelEdit()
                End If
                Internal(index).RowCollection = Nothing
                Internal(index) = value
                value.RowCollection = Me
                NormalizeRow(value)
            End SyncLock
            UpdateSummary()
            DGV.PerformLayout()
        End Set
    End Property

#Region "Enumeradores"
    Public Sub RemoveAt(index As Integer) Implements IList(Of DGVRow).RemoveAt
        Dim FueEnEdicion As Boolean
        SyncLock Me
            ' The placeholder cannot be removed this way; only RemoveNewRow, through EnsureNewRow,
            ' takes it out.
            If Me.HasNewRow AndAlso index = Count - 1 Then
                Throw New InvalidOperationException("La nueva fila sin confirmar no se puede eliminar.")
            End If

            FueEnEdicion = DataGrid.Contenido.EditorControl IsNot Nothing

            If DataGrid.Row = index Then
                DataGrid.CancelEdit()
            End If
            Me(index).RowCollection = Nothing
            Internal.RemoveAt(index)
        End SyncLock
        UpdateSummary()
        DGV.PerformLayout()
        DGV.Invalidate()
        ' Keeps the current row in range: with 5 rows and Row 4, RemoveAt(4) leaves 4 rows and
        ' sets Row to 3; removing the last remaining row sets Row to -1.
        If DataGrid.Row >= Count Then
            DataGrid.Row = Count - 1
        End If
        If FueEnEdicion Then DataGrid.BeginEdit()
    End Sub

    Public Function GetEnumerator() As IEnumerator(Of DGVRow) Implements IEnumerable(Of DGVRow).GetEnumerator
        Return Internal.GetEnumerator
    End Function

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Internal.GetEnumerator
    End Function
#End Region

    Public ReadOnly Property Count As Integer Implements ICollection(Of DGVRow).Count
        Get
            Return Internal.Count
        End Get
    End Property

    Private ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of DGVRow).IsReadOnly
        Get
            Return False
        End Get
    End Property

    Public Sub CopyTo(array() As DGVRow, arrayIndex As Integer) Implements ICollection(Of DGVRow).CopyTo
        Internal.CopyTo(array, arrayIndex)
    End Sub


    Public Function Remove(item As DGVRow) As Boolean Implements ICollection(Of DGVRow).Remove
        SyncLock Me
            ' The placeholder is matched by Equals against the last row and refused.
            If Me.HasNewRow AndAlso Me.Item(Count - 1).Equals(item) Then
                Throw New InvalidOperationException("La nueva fila sin confirmar no se puede eliminar.")
            End If
            If DataGrid.Row = item.RowIndex Then
                DataGrid.CancelEdit()
            End If
            ' A row not in the list returns False before any summary, layout or repaint work.
            If Internal.Remove(item) = False Then Return False
            item.RowCollection = Nothing
        End SyncLock
        UpdateSummary()
        DGV.PerformLayout()
        DGV.Invalidate()

        If Count > 0 Then
            If DataGrid.Row >= Count Then DataGrid.Row = Count - 1
            ' Editing restarts only when the grid has focus and at least one row is left.
            If DataGrid.Focused Then
                DataGrid.BeginEdit()
            End If
        End If
        Return True
    End Function

    Public Function Contains(item As DGVRow) As Boolean Implements ICollection(Of DGVRow).Contains
        Return Internal.Contains(item)
    End Function
    ''' <summary>
    ''' Linear search; DGVRow.RowIndex relies on it, so each RowIndex read costs one scan of the
    ''' list.
    ''' </summary>
    Public Function IndexOf(item As DGVRow) As Integer Implements IList(Of DGVRow).IndexOf
        Return Internal.IndexOf(item)
    End Function

End Class
End Namespace
