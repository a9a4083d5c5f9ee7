' Wraps one OleDb connection to an Access database behind the IConn contract, so shared data code
' can get commands, parameters, transactions, data sets and table lists without knowing the
' engine. Open must succeed first. It creates the connection held in Conn, which commands,
' transactions and table listings are built on, and records the file path that GetDataBaseSize
' reads. Failures in Open, NewDataSet and ListTables are caught, stored in LastErrorMsg and
' reported by a False or Nothing result. The shared Test and CreateDataBase helpers use their own
' connections and leave instance state alone.
Imports System.Collections.Specialized
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Data.SqlServerCe
Imports System.IO


Namespace Data
''' <summary>
''' Clase de conexión para bases de datos de Access 97/01/02/03
''' </summary>
''' <remarks></remarks>
Public Class CnnAccessX
    Inherits IConn

    ''' <summary>
    ''' Nothing until Open succeeds, and Nothing again after a failed Open or after Dispose.
    ''' </summary>
    Private Conn As OleDbConnection = Nothing
    Private DataPath As String
    ''' <summary>
    ''' Rebuilt on every Open call, even one that fails, and returned by ConnectionString; it
    ''' includes the database password when one was given.
    ''' </summary>
    Public LastCnnString As String

    Public Overrides Sub Dispose()
        If Conn IsNot Nothing Then
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Conn.Dispose()
            Conn = Nothing
        End If
        MyBase.Dispose()
    End Sub

    Public Overrides Function Open(ByVal Path As String, ByVal User As String, ByVal PassWord As String) As Boolean
        LastCnnString = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" + Path + ";Persist Security Info=True"
        If PassWord <> "" Then LastCnnString += ";Jet OLEDB:Database Password=" + PassWord
        Conn = New OleDbConnection(LastCnnString)
        Try
            Conn.Open()
        Catch ex As Exception
            Conn.Dispose()
            Conn = Nothing
            LastErrorMsg = ex
            ' Exit Function leaves the Boolean result at its default, so a failed open returns
            ' False with the cause in LastErrorMsg and DataPath unchanged.
            Exit Function
        End Try
        DataPath = Path
        Return True
    End Function

    ''' <summary>
    ''' The command starts with empty text and is tied to Conn as it is now, so it must be created
    ''' after a successful Open.
    ''' </summary>
    Public Overrides Function NewCommand() As DbCommand
        Return New OleDbCommand("", Conn)
    End Function

    Public Overrides Function NewParameter() As DbParameter
        Return New OleDbParameter
    End Function

    Public Overrides Function NewTransaction() As DbTransaction
        Return Conn.BeginTransaction(DefaultIsolationLevel)
    End Function

    Public Overloads Overrides Function FormatDate(ByVal [date] As DateTime?) As String
        Return FormatDate([date], False)
    End Function

    Public Overloads Overrides Function FormatDate(ByVal [Date] As DateTime?, ByVal IncludeTime As Boolean) As String
        ' Access date literals are delimited by '#'. The patterns are formatted with the
        ' invariant culture, so '/' and ':' are fixed characters.
        If [Date] Is Nothing Then
            Return "NULL"
        ElseIf IncludeTime Then
            Return "#" & [Date].Value.ToString("yyyy/MM/dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
        Else
            Return "#" & [Date].Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "#"
        End If
    End Function

    ''' <summary>
    ''' Fills a new DataSet through an OleDb adapter from the raw SQL text. If Fill throws, Data has
    ''' already been replaced by the new, possibly partly filled set; if the command cannot be
    ''' built, Data keeps what the caller passed.
    ''' </summary>
    Public Overrides Function NewDataSet(ByVal Command As String, ByRef Data As DataSet) As Boolean
        Try
            Dim Cmd As OleDbCommand = CType(NewCommand(), OleDbCommand)
            Cmd.CommandText = Command
            Dim Adapter As New OleDbDataAdapter(Cmd)
            Data = New DataSet()
            Adapter.Fill(Data)
            NewDataSet = True
        Catch ex As Exception
            LastErrorMsg = ex
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reports megabytes, e.g. 5,242,880 bytes / 1024 / 1024 = 5.0; it returns 0 when the file is
    ''' missing, including before any successful Open.
    ''' </summary>
    Public Overrides Function GetDataBaseSize() As Double
        If Not System.IO.File.Exists(DataPath) Then
            Return 0
        Else
            Dim Info As New System.IO.FileInfo(DataPath)
            Return Info.Length / 1024 / 1024
        End If
    End Function


    ''' <summary>
    ''' Does nothing for Access: a caller asking for a table lock gets neither a lock nor an error.
    ''' </summary>
    Public Overrides Sub LockTable(ByVal Cmd As System.Data.Common.DbCommand, ByVal TableName As String)
    End Sub

    ''' <summary>
    ''' The restriction array leaves catalog, schema and name open and asks only for type TABLE, so
    ''' views and system tables are not listed.
    ''' </summary>
    Public Overrides Function ListTables(ByVal Transaction As DbTransaction) As StringCollection
        Try
            Dim List As New StringCollection
            Dim Data As System.Data.DataTable = Conn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables,
                                                                      New Object() {Nothing, Nothing, Nothing, "TABLE"})
            For Each Row As DataRow In Data.Rows
                List.Add(Row("TABLE_NAME").ToString)
            Next
            Data.Dispose()
            Return List
        Catch ex As Exception
            ' The schema query does not run in the transaction, but any listing error still rolls
            ' it back while it is attached to a connection, ending the caller's unit of work.
            If Transaction IsNot Nothing AndAlso Transaction.Connection IsNot Nothing Then
                Transaction.Rollback()
            End If
            LastErrorMsg = ex
            Return Nothing
        End Try
    End Function

    Public Overrides Function ListTables() As StringCollection
        Return ListTables(Nothing)
    End Function

    ''' <summary>
    ''' Filters in memory after reading every table. Ordering and equality tests use
    ''' case-insensitive String.Compare, while Like and StartsWith are case-sensitive; Equal and IN
    ''' both keep only an exact name match, and a condition not listed keeps every table.
    ''' </summary>
    Public Overrides Function ListTables(ByVal FilterName As String, ByVal FilterType As SearchCondition, ByVal Transaction As DbTransaction) As StringCollection
        Try
            Dim List As New StringCollection
            Dim Data As System.Data.DataTable = Conn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables,
                                                                      New Object() {Nothing, Nothing, Nothing, "TABLE"})
            For Each Row As DataRow In Data.Rows
                Select Case FilterType
                    Case SearchCondition.Diferent
                        If String.Compare(Row("TABLE_NAME").ToString, FilterName, True) = 0 Then Continue For
                    Case SearchCondition.Equal, SearchCondition.IN
                        If String.Compare(Row("TABLE_NAME").ToString, FilterName, True) <> 0 Then Continue For
                    ' For example, with FilterName "M", "Clientes" compares below it and is kept,
                    ' while "Pedidos" compares above it and is skipped.
                    Case SearchCondition.Less
                        If String.Compare(Row("TABLE_NAME").ToString, FilterName, True) >= 0 Then Continue For
                    Case SearchCondition.LessOrEqual
                        If String.Compare(Row("TABLE_NAME").ToString, FilterName, True) > 0 Then Continue For
                    Case SearchCondition.Like
                        If Not Row("TABLE_NAME").ToString.Contains(FilterName) Then Continue For
                    Case SearchCondition.StartsWith
                        If Not Row("TABLE_NAME").ToString.StartsWith(FilterName) Then Continue For
                    Case SearchCondition.More
                        If String.Compare(Row("TABLE_NAME").ToString, FilterName, True) < 0 Then Continue For
                    Case SearchCondition.MoreOrEqual
                        If String.Compare(Row("TABLE_NAME").ToString, FilterName, True) <= 0 Then Continue For
                End Select
                List.Add(Row("TABLE_NAME").ToString)
            Next
            Data.Dispose()
            Return List
        Catch ex As Exception
            If Transaction IsNot Nothing AndAlso Transaction.Connection IsNot Nothing Then
                Transaction.Rollback()
            End If
            LastErrorMsg = ex
            Return Nothing
        End Try
    End Function

    Public Overrides Function ListTables(ByVal FilterName As String, ByVal FilterType As SearchCondition) As StringCollection
        Return ListTables(FilterName, FilterType, Nothing)
    End Function

    ''' <summary>
    ''' Opens and closes a throwaway Jet 4.0 connection; Nothing means success, otherwise a Spanish
    ''' prefix followed by the provider's message.
    ''' </summary>
    Public Overloads Shared Function Test(ByVal DB As String, Optional ByVal PassWord As String = "") As String
        Dim CnStr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + DB + ";Persist Security Info=True"
        If PassWord <> "" Then CnStr += ";Jet OLEDB:Database Password=" + PassWord
        Dim Cn As New OleDbConnection(CnStr)
        Try
            Cn.Open()
            Cn.Close()
        Catch ex As Exception
            Cn.Dispose()
            Return "Error al abrir la base de datos:" & vbCrLf & ex.Message
        End Try
        Cn.Dispose()
        Return Nothing
    End Function

    ''' <summary>
    ''' Creates the database at a temporary path and moves it to DbPath only after ADOX has built
    ''' it, so an existing file at DbPath is replaced only once the new file exists.
    ''' </summary>
    Public Overloads Shared Function CreateDataBase(ByVal DbPath As String, Optional ByVal Password As String = "") As CnnAccess
        If DbPath Is Nothing OrElse DbPath = "" Then
            Throw New ArgumentException("Debe indicar un Path para la base de datos!")
        End If
        Dim Provider = "Provider=Microsoft.Jet.OLEDB.4.0"
        Dim TmpFile As String = Global.Pribeza.IO.Path.Path.GetTempFileName(System.IO.Path.GetRandomFileName)
        Dim CnStr As String = Provider & ";Data Source=" & TmpFile
        If Password <> "" Then CnStr += ";Jet OLEDB:Database Password=" + Password
        Dim Catalog = CreateObject("ADOX.Catalog")
        ' ADOX is bound late; the connection object that Create returns is closed at once so the
        ' temporary file is released before the move.
        Catalog.Create(CnStr).Close()
        If System.IO.File.Exists(DbPath) Then
            Try
                System.IO.File.Delete(DbPath)
            Catch ex As Exception
                Throw ex
            End Try
        End If
        Try
            System.IO.File.Move(TmpFile, DbPath)
        Catch ex As Exception
            Throw ex
        End Try
        Dim Conn As New CnnAccess
        ' If the new file cannot be opened, it is deleted on a best-effort basis and the open
        ' error is thrown; the user name is passed empty.
        If Not Conn.Open(DbPath, "", Password) Then
            Dim ex As Exception = Conn.LastErrorMsg
            Conn.Dispose()
            Try
                System.IO.File.Delete(DbPath)
            Catch ex2 As Exception
            End Try
            Throw ex
        End If
        Return Conn
    End Function

#Region "Propiedades específicas del motor"

    Public Overrides ReadOnly Property ConnectionString As String
        Get
            Return LastCnnString
        End Get
    End Property

    Private _DefaultIsolationLevel As IsolationLevel = IsolationLevel.Unspecified
    Public Overrides Property DefaultIsolationLevel As IsolationLevel
        Get
            Return _DefaultIsolationLevel
        End Get
        Set(value As IsolationLevel)
            _DefaultIsolationLevel = value
        End Set
    End Property

    Public Overrides ReadOnly Property Distinct As String
        Get
            Return "DISTINCT"
        End Get
    End Property

    Public Overrides ReadOnly Property LikeOperator As Char
        Get
            Return "%"
        End Get
    End Property

    Public Overrides ReadOnly Property BooleanValue As String
        Get
            Return "-1"
        End Get
    End Property

    ''' <summary>
    ''' For an auto-increment integer the base type gets " AUTOINCREMENT", preceded by " NOT NULL"
    ''' unless the field is the primary key, e.g. a non-key counter becomes the base type text
    ''' followed by " NOT NULL AUTOINCREMENT".
    ''' </summary>
    Protected Overrides Function GetSQLDataType(ByVal Field As FieldDescription) As String
        Select Case Field.DataType
            Case DataType.Integer
                Return MyBase.GetSQLDataType(Field) & IIf(Field.AutoIncrement, IIf(Field.IsPrimaryKey, "", " NOT NULL") & " AUTOINCREMENT", "")
            Case DataType.RowVersion
                Return "DateTime"
            Case Else
                Return MyBase.GetSQLDataType(Field)
        End Select
    End Function
    ''' <summary>
    ''' Row versions are DateTime columns here (see GetSQLDataType), so a version is written inline
    ''' as a full date-time literal; CDate throws if Version cannot be read as a date.
    ''' </summary>
    Protected Friend Overrides Function FormatVersion(Command As DbCommand, Version As Object) As String
        Dim Val As DateTime = CDate(Version)
        Return FormatDate(Val, True)
    End Function

#End Region

    Public Overrides Function Backup(ByVal FilePath As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' DbType is set after construction so the given type replaces the one the parameter would
    ''' infer from Value.
    ''' </summary>
    Public Overrides Function NewParameter(Type As DbType, Name As String, Value As Object) As DbParameter
        Return New OleDbParameter(Name, Value) With {.DbType = Type}
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
    Public Overrides ReadOnly Property UnderlayConnection As System.Data.Common.DbConnection
        Get
            Return Conn
        End Get
    End Property

    Public Overrides Function NewParameter(Name As String, Value As Object) As DbParameter
        Return New OleDbParameter(Name, Value)
    End Function

End Class
End Namespace
