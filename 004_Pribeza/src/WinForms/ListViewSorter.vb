' Sorts ListView rows by one column of a ListView that exposes SortColumn, Sorting and a
' per-column SortDataType. Compare reads that column's text from both rows and either compares it
' as text or first converts it to the column's type. It swaps the operands when the order is not
' ascending. In typed columns, empty cells become Nothing and are ordered explicitly rather than
' converted.
Namespace WinForms
Class ListViewSorter
    Implements IComparer
    ''' <summary>
    ''' Compare reads this control on every call, so changes to its sort column, direction or column
    ''' types apply to the next sort.
    ''' </summary>
    Private ListView As ListView
	Friend Sub New(ByVal Control As ListView)
		Me.ListView = Control
	End Sub
	Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
		Dim FirstItem As Object
		Dim SecondItem As Object

		Dim CompareResult As Integer
		' A negative SortColumn means no column is chosen, so the first column is used.
		Dim SubItemIndex As Integer = IIf(Me.ListView.SortColumn >= 0, Me.ListView.SortColumn, 0)

		FirstItem = Nothing
		SecondItem = Nothing

		' The column's SortDataType picks text or typed comparison.
		If Me.ListView.SortDataType(SubItemIndex).Equals(GetType(String)) Then
			FirstItem = CType(x, ListViewItem).SubItems(SubItemIndex).Text
			SecondItem = CType(y, ListViewItem).SubItems(SubItemIndex).Text
			If Me.ListView.Sorting = System.Windows.Forms.SortOrder.Ascending Then
				CompareResult = CType(FirstItem, IComparable).CompareTo(SecondItem)
			Else
				CompareResult = CType(SecondItem, IComparable).CompareTo(FirstItem)
			End If
		Else

			' Integer columns drop the current culture's group separator before converting, so
			' with "," as separator "1,234" becomes 1234 and sorts after 987, not before it as
			' text would.
			If Me.ListView.SortDataType(SubItemIndex).Equals(GetType(Int16)) Or Me.ListView.SortDataType(SubItemIndex).Equals(GetType(Int32)) Or Me.ListView.SortDataType(SubItemIndex).Equals(GetType(Int64)) Then
				If CType(x, ListViewItem).SubItems(SubItemIndex).Text <> String.Empty Then
					FirstItem = Convert.ChangeType(CType(x, ListViewItem).SubItems(SubItemIndex).Text.Replace(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, ""), Me.ListView.SortDataType(SubItemIndex))
				End If
				If CType(y, ListViewItem).SubItems(SubItemIndex).Text <> String.Empty Then
					SecondItem = Convert.ChangeType(CType(y, ListViewItem).SubItems(SubItemIndex).Text.Replace(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, ""), Me.ListView.SortDataType(SubItemIndex))
				End If
			Else
				' Other types convert the raw text, so it must parse as that type.
				If CType(x, ListViewItem).SubItems(SubItemIndex).Text <> String.Empty Then
					FirstItem = Convert.ChangeType(CType(x, ListViewItem).SubItems(SubItemIndex).Text, Me.ListView.SortDataType(SubItemIndex))
				End If
				If CType(y, ListViewItem).SubItems(SubItemIndex).Text <> String.Empty Then
					SecondItem = Convert.ChangeType(CType(y, ListViewItem).SubItems(SubItemIndex).Text, Me.ListView.SortDataType(SubItemIndex))
				End If
            End If

            ' Two empty cells tie; ascending puts an empty first cell first, while descending puts
            ' the row before an empty second cell first, so empty cells lead ascending and trail
            ' descending.
            If FirstItem Is Nothing And SecondItem Is Nothing Then
                CompareResult = 0
            ElseIf Me.ListView.Sorting = System.Windows.Forms.SortOrder.Ascending Then
                If FirstItem Is Nothing Then
                    CompareResult = -1
                Else
                    CompareResult = CType(FirstItem, IComparable).CompareTo(SecondItem)
                End If
            ElseIf SecondItem Is Nothing Then
                CompareResult = -1
            Else
                CompareResult = CType(SecondItem, IComparable).CompareTo(FirstItem)
            End If
        End If
	    Return CompareResult
	End Function
End Class
End Namespace
