' Builds the SELECT statement for a search window from its columns, joins and filter rows, and
' collects the parameters that the statement needs. The constructor copies the window's variables
' and builds the SQL at once. RegenerateSQL rebuilds the text and the parameters after filter
' values change, and handlers may also overwrite SQL directly.
Imports System.ComponentModel.Design
Imports System.Data.Common
Imports Pribeza.WinForms

Namespace Data
    Public Class SearchReadyEventArgs
        Private ReadOnly Form As ISearchWindow
        Private ReadOnly Vars As New List(Of String)
        ''' <summary>
        ''' Maps a table name to its schema-qualified name. GetFromSentence fills it and the filter
        ''' clauses read it, and it is not cleared between regenerations.
        ''' </summary>
        Private DCTablas As New Dictionary(Of String, String)
        Private _Parameters As New List(Of DbParameter)

        Public Sub New(ByVal Form As ISearchWindow)
            Me.Form = Form
            Vars.AddRange(Form.Variables)
            RegenerateSQL()
        End Sub

        Public Sub RegenerateSQL()
            ' Clearing first stops a second call from adding duplicate parameters.
            Parameters.Clear()
            SQL = Form.Table.ICONN.Distinct & " " & String.Join(",", Form.Columns.ToArray)
            ' The inner Format puts the column list, FROM and WHERE together. The outer one
            ' replaces {0}, {1} and so on in the result with Variables, so any braces in clause
            ' text are read as placeholders.
            SQL = String.Format(String.Format("SELECT {0} {1} {2}",
                                              SQL, GetFromSentence(DCTablas),
                                              GetWhereClausule(DCTablas, Parameters)),
                                Variables.ToArray())
        End Sub

        Private Function GetWhereClausule(DcTablas As Dictionary(Of String, String), Parameters As List(Of DbParameter)) As String
            Dim SArr As New List(Of String)
            For Each R In Form.FilterFields
                Dim Sc As SearchField = CType(R.Tag, SearchField)
                ' The first row without a SearchField tag stops the loop, so rows after it are
                ' ignored.
                If Sc Is Nothing Then Exit For
                If R.DataGrid IsNot Nothing Then
                    ' For a row in a grid, the value in cell 2 becomes the field's result before
                    ' the clause is built.
                    Sc.Resultado = R.Cells(2).Value
                End If
                If Sc.Skip Then Continue For
                Dim cls As String = Sc.ToSQLClausule(Form.Table.ICONN, DcTablas, Parameters)
                If cls <> String.Empty Then SArr.Add(cls)
            Next
            Dim result As String = String.Join(" AND ", SArr.ToArray()) &
            Form.Table.FieldCollection.GetKeysClausule(Parameters) &
            Form.Table.FieldCollection.GetFilterClausule(Parameters)
            ' When no filter clause came first, the key or filter clause can begin with AND. For
            ' example, " AND ID=@p" is trimmed to " ID=@p".
            If result.Trim.StartsWith("AND") Then result = result.Trim.Substring(3)
            If result <> String.Empty Then result = " WHERE " & result
            Return result
        End Function

        Private Function GetFromSentence(DcTablas As Dictionary(Of String, String)) As String
            ' Access starts at 0 and gets one opening parenthesis per count. Any other connection
            ' starts at -1.
            Dim LeftCount As Integer = CInt(IIf(Form.Table.ICONN.GetType.Equals(GetType(CnnAccess)), 0, -1)) ''Count-1 por el caso de ser un String de conexión a Mssql ya que en access únicamente puede ser un anidado de relaciones a izquierda
            ' With no joins, only the plain table name is used and DcTablas is left unchanged.
            If Form.Joins.Count = 0 Then
                Return " FROM " & Form.Table.SQLTableName
            End If
            ' With no schema, the table maps to dbo.
            DcTablas(Form.Table.TableName) = If(String.IsNullOrEmpty(Form.Table.Schema), "dbo", Form.Table.Schema) & "." & Form.Table.TableName

            Dim SArr As New List(Of String)
            For Each Rel As SearchRelation In Form.Joins
                SArr.Add(Rel.GetRelationString(Form.Table.SQLTableName, LeftCount, DcTablas))
            Next
            If LeftCount < 0 Then
                Return " FROM " & Form.Table.SQLTableName & String.Join(" ", SArr.ToArray)
            Else
                ' StrDup(2, "(") gives "((" before the table name.
                Return " FROM " & StrDup(LeftCount, "(") & Form.Table.SQLTableName & String.Join(" ", SArr.ToArray)
            End If
        End Function

        Public ReadOnly Property DgvRows As IReadOnlyList(Of DGVRow)
            Get
                Return Form.FilterFields
            End Get
        End Property

        Public ReadOnly Property SearchFields As IReadOnlyList(Of SearchField)
            Get
                Dim l As New List(Of SearchField)
                ' A row without a SearchField tag adds a Nothing entry.
                For Each r In DgvRows
                    l.Add(CType(r.Tag, SearchField))
                Next
                Return l
            End Get
        End Property

        Public ReadOnly Property Parameters As List(Of DbParameter)
            Get
                Return _Parameters
            End Get
        End Property

        Public Property SQL As String

        Public ReadOnly Property SearchWindow As ISearchWindow
            Get
                Return Form
            End Get
        End Property
        Public ReadOnly Property Variables As List(Of String)
            Get
                Return Vars
            End Get
        End Property
    End Class
End Namespace
