' Keeps the ordered list of DgvColumn objects for one DGV grid, exposing it as an IList and as the
' BaseCollection list through the same internal ArrayList. Add, Insert, Remove, RemoveAt and Clear
' keep each column's ColumnCollection back-reference in step, and then ask the grid to lay out and
' repaint after the lock is released. When a column is added or inserted, each existing row is
' passed to the grid's NormalizeRow. PerformLayout computes widths for auto-sized columns, assigns
' every visible column its Left offset, and records the total width and whether a totals row is
' needed.
Imports System.ComponentModel
Namespace WinForms
Public NotInheritable Class DGVColumnCollection : Inherits System.Windows.Forms.BaseCollection : Implements System.Collections.IList
	''' <summary>
	''' Internal is the storage behind both the IList members and the BaseCollection List override;
	''' all mutations lock on the collection itself.
	''' </summary>
	Private ReadOnly DGV As DGV, Internal As New ArrayList
	''' <summary>Indica si el DataGrid deberá dibujar la fila de totales en su estado actual</summary>
	Friend ShowSummaryRow As Boolean = False
	''' <summary>Indica el ancho ocupado por todas las columnas incluidas en la colección</summary>
	Private _TotalWidth As Integer

	Friend Sub New(ByVal DataGrid As DGV)
		Me.DGV = DataGrid
	End Sub

	Public ReadOnly Property DataGrid As DGV
		Get
			Return Me.DGV
		End Get
	End Property

	Friend Property TotalWidth As Integer
		Get
			Return Me._TotalWidth
		End Get
		Set(ByVal Value As Integer)
			Me._TotalWidth = Value
		End Set
	End Property

	Friend Sub PerformLayout(ByVal Invalidate As Boolean)
		' Reset before the scan, so the totals row is shown only while at least one visible column
		' has ShowSummaryCell set.
		Me.ShowSummaryRow = False
		SyncLock Me
			' Space left for auto-sized columns after the fixed-width visible columns are
			' subtracted; it can become negative when those columns are wider than the grid.
			Dim RemainingWidth As Integer = Me.DataGrid.UsableWidth
			Dim TotalFillWeight As Integer = 0
			'Se crea una lista de columnas para poder operar sin problemas
			Dim ColumnasAutoDimensionables As New List(Of DgvColumn)
			For Each col As DgvColumn In Me
				If Not col.Visible Then Continue For
				'Hay columnas que pueden necesitar mostrar la fila de totales
				If col.ShowSummaryCell Then Me.ShowSummaryRow = True
				If col.AutoSizeColumn = DGVAutoSizeColumnTypes.NotSet Then
					'Si la columna no se redimensiona,
					'le restamos el ancho a la totalidad del control
					RemainingWidth -= col.Width
				Else
					'Hay una columna autodimensionada,
					'sumamos su peso al peso total
					TotalFillWeight += col.FillWeight
					'y añadimos la columna a la lista de autodimensiones
					ColumnasAutoDimensionables.Add(col)
				End If
			Next

			' Each column takes its weight's share of the space still left, then its weight is
			' removed from the total, so the last auto-sized column absorbs rounding. Example:
			' usable 500, fixed 100 and 50, fill weights 100 and 50 give 100*350/150 = 233, then
			' 50*117/50 = 117.
			For Each col As DgvColumn In ColumnasAutoDimensionables
				If col.Visible Then
					'Calculamos el ancho en función del ancho restante
					Dim NuevoAncho As Integer = CInt(col.FillWeight * RemainingWidth / TotalFillWeight)
					col.Ancho = NuevoAncho 'No se usa la propiedad Width, porque habría que llamar al método PerformLayout muchas veces
					' Once the space runs out, auto-sized columns are capped at 0 and then raised
					' back to their MinimumWidth, so the total can exceed the grid width.
					RemainingWidth = System.Math.Max(RemainingWidth, 0)
					If col.Ancho > RemainingWidth Then col.Ancho = RemainingWidth
					If col.Ancho < col.MinimumWidth Then col.Ancho = col.MinimumWidth

					RemainingWidth -= col.Ancho
					TotalFillWeight -= col.FillWeight
				End If
			Next

			'Calculamos el ancho total de las columnas visibles
			Me.TotalWidth = 0
			For Each col As DgvColumn In Me
				' Offsets are cumulative in collection order, and hidden columns take no space and
				' keep their previous Left.
				If col.Visible Then col.Left = Me.TotalWidth : Me.TotalWidth += col.Width
			Next
		End SyncLock
		If Invalidate Then Me.DataGrid.Invalidate()
	End Sub

	Friend Sub Dispose()
		SyncLock Me
			For Each Columna As DgvColumn In Me
				' Unlike Clear, this disposes each column as well as emptying the list.
				Columna.Dispose()
			Next
			Me.Internal.Clear()
		End SyncLock
	End Sub

	Private Function IListAdd(ByVal value As Object) As Integer Implements System.Collections.IList.Add
		Return Me.Add(DirectCast(value, DgvColumn))
	End Function

	Public Function Add(ByVal value As DgvColumn) As Integer
		Dim Pos As Integer
		SyncLock Me
			' A column can belong to only one collection, so it is first removed from its current
			' owner.
			If value.ColumnCollection IsNot Nothing Then
				'Si ya está en otro DataGrid 
				If Not value.ColumnCollection.Remove(value) Then Throw New ArgumentException("La columna ya está incluida en otro DataGrid")
			End If
			Pos = Me.Internal.Count
			Me.Internal.Add(value)
			value.ColumnCollection = Me
			' Each existing row is passed to NormalizeRow after the column is attached, so the
			' rows are processed with the new column count.
			For Each Fila As DGVRow In Me.DataGrid.Rows
				Me.DataGrid.Rows.NormalizeRow(Fila)
			Next
		End SyncLock
		Me.DGV.PerformLayout() : Me.DGV.Invalidate()
		Return Pos
	End Function

	Public Sub Clear() Implements System.Collections.IList.Clear
		SyncLock Me
			For Each Column As DgvColumn In Me.Internal
				' Columns are detached but not disposed, so they can be added to another grid.
				Column.ColumnCollection = Nothing
			Next
			Me.Internal.Clear()
		End SyncLock
		Me.DGV.PerformLayout() : Me.DGV.Invalidate()
	End Sub

	Private Function IListContains(ByVal value As Object) As Boolean Implements System.Collections.IList.Contains
		Return Me.Internal.Contains(value)
	End Function

	Public Function Contains(ByVal value As DgvColumn) As Boolean
		Return Me.Internal.Contains(value)
	End Function

	Public Overrides ReadOnly Property Count As Integer
		Get
			Return Me.Internal.Count
		End Get
	End Property

	Private Sub IListRemove(ByVal value As Object) Implements System.Collections.IList.Remove
		Call Me.Remove(DirectCast(value, DgvColumn))
	End Sub

	Public Function Remove(ByVal value As DgvColumn) As Boolean
		SyncLock Me
			' ColumnIndex is read while the column is still in the list; the value is not used
			' afterwards.
			Dim Pos As Integer = value.ColumnIndex
			Me.Internal.Remove(value)
			value.ColumnCollection = Nothing
		End SyncLock
		Me.DGV.PerformLayout() : Me.DGV.Invalidate()
		Return True
	End Function

	Private Function IListIndexOf(ByVal value As Object) As Integer Implements System.Collections.IList.IndexOf
		SyncLock Me
			Return Me.Internal.IndexOf(value)
		End SyncLock
	End Function

	Public Function IndexOf(ByVal value As DgvColumn) As Integer
		SyncLock Me
			Return Me.Internal.IndexOf(value)
		End SyncLock
	End Function

	Private Sub IListInsert(ByVal index As Integer, ByVal value As Object) Implements System.Collections.IList.Insert
		Me.Insert(index, DirectCast(value, DgvColumn))
	End Sub

	Public Sub Insert(ByVal index As Integer, ByVal item As DgvColumn)
		SyncLock Me
			If item.ColumnCollection IsNot Nothing Then
				'Si ya está en otro DataGrid 
				If Not item.ColumnCollection.Remove(item) Then Throw New ArgumentException("La columna ya está incluida en otro DataGrid")
			End If
			Me.Internal.Insert(index, item)
			item.ColumnCollection = Me
			For Each Fila As DGVRow In Me.DataGrid.Rows
				Me.DataGrid.Rows.NormalizeRow(Fila)
			Next
		End SyncLock
		Me.DGV.PerformLayout() : Me.DGV.Invalidate()
	End Sub

	Private Property IListItem(ByVal index As Integer) As Object Implements System.Collections.IList.Item
		Get
			Return Me.Internal.Item(index)
		End Get
		Set(ByVal value As Object)
			' Columns can be replaced only through Remove and Insert, which maintain the
			' back-reference.
			Throw New NotSupportedException
		End Set
	End Property

	Public Default ReadOnly Property Item(ByVal index As Integer) As DgvColumn
		Get
			Return Me.Internal.Item(index)
		End Get
	End Property

	Public Sub RemoveAt(ByVal index As Integer) Implements System.Collections.IList.RemoveAt
		SyncLock Me
			' Indexes at or past Count throw ArgumentException here; negative indexes reach
			' ArrayList, which throws ArgumentOutOfRangeException.
			If index >= Me.Count Then Throw New ArgumentException("El índice indicado no existe en la colección")
			Me.Internal.Item(index).ColumnCollection = Nothing
			Me.Internal.RemoveAt(index)
		End SyncLock
		Me.DGV.PerformLayout() : Me.DGV.Invalidate()
	End Sub

	Private ReadOnly Property IListIsFixedSize As Boolean Implements System.Collections.IList.IsFixedSize
		Get
			Return False
		End Get
	End Property

	Private ReadOnly Property IListIsReadOnly As Boolean Implements System.Collections.IList.IsReadOnly
		Get
			Return False
		End Get
	End Property

	Protected Overrides ReadOnly Property List As System.Collections.ArrayList
		Get
			Return Me.Internal
		End Get
	End Property
End Class
End Namespace
