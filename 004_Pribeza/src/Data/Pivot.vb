' Describes a SQL Server PIVOT over a report query and renders it as SQL. Pivot holds the
' aggregate operation, the field to summarize, the field whose values become columns, and a list
' of PivotValue entries. TOSQL combines these with the result columns of a ReportDefinition and
' wraps the given query as a derived table. PivotValue pairs each pivoted value with an optional
' column heading.
Namespace Data
Public Class Pivot
    Private _PivotOperation As PivotOperations
    Private _SummarizeFieldName As String
    Private _PivotedFieldName As String
    Private _PivotValues As List(Of PivotValue)

    Public Sub New(PivotOperation As PivotOperations, SummarizeFieldName As String, PivotedFieldName As String, PivotValues As IEnumerable(Of PivotValue))
        Me.PivotOperation = PivotOperation
        Me.SummarizeFieldName = SummarizeFieldName
        Me.PivotedFieldName = PivotedFieldName
        ' The values are copied into a new list, so later changes to the caller's collection do
        ' not affect this pivot.
        _PivotValues = New List(Of PivotValue)(PivotValues)
    End Sub
    Public Sub New(PivotOperation As PivotOperations, SummarizeFieldName As String, PivotedFieldName As String, ParamArray PivotValues As PivotValue())
        Me.PivotOperation = PivotOperation
        Me.SummarizeFieldName = SummarizeFieldName
        Me.PivotedFieldName = PivotedFieldName
        _PivotValues = New List(Of PivotValue)(PivotValues)
    End Sub
    Public Property PivotOperation As PivotOperations
        Get
            Return _PivotOperation
        End Get
        Set(value As PivotOperations)
            _PivotOperation = value
        End Set
    End Property
    Public Property SummarizeFieldName As String
        Get
            Return _SummarizeFieldName
        End Get
        Set(value As String)
            _SummarizeFieldName = value
        End Set
    End Property
    Public Property PivotedFieldName As String
        Get
            Return _PivotedFieldName
        End Get
        Set(value As String)
            _PivotedFieldName = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the live list, so callers can add or remove pivot values after construction.
    ''' </summary>
    Public ReadOnly Property PivotValues As List(Of PivotValue)
        Get
            Return _PivotValues
        End Get
    End Property
    Private Shared Function EscapeName(Name As String) As String
        ' A closing bracket is escaped by doubling it, so "a]b" later appears as [a]]b]. Nothing
        ' becomes an empty name.
        Return If(Name, "").Replace("]", "]]")
    End Function
    Friend Function TOSQL(RD As Pribeza.Data.ReportDefinition, Query As String) As String
        Dim SelectFields As New List(Of String)
        Dim PivotFields As New List(Of String)
        For Each SF As Pribeza.Data.SearchResult In RD.Results
            ' Result columns other than the summarized and pivoted fields become the grouping
            ' columns of the pivot. Aliased columns are bracketed and escaped, while plain field
            ' names are written as they are.
            If Not String.IsNullOrEmpty(SF.Alias) Then
                If SF.Alias <> SummarizeFieldName AndAlso SF.Alias <> PivotedFieldName Then
                    SelectFields.Add(String.Format("[{0}]", EscapeName(SF.Alias)))
                End If
            Else
                If SF.FieldName <> SummarizeFieldName AndAlso SF.FieldName <> PivotedFieldName Then
                    SelectFields.Add(SF.FieldName)
                End If
            End If
        Next
        For Each PV As PivotValue In PivotValues
            ' Each pivot value serves both as an entry in the IN list and as a selected column,
            ' optionally renamed with its alias.
            Dim Values As String = String.Format("[{0}]", EscapeName(PV.FieldValue))
            PivotFields.Add(Values)
            If Not String.IsNullOrEmpty(PV.ColumnAlias) Then
                Values &= String.Format(" AS [{0}]", EscapeName(PV.ColumnAlias))
            End If
            SelectFields.Add(Values)
        Next
        ' The aggregate function is the name of the PivotOperation member. For example, with
        ' results Cliente, Importe and Mes, summarized field Importe, pivoted field Mes and one
        ' value 1 aliased Enero, this yields SELECT Cliente,[1] AS [Enero] FROM (query) AS
        ' Consulta PIVOT (op([Importe]) FOR [Mes] IN ([1])) AS MNamePivot.
        Return String.Format("SELECT {0} 
                        FROM ({1}) AS Consulta 
                        PIVOT ({2}([{3}])
                            FOR [{4}] IN ({5})) AS MNamePivot", String.Join(",", SelectFields.ToArray),
                                    Query, System.Enum.GetName(GetType(Pribeza.Data.PivotOperations), PivotOperation),
                                    EscapeName(SummarizeFieldName), EscapeName(PivotedFieldName),
                                    String.Join(",", PivotFields.ToArray))
    End Function
End Class
Public Class PivotValue
    Private _FieldValue As String
    Private _ColumnAlias As String

    Public Sub New(FieldValue As String)
        Me.FieldValue = FieldValue
    End Sub
    Public Sub New(FieldValue As String, ColumnAlias As String)
        Me.FieldValue = FieldValue
        Me.ColumnAlias = ColumnAlias
    End Sub
    Public Property FieldValue As String
        Get
            Return _FieldValue
        End Get
        Set(value As String)
            _FieldValue = value
        End Set
    End Property
    Public Property ColumnAlias As String
        Get
            Return _ColumnAlias
        End Get
        Set(value As String)
            _ColumnAlias = value
        End Set
    End Property
End Class
End Namespace
