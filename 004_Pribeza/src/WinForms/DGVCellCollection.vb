' Holds the cells of one DGVRow and keeps each cell's CellCollection back-reference in step with
' membership, repainting the row after every change. Adding, inserting, clearing and removing are
' refused once the row belongs to a grid. The Friend Add and RemoveAt overloads skip that check
' when ThrowEx is False. Replacing a cell by index is still allowed inside a grid.
Namespace WinForms
Public Class DGVCellCollection
    Inherits ObjectModel.Collection(Of DGVCell)

#Region " Private Members "
    ''' <summary>
    ''' The owning row. Its DataGrid decides whether the collection may still change, and its
    ''' Invalidate repaints after each change.
    ''' </summary>
    Friend Row As DGVRow
#End Region

#Region " Constructor "
    Public Sub New(ByVal Row As DGVRow)
        MyBase.New()
        Me.Row = Row
    End Sub
#End Region

#Region " Columns Property "
    Default Public Overloads Property Item(ByVal Index As Integer) As DGVCell
        Get
            Return MyBase.Item(Index)
        End Get
        Set(ByVal Value As DGVCell)
            ' Nothing is refused, as is an index at or past Count. Assigning the cell already in
            ' that slot changes nothing.
            If Value Is Nothing Then Throw New ArgumentException("El valor de la Columna no puede ser Nulo")
            If Index >= Count Then Throw New ArgumentException("El índice indicado no existe en la colección")
            If Not Value.Equals(Item(Index)) Then
                ' The old cell is detached before the new one takes its slot and is attached.
                MyBase.Item(Index).CellCollection = Nothing
                MyBase.Item(Index) = Value
                MyBase.Item(Index).CellCollection = Me
                Row.Invalidate()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Picks the cell at the column's ColumnIndex, so cell order must follow column order.
    ''' </summary>
    Default Public Overloads Property Item(ByVal Column As DgvColumn) As DGVCell
        Get
            Return MyBase.Item(Column.ColumnIndex)
        End Get
        Set(ByVal Value As DGVCell)
            Me.Item(Column.ColumnIndex) = Value
        End Set
    End Property

    Friend Overloads Sub Add(ByVal Item As DGVCell, ByVal ThrowEx As Boolean)
        If ThrowEx AndAlso Row.DataGrid IsNot Nothing Then
            Throw New InvalidOperationException("Esta colección ya pertenece a un control DataGridView. Ya no se permite esta operación.")
        End If
        MyBase.Add(Item)
        Item.CellCollection = Me
        Row.Invalidate()
    End Sub

    Public Overloads Sub Add(ByVal item As DGVCell)
        Add(item, True)
    End Sub

    Public Overloads Sub Insert(ByVal index As Short, ByVal Item As DGVCell)
        If Row.DataGrid IsNot Nothing Then
            Throw New InvalidOperationException("Esta colección ya pertenece a un control DataGridView. Ya no se permite esta operación.")
        End If
        MyBase.Insert(index, Item)
        Item.CellCollection = Me
        Row.Invalidate()
    End Sub

    Public Overloads Sub Clear()
        If Row.DataGrid IsNot Nothing Then
            Throw New InvalidOperationException("Esta colección ya pertenece a un control DataGridView. Ya no se permite esta operación.")
        End If
        ' Each cell's back-reference is cleared first, so no cell still points to this row after
        ' the clear.
        For Each Cell As DGVCell In Me
            Cell.CellCollection = Nothing
        Next
        MyBase.Clear()
        Row.Invalidate()
    End Sub

    Public Overloads Function Remove(ByVal item As DGVCell) As Boolean
        ' A cell that is not in the collection returns False before the grid check, so this case
        ' never throws.
        If Not Contains(item) Then Return False
        If Row.DataGrid IsNot Nothing Then
            Throw New InvalidOperationException("Esta colección ya pertenece a un control DataGridView. Ya no se permite esta operación.")
        End If
        If Not MyBase.Remove(item) Then Return False
        item.CellCollection = Nothing
        Row.Invalidate()
        Return True
    End Function

    Friend Overloads Sub RemoveAt(ByVal Index As Integer, ByVal ThrowEx As Boolean)
        If ThrowEx AndAlso Row.DataGrid IsNot Nothing Then
            Throw New InvalidOperationException("Esta colección ya pertenece a un control DataGridView. Ya no se permite esta operación.")
        End If
        ' The cell is detached before removal, while the index still points at it.
        Me.Item(Index).CellCollection = Nothing
        MyBase.RemoveAt(Index)
        Row.Invalidate()
    End Sub

    Public Overloads Sub RemoveAt(ByVal Index As Integer)
        RemoveAt(Index, True)
    End Sub

#End Region

End Class
End Namespace
