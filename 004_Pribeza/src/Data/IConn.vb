' Defines an abstract database connection: each provider supplies commands, parameters,
' transactions and its SQL dialect, and the shared code here builds DDL text, runs queries and
' assembles SELECT, WHERE, HAVING and ORDER BY text. The Execute helpers each create a command
' through NewCommand and attach the optional transaction and parameters. When execution fails they
' roll back that transaction, store the exception in LastErrorMsg and return Nothing or False
' rather than throwing. The DDL helpers come in pairs: one runs on a caller's command and the
' other creates and disposes its own. A shared DefaultConnection slot holds one instance for the
' whole process.
Imports System.Data.Common
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace Data
Public MustInherit Class IConn
    Implements IDisposable

    'Variables estaticas y conexion por defecto
    Private Shared Conexion As IConn = Nothing
    ''' <summary>
    ''' Shared by all instances and subclasses; assigning a new connection replaces the old one
    ''' without disposing it.
    ''' </summary>
    Public Shared Property DefaultConnection As IConn
        Get
            Return Conexion
        End Get
        Set(value As IConn)
            Conexion = value
        End Set
    End Property

    'Estructura de tabla FullText
    Friend FullTextColumns As New List(Of String)

    Private UltimoError As Exception
    ''' <summary>
    ''' Holds the most recent exception caught by the helpers below. Successful calls leave it
    ''' unchanged, so read it right after a Nothing or False result.
    ''' </summary>
    Public Overridable Property LastErrorMsg As Exception
        Get
            Return UltimoError
        End Get
        Set(value As Exception)
            UltimoError = value
        End Set
    End Property

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Finalize()
    End Sub

    'Implementar estas propiedades e interfaces 
    Public MustOverride ReadOnly Property ConnectionString As String
    Public MustOverride Sub LockTable(ByVal Cmd As DbCommand, ByVal TableName As String)
    Public MustOverride ReadOnly Property Distinct As String
    Public MustOverride Property DefaultIsolationLevel As System.Data.IsolationLevel

    Public MustOverride Function Open(ByVal Path As String, ByVal User As String, ByVal PassWord As String) As Boolean
    ''' <summary>
    ''' For sources that need no credentials: passes an empty user and password to the provider's
    ''' Open.
    ''' </summary>
    Public Overridable Function Open(ByVal Path As String) As Boolean
        Return Open(Path, String.Empty, String.Empty)
    End Function

    ''' <summary>
    ''' Every helper in this class that builds or runs SQL gets its DbCommand from this factory.
    ''' </summary>
    Public MustOverride Function NewCommand() As DbCommand
    Public MustOverride Function NewParameter() As DbParameter
    Public MustOverride Function NewParameter(ByVal Name As String, ByVal Value As Object) As DbParameter
    Public MustOverride Function NewParameter(ByVal Type As DbType, ByVal Name As String, ByVal Value As Object) As DbParameter
    Public MustOverride Function NewTransaction() As DbTransaction
    Public MustOverride Function NewDataSet(ByVal Command As String, ByRef Data As DataSet) As Boolean
    Public MustOverride Function FormatDate(ByVal [Date] As Date?) As String
    Public MustOverride Function FormatDate(ByVal [Date] As Date?, ByVal IncludeTime As Boolean) As String

    Public MustOverride Function ListTables() As Specialized.StringCollection
    Public MustOverride Function ListTables(ByVal Transaction As DbTransaction) As Specialized.StringCollection
    Public MustOverride Function ListTables(ByVal FilterName As String, ByVal FilterType As SearchCondition) As Specialized.StringCollection
    Public MustOverride Function ListTables(ByVal FilterName As String, ByVal FilterType As SearchCondition, ByVal Transaction As DbTransaction) As Specialized.StringCollection

    Public MustOverride ReadOnly Property LikeOperator As Char
    Public MustOverride ReadOnly Property BooleanValue As String

    Public MustOverride Function Backup(ByVal FilePath As String) As Boolean
    Public MustOverride Function GetDataBaseSize() As Double

    'lo implementan todas las clases
    Protected Friend MustOverride Function FormatVersion(ByVal Command As DbCommand, ByVal Version As Object) As String

    'Implementar esta propiedad para permitir el uso de otras funciones de ADO.Net
    <EditorBrowsable(EditorBrowsableState.Advanced)>
    Public MustOverride ReadOnly Property UnderlayConnection As DbConnection

    ''' <summary>
    ''' Adds one column to an existing table. With the base type mapping, a Memo field Nota on table
    ''' Clientes gives ALTER TABLE Clientes ADD Nota nText. Exceptions reach the caller, unlike with
    ''' the Execute helpers.
    ''' </summary>
    Public Sub AlterTable(ByVal CMD As DbCommand, ByVal TableName As String, ByVal Column As FieldDescription)
        CMD.CommandText = "ALTER TABLE " & TableName & " ADD " & Column.FieldName & " " & GetSQLDataType(Column)
        CMD.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Creates and disposes a command for this single statement; use the other overload to run it
    ''' on a command already tied to a transaction.
    ''' </summary>
    Public Sub AlterTable(ByVal TableName As String, ByVal Column As FieldDescription)
        Using Cmd As DbCommand = NewCommand()
            AlterTable(Cmd, TableName, Column)
        End Using
    End Sub

    ''' <summary>
    ''' Changes an existing column's type using the same mapping as AlterTable; errors are not
    ''' caught here.
    ''' </summary>
    Public Sub AlterColumn(ByVal CMD As DbCommand, ByVal TableName As String, ByVal Column As FieldDescription)
        CMD.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & Column.FieldName & " " & GetSQLDataType(Column)
        CMD.ExecuteNonQuery()
    End Sub
    Public Sub AlterColumn(ByVal TableName As String, ByVal Column As FieldDescription)
        Using Cmd As DbCommand = NewCommand()
            AlterColumn(Cmd, TableName, Column)
        End Using
    End Sub

    ''' <summary>
    ''' Builds the column list as "name type, " pieces, then cuts the last separator. With IdLength
    ''' 10 and one Integer field A on table T, the text is CREATE TABLE T(ID nVarChar(10) PRIMARY
    ''' KEY, Version &lt;mapped row-version type&gt;, A Integer). An IdLength of 0 or less leaves
    ''' out both the ID key and the Version column.
    ''' </summary>
    Public Sub CreateTable(ByVal CMD As DbCommand, ByVal TableName As String, ByVal TableDefinition As Collection(Of FieldDescription), ByVal IdLength As Integer)
        CMD.CommandText = "CREATE TABLE " & TableName & "("
        If IdLength > 0 Then
            CMD.CommandText &= "ID nVarChar(" & IdLength & ") PRIMARY KEY, Version " & GetSQLDataType(CType(FieldDescription.CreateRowVersion(), FieldDescription)) & ", "
        End If
        For Each Field As FieldDescription In TableDefinition
            CMD.CommandText &= Field.FieldName & " " & GetSQLDataType(Field) & ", "
        Next
        ' Removes the comma and space left by the last piece, so at least one piece (an ID or a
        ' field) must have been written.
        CMD.CommandText = CMD.CommandText.Substring(0, CMD.CommandText.Length - 2) & ")"
        CMD.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Same as passing IdLength 0: no ID or Version column is added.
    ''' </summary>
    Public Sub CreateTable(ByVal CMD As DbCommand, ByVal TableName As String, ByVal TableDefinition As Collection(Of FieldDescription))
        CreateTable(CMD, TableName, TableDefinition, 0)
    End Sub
    Public Sub CreateTable(ByVal TableName As String, ByVal TableDefinition As Collection(Of FieldDescription), ByVal IdLength As Integer)
        Using Cmd As DbCommand = NewCommand()
            CreateTable(Cmd, TableName, TableDefinition, IdLength)
        End Using
    End Sub
    Public Sub CreateTable(ByVal TableName As String, ByVal TableDefinition As Collection(Of FieldDescription))
        Using Cmd As DbCommand = NewCommand()
            CreateTable(Cmd, TableName, TableDefinition, 0)
        End Using
    End Sub

    ''' <summary>
    ''' Maps the abstract DataType to SQL type names, and providers override it for their dialect.
    ''' Decimal uses Digits and DecimalDigits, so 18 and 4 give Numeric(18,4). String and VarString
    ''' use MaxLength, so 50 gives nChar(50) or nVarChar(50). A type not listed yields an empty
    ''' string, which leaves the column without a type in the generated DDL.
    ''' </summary>
    Protected Overridable Function GetSQLDataType(ByVal Field As FieldDescription) As String
        Dim Result As String
        Select Case Field.DataType
            Case DataType.Boolean
                Result = "Bit"
            Case DataType.Byte
                Result = "TinyInt"
            Case DataType.DateTime
                Result = "DateTime"
            Case DataType.Decimal
                Result = "Numeric(" & Field.Digits.ToString() & "," & Field.DecimalDigits.ToString() & ")"
            Case DataType.Image
                Result = "Image"
            Case DataType.Integer
                Result = "Integer"
            Case DataType.Long
                Result = "BigInt"
            Case DataType.Memo
                Result = "nText"
            Case DataType.SmallInt
                Result = "SmallInt"
            Case DataType.String
                Result = "nChar(" & Field.MaxLength.ToString() & ")"
            Case DataType.VarString
                Result = "nVarChar(" & Field.MaxLength.ToString() & ")"
            Case DataType.RowVersion
                Result = "RowVersion"
            Case Else
                Result = ""
        End Select
        Return Result
    End Function

    Public Overridable Function ExecuteRead(ByVal Query As String, ByVal ParamArray Parameters As DbParameter()) As DbDataReader
        ' The typed Nothing makes the call resolve to the transaction overload instead of treating
        ' Nothing as the parameter array.
        Return ExecuteRead(Query, CType(Nothing, DbTransaction), Parameters)
    End Function
    ''' <summary>
    ''' Returns the reader from ExecuteReader for the caller to consume and dispose, or Nothing when
    ''' execution failed.
    ''' </summary>
    Public Overridable Function ExecuteRead(ByVal Query As String, ByVal Transaction As DbTransaction, ByVal ParamArray Parameters As DbParameter()) As DbDataReader
        Using Cmd As DbCommand = NewCommand()
            If Transaction IsNot Nothing Then
                Cmd.Transaction = Transaction
            End If
            If Parameters IsNot Nothing Then
                Cmd.Parameters.AddRange(Parameters)
            End If
            Cmd.CommandText = Query.Trim()
            Try
                Return Cmd.ExecuteReader()
            Catch ex As Exception
                ' The rollback is attempted only while the transaction is still attached to a
                ' connection.
                If Transaction IsNot Nothing AndAlso Transaction.Connection IsNot Nothing Then
                    Transaction.Rollback()
                End If
                LastErrorMsg = ex
                Return Nothing
            Finally
                ' Detaches the caller's parameter objects so they can be added to another command
                ' later; this runs after both success and failure.
                Cmd.Parameters.Clear()
            End Try
        End Using
    End Function

    Public Overridable Function ExecuteReadToArray(ByVal Query As String, ByVal ParamArray Parameters As DbParameter()) As String()
        Return ExecuteReadToArray(Query, CType(Nothing, DbTransaction), Parameters)
    End Function
    ''' <summary>
    ''' Collects the first column of every row as text, so a query returning Fecha, Nombre yields
    ''' only the Fecha values, and DBNull becomes an empty string. Nothing means the query failed;
    ''' an empty array means it returned no rows.
    ''' </summary>
    Public Overridable Function ExecuteReadToArray(ByVal Query As String, ByVal Transaction As DbTransaction, ByVal ParamArray Parameters As DbParameter()) As String()
        Using Reader As DbDataReader = ExecuteRead(Query, Transaction, Parameters)
            If Reader Is Nothing Then
                Return Nothing
            End If
            Dim Values As New List(Of String)
            While Reader.Read()
                Values.Add(Reader(0).ToString())
            End While
            Return Values.ToArray()
        End Using
    End Function

    Public Overridable Function ExecuteReadToTable(ByVal Query As String, ByVal ParamArray Parameters As DbParameter()) As System.Data.DataTable
        Return ExecuteReadToTable(Query, CType(Nothing, DbTransaction), Parameters)
    End Function
    ''' <summary>
    ''' Loads the whole result with DataTable.Load while the reader is open. A load failure is
    ''' recorded and the partly filled table is disposed before Nothing is returned. A load failure,
    ''' unlike an execution failure, does not roll back the transaction.
    ''' </summary>
    Public Overridable Function ExecuteReadToTable(ByVal Query As String, ByVal Transaction As DbTransaction, ByVal ParamArray Parameters As DbParameter()) As System.Data.DataTable
        Using Reader As DbDataReader = ExecuteRead(Query, Transaction, Parameters)
            If Reader Is Nothing Then
                Return Nothing
            End If
            Dim Table As New System.Data.DataTable
            Try
                Table.Load(Reader)
                Return Table
            Catch ex As Exception
                LastErrorMsg = ex
                Table.Dispose()
                Return Nothing
            End Try
        End Using
    End Function

    Public Function ExecuteScalar(ByVal Command As String, ByVal ParamArray Parameters As DbParameter()) As Object
        Return ExecuteScalar(Command, CType(Nothing, DbTransaction), Parameters)
    End Function
    ''' <summary>
    ''' Returns the first column of the first row. Nothing comes back both on failure and when
    ''' ADO.NET finds no row, so the return value alone cannot tell the two apart.
    ''' </summary>
    Public Function ExecuteScalar(ByVal Command As String, ByVal Transaction As DbTransaction, ByVal ParamArray Parameters As DbParameter()) As Object
        Using Cmd As DbCommand = NewCommand()
            If Transaction IsNot Nothing Then
                Cmd.Transaction = Transaction
            End If
            If Parameters IsNot Nothing Then
                Cmd.Parameters.AddRange(Parameters)
            End If
            Cmd.CommandText = Command
            Try
                Return Cmd.ExecuteScalar()
            Catch ex As Exception
                If Transaction IsNot Nothing AndAlso Transaction.Connection IsNot Nothing Then
                    Transaction.Rollback()
                End If
                LastErrorMsg = ex
                Return Nothing
            Finally
                Cmd.Parameters.Clear()
            End Try
        End Using
    End Function

    Public Function ExecuteNonQuery(ByVal Command As String, ByVal ParamArray Params As IDataParameter()) As Boolean
        ' Text-command overload; the typed Nothing selects the transaction overload.
        Return ExecuteNonQuery(Command, CType(Nothing, IDbTransaction), CommandType.Text, Params)
    End Function
    Public Function ExecuteNonQuery(ByVal Command As String, ByVal Transaction As IDbTransaction, ByVal ParamArray Params As IDataParameter()) As Boolean
        Return ExecuteNonQuery(Command, Transaction, CommandType.Text, Params)
    End Function
    ''' <summary>
    ''' Returns True when the statement ran and False after a failure; Type lets callers run stored
    ''' procedures. A non-null Transaction must be a DbTransaction, because the DirectCast runs
    ''' before the Try and an incompatible object throws instead of returning False.
    ''' </summary>
    Public Function ExecuteNonQuery(ByVal Command As String, ByVal Transaction As IDbTransaction, ByVal Type As CommandType, ByVal ParamArray Params As IDataParameter()) As Boolean
        Using Cmd As DbCommand = NewCommand()
            Cmd.CommandText = Command
            Cmd.CommandType = Type
            If Transaction IsNot Nothing Then
                Cmd.Transaction = DirectCast(Transaction, DbTransaction)
            End If
            Try
                ' Parameters are attached inside the Try, so an error while adding them is also
                ' reported as False.
                Cmd.Parameters.AddRange(Params)
                Cmd.ExecuteNonQuery()
                Return True
            Catch ex As Exception
                If Transaction IsNot Nothing AndAlso Transaction.Connection IsNot Nothing Then
                    Transaction.Rollback()
                End If
                LastErrorMsg = ex
                Return False
            Finally
                Cmd.Parameters.Clear()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Wraps the SELECT from GetSelectString in CREATE VIEW. Failures are recorded and reported as
    ''' False, and any transaction on CMD is left untouched.
    ''' </summary>
    Public Function CreateView(ByVal CMD As DbCommand, ByVal ViewName As String, ByVal TableName As String, ByVal Columns As SearchResult(), ByVal Relations As SearchRelation()) As Boolean
        CMD.CommandText = "CREATE VIEW " & ViewName & " AS " & GetSelectString(TableName, Columns, Relations)
        Try
            CMD.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            LastErrorMsg = ex
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Creates its own command for the view and disposes it once the result is known.
    ''' </summary>
    Public Function CreateView(ByVal ViewName As String, ByVal TableName As String, ByVal Columns As SearchResult(), ByVal Relations As SearchRelation()) As Boolean
        Dim Cmd As DbCommand = NewCommand()
        Dim Result As Boolean = CreateView(Cmd, ViewName, TableName, Columns, Relations)
        Cmd.Dispose()
        Return Result
    End Function

    Public Function NewReportDefinition(ByVal TableName As String) As ReportDefinition
        Return New ReportDefinition(Me, TableName)
    End Function

    ''' <summary>
    ''' Builds SELECT fields FROM table plus the join text of each relation. Parentesis starts at 0
    ''' only when the runtime type is exactly CnnAccess; Type.Equals does not match subclasses, and
    ''' every other provider starts at -1. Each relation renders its join with this count. When the
    ''' count is 0 or more, StrDup puts that many opening parentheses before the table name; a
    ''' negative count adds none.
    ''' </summary>
    Private Function GetSelectString(ByVal TableName As String, ByVal Columns As SearchResult(), ByVal Relations As SearchRelation()) As String
        Dim Parentesis As Integer = CInt(IIf(Me.GetType().Equals(GetType(CnnAccess)), 0, -1))
        Dim Fields As New List(Of String)
        Dim Joins As New List(Of String)

        For Each Column As SearchResult In Columns
            Fields.Add(Column.GetFieldName())
        Next
        For Each Relation As SearchRelation In Relations
            Joins.Add(Relation.GetRelationString(TableName, Parentesis, Nothing))
        Next

        If Parentesis < 0 Then
            Return "SELECT " & String.Join(", ", Fields.ToArray()) & " FROM " & TableName & String.Join(" ", Joins.ToArray())
        Else
            Return "SELECT " & String.Join(", ", Fields.ToArray()) & " FROM " & StrDup(Parentesis, "(") & TableName & String.Join(" ", Joins.ToArray())
        End If
    End Function
    Private Function GetSelectString(ByVal TableName As String, ByVal Columns As SearchResult()) As String
        Return GetSelectString(TableName, Columns, New SearchRelation() {})
    End Function

    ''' <summary>
    ''' Combines the active filters with AND under a leading " WHERE ". Nothing entries and filters
    ''' marked Skip are ignored, and each remaining filter receives the shared Parameters list for
    ''' its values, which the caller then attaches to the command. Clauses X and Y give " WHERE X
    ''' AND Y"; with no clauses the result is an empty string, so it can always be appended.
    ''' </summary>
    Friend Function GetWhereClausule(ByVal Parameters As List(Of DbParameter), ByVal DcTablas As Dictionary(Of String, String), ByVal ParamArray Filters As SearchField()) As String
        Dim Clauses As New List(Of String)
        Dim Result As String

        For Each Filter As SearchField In Filters
            If Filter IsNot Nothing AndAlso Not Filter.Skip Then
                Dim Clause As String = Filter.ToSQLClausule(Me, DcTablas, Parameters)
                If Clause <> String.Empty Then
                    Clauses.Add(Clause)
                End If
            End If
        Next

        Result = String.Join(" AND ", Clauses.ToArray())
        If Result <> String.Empty Then
            Result = " WHERE " & Result
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Handles filters exactly as GetWhereClausule does, but prefixes " HAVING " for conditions on
    ''' grouped values.
    ''' </summary>
    Friend Function GetHavingClausule(ByVal Parameters As List(Of DbParameter), ByVal DcTablas As Dictionary(Of String, String), ByVal ParamArray Filters As SearchField()) As String
        Dim Clauses As New List(Of String)
        Dim Result As String

        For Each Filter As SearchField In Filters
            If Filter IsNot Nothing AndAlso Not Filter.Skip Then
                Dim Clause As String = Filter.ToSQLClausule(Me, DcTablas, Parameters)
                If Clause <> String.Empty Then
                    Clauses.Add(Clause)
                End If
            End If
        Next

        Result = String.Join(" AND ", Clauses.ToArray())
        If Result <> String.Empty Then
            Result = " HAVING " & Result
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Produces "ORDER BY a ASC, b DESC" without a leading space, so the caller supplies the
    ''' separator. Each field uses DefaultItem.Codigo and falls back to Nombre when Codigo is empty;
    ''' a field whose DefaultItem is Nothing is skipped. An empty Codigo with Nombre Fecha and a
    ''' non-ascending sort gives "Fecha DESC". With no usable field the result is an empty string.
    ''' </summary>
    Friend Function GetSortClausule(ByVal Sort As List(Of SortField)) As String
        Dim Fields As New List(Of String)

        For Each Field As SortField In Sort
            If Field.DefaultItem IsNot Nothing Then
                If Field.DefaultItem.Codigo = String.Empty Then
                    Fields.Add(CStr(Field.DefaultItem.Nombre & " " & IIf(Field.DefaultSortType = SortField.SortType.Ascending, "ASC", "DESC")))
                Else
                    Fields.Add(CStr(Field.DefaultItem.Codigo & " " & IIf(Field.DefaultSortType = SortField.SortType.Ascending, "ASC", "DESC")))
                End If
            End If
        Next

        If Fields.Count = 0 Then
            Return String.Empty
        Else
            Return "ORDER BY " & String.Join(", ", Fields.ToArray())
        End If
    End Function
End Class
End Namespace
