Imports System.Collections.Generic
Imports System.ComponentModel

Namespace WinForms
''' <summary>
''' This class will handle how our rows are to be sorted.
''' </summary>
Friend Class RowsComparer: Implements IComparer(Of DGVRow)
    ''' <summary>
    ''' Column to be sorted.
    ''' </summary>
    Private ReadOnly Column As Integer

    ''' <summary>
    ''' Comparator object to be used for performing the comparing during sort.
    ''' </summary>
    Private Comparer As New System.Collections.Comparer(System.Globalization.CultureInfo.CurrentCulture)

    ''' <summary>
    ''' Direction the column is to be sorted in.
    ''' </summary>
    Private ReadOnly Ascending As Boolean

    ''' <summary>
    ''' Constructor for a RowsComparer object.
    ''' </summary>
    ''' <param name="Column">The column to be sorted.</param>
    ''' <param name="Direction">The direction to sort this column.</param>
    Public Sub New(ByVal Column As Integer, ByVal Direction As ListSortDirection)
        ' Used as a cell index, so it must be valid for every row compared.
        Me.Column = Column
        Ascending = (Direction = ListSortDirection.Ascending)
    End Sub

    ''' <summary>
    ''' The function that Sort() calls to compare two DGVRows during the sort.
    ''' </summary>
    ''' <param name="x">The first DGVRow to be compared.</param>
    ''' <param name="y">The second DGVRow to be compared.</param>
    ''' <returns>A signed value indicating which DGVRow is larger.</returns>
    Public Function Compare(ByVal x As DGVRow, ByVal y As DGVRow) As Integer Implements IComparer(Of DGVRow).Compare
        Dim value1 As Object
        Dim value2 As Object
        ' Check for nulls (comparing a null value will throw an error).
        If x Is Nothing Then
            If y Is Nothing Then
                ' If x is null and y is null, they're equal. 
                Return 0
            Else
                ' If x is null and y is not null, y is greater.
                Return -1
            End If
        ElseIf y Is Nothing Then

            ' If x is not null and y is null, x is greater.
            Return 1
        Else
            ' If neither value was null, compare their values.

            If x.IsNewRow Then
                ' Always Sort the new row to the last.
                Return 1
            ElseIf y.IsNewRow Then
                Return -1
            Else
                ' Cell values must be comparable to each other; mixed types such as Integer
                ' against String throw ArgumentException.
                value1 = x.Cells(Column).Value
                value2 = y.Cells(Column).Value
            End If

            ' Descending swaps the operands instead of negating the result. A Nothing cell value
            ' sorts first when ascending and last when descending.
            If Not Ascending Then
                ' If this comparison is done for sorting in reverse order, the order of the values is flipped.
                value1 = y.Cells(Column).Value
                value2 = x.Cells(Column).Value
            End If
            ' Delgate actual comparison for values to Compare object.
            Return Comparer.Compare(value1, value2)
        End If
    End Function

End Class
End Namespace
