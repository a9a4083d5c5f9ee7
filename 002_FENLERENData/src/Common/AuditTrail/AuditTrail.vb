' Manages SQL Server audit-trail triggers and the list of audited columns. GetTriggers lists
' existing triggers whose names contain _AuditTrail_, and GetColumns reads the rows in
' Main.AuditTrail_Config. CreateTrigger drops and then rebuilds one trigger for a table and
' operation from resource templates. UpdateColumns replaces a table's configured column rows. Both
' run on the caller's SqlTransaction, as does EnsureAuditID's stored-procedure call.
Imports System.Data.SqlClient
Imports System.Text
Imports GlobalCompoments.Preferences

Namespace Common.AuditTrail
Public Module AuditTrail

    ''' <summary>
    ''' Type.ToString yields the member name (Insert, Update or Delete), which DropTrigger formats
    ''' into its query.
    ''' </summary>
    Public Enum TriggerTypes As Byte
        Insert = 0
        Update = 1
        Delete = 2
    End Enum

    Public Function GetTriggers() As SqlDataReader
        ' LEFT JOIN keeps triggers whose parent is not a table; those rows come back with null
        ' Esquema and Tabla.
        Dim Query As String = "SELECT C.name AS Esquema, B.name AS Tabla, A.name AS Nombre" & vbCrLf &
                              Space(32) & vbTab & "FROM sys.triggers A" & vbTab & "LEFT JOIN sys.tables B ON B.object_id = A.parent_id" & vbCrLf &
                              vbTab & Space(32) & "LEFT JOIN sys.schemas C ON C.schema_id = B.schema_id WHERE A.name LIKE '%_AuditTrail_%'"
        Return Preferences.CurrentConection.ExecuteRead(Query)
    End Function

    Public Function GetColumns() As SqlDataReader
        Return Preferences.CurrentConection.ExecuteRead("SELECT * FROM Main.AuditTrail_Config")
    End Function

    Public Function DropTrigger(ByVal TRS As SqlTransaction, ByVal Schema As String, ByVal Table As String, ByVal Type As TriggerTypes) As Boolean
        ' In the format, {0} is the schema, {1} the table and {2} the operation name.
        Dim Query As String = String.Format(My.Resources.DbQueriesAuditTrail.DropTrigger, Schema, Table, Type.ToString)
        Return Preferences.CurrentConection.ExecuteNonQuery(Query, TRS)
    End Function

    Public Function CreateTrigger(ByVal TRS As SqlTransaction, ByVal Schema As String, ByVal Table As String, ByVal Type As TriggerTypes, ByVal ParamArray Fields As String()) As Boolean
        ' Dropping first makes the create a replacement. If the drop fails, False is returned
        ' before any trigger text is built.
        If Not DropTrigger(TRS, Schema, Table, Type) Then Return False
        Dim str As New StringBuilder
        Dim stp As String = String.Empty
        Select Case Type
            Case TriggerTypes.Insert
                str.Append(String.Format(My.Resources.DbQueriesAuditTrail.TriggerBegin_Insert, Schema, Table))
                stp = My.Resources.DbQueriesAuditTrail.TriggerStep_Insert
            Case TriggerTypes.Delete
                str.Append(String.Format(My.Resources.DbQueriesAuditTrail.TriggerBegin_Delete, Schema, Table))
                stp = My.Resources.DbQueriesAuditTrail.TriggerStep_Delete
            Case TriggerTypes.Update
                str.Append(String.Format(My.Resources.DbQueriesAuditTrail.TriggerBegin_Update, Schema, Table))
                stp = My.Resources.DbQueriesAuditTrail.TriggerStep_Update
        End Select
        ' Each field adds the step template with the field name as {0}. With no fields, the
        ' trigger holds only the begin text and the closing lines.
        For Each x As String In Fields
            str.Append(String.Format(stp, x))
        Next
        ' The closing lines are appended the same way for all three operation types.
        str.AppendLine("SET NOCOUNT OFF")
        str.AppendLine("END")
        Return Preferences.CurrentConection.ExecuteNonQuery(str.ToString, TRS)
    End Function

    Public Function UpdateColumns(ByVal TRS As SqlTransaction, ByVal Schema As String, ByVal Table As String, ByVal ParamArray Fields As String()) As Boolean
        Dim Query As String = "DELETE FROM Main.AuditTrail_Config WHERE Esquema = @Esquema AND Tabla = @Tabla"
        ' Deleting first makes the call replace the table's rows rather than add to them. A null
        ' schema or table is matched as an empty string.
        If Not Preferences.CurrentConection.ExecuteNonQuery(Query, TRS, New SqlParameter("@Esquema", If(Schema, String.Empty)), New SqlParameter("@Tabla", If(Table, String.Empty))) Then Return False

        ' An empty Fields leaves the table with no configured columns.
        If Fields.Length = 0 Then Return True

        Dim Columns As New List(Of String)
        Dim Params As New List(Of IDataParameter)
        Params.Add(New SqlParameter("@Esquema", If(Schema, String.Empty)))
        Params.Add(New SqlParameter("@Tabla", If(Table, String.Empty)))
        For Each f As String In Fields
            ' The index is read before the add. Fields {"A","B"} gives @Columna0 and @Columna1,
            ' and rows "(@Esquema, @Tabla, @Columna0), (@Esquema, @Tabla, @Columna1)".
            Dim i As Integer = Columns.Count
            Columns.Add(String.Format("(@Esquema, @Tabla, @Columna{0})", i))
            Params.Add(New SqlParameter("@Columna" & i.ToString(), If(f, String.Empty)))
        Next

        ' One multi-row INSERT stores all columns, sharing the @Esquema and @Tabla parameters.
        Query = String.Format("INSERT INTO Main.AuditTrail_Config (Esquema, Tabla, Columna) {0}{1}VALUES ", vbNewLine, vbTab) & String.Join(", " & vbNewLine & vbTab, Columns.ToArray())

        Return Preferences.CurrentConection.ExecuteNonQuery(Query, TRS, Params.ToArray())
    End Function

    Public Function EnsureAuditID(ByVal TRS As SqlTransaction, ByVal Comentario As String) As Boolean
        Using cmd As SqlCommand = Preferences.CurrentConection.NewCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Transaction = TRS
            cmd.CommandText = "Main.GetAuditID"

            Dim id As New SqlParameter("@ID", SqlDbType.Int) With {.Direction = ParameterDirection.Output}
            cmd.Parameters.Add(New SqlParameter("@Comentario", Comentario))
            cmd.Parameters.Add(id)
            Try
                cmd.ExecuteNonQuery()
                Return True
            Catch ex As Exception
                Preferences.CurrentConection.LastErrorMsg = ex
                Return False
            End Try
        End Using
    End Function

End Module
End Namespace
