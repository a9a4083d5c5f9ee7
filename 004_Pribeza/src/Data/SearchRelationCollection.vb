' Joins the relation strings of the SearchRelations it holds after a base table name. When the
' count stays non-negative, it writes that many opening parentheses before the table and adds the
' alias with AS.
Namespace Data
    Public Class SearchRelationCollection
		Inherits List(Of SearchRelation)

		Public Overloads Function GetRelationString(ByVal TableName As String, ByVal DcTablas As Dictionary(Of String, String)) As String
			Return GetRelationString(TableName, String.Empty, DcTablas)
		End Function

		Public Overloads Function GetRelationString(ByVal TableName As String, ByVal TableAlias As String, ByVal DcTablas As Dictionary(Of String, String)) As String
			Dim SArr As New List(Of String)
			' Starts at 0, unlike SearchReadyEventArgs, which starts non-Access connections at -1.
			Dim LeftCount As Integer = 0

			' A Nothing alias is treated as an empty string, so no AS clause is written.
			If TableAlias Is Nothing Then TableAlias = String.Empty
			For Each r As SearchRelation In Me
				SArr.Add(r.GetRelationString(TableAlias, LeftCount, DcTablas))
			Next
			If LeftCount < 0 Then
				Return TableName & String.Join(" ", SArr.ToArray)
			Else
				If TableAlias <> String.Empty Then TableAlias = " AS " & TableAlias & " "
				Return StrDup(LeftCount, "(") &
					TableName & TableAlias &
					String.Join(" ", SArr.ToArray)
			End If
		End Function


	End Class
End Namespace
