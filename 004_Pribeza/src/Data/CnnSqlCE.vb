' Implements the same IConn contract over a SqlCeConnection to an encrypted SQL Server Compact
' file. Open builds the connection used by commands, transactions, LockTable and the table
' listings, and records the file path read by GetDataBaseSize. Table listings query
' information_schema through a command that joins the caller's transaction when one is given, and
' the filtered form lets a SearchTextField write the condition as SQL with parameters. Failures in
' Open, NewDataSet and the listings land in LastErrorMsg with a False or Nothing result, while
' Backup and the shared CreateDataBase throw. CreateDataBase works against a SQL Server instance
' through SqlClient and returns a CnnSQLServer.
Imports Pribeza.WinForms
Imports System.Data.Common
Imports System.Data.SqlServerCe
Imports System.Collections.Specialized
Imports System.IO

Namespace Data
''' <summary>
''' Clase de conexión para bases de datos de SqlServerCE 3.5 en adelante.
''' </summary>
''' <remarks></remarks>
Public Class CnnSQLCE
    Inherits IConn

    ''' <summary>
    ''' Nothing until Open succeeds, and Nothing again after a failed Open or after Dispose; every
    ''' command and transaction is bound to it.
    ''' </summary>
    Private Conn As SqlCeConnection = Nothing
    Private FilePath As String
    ''' <summary>
    ''' Holds the string from the last Open call, successful or not; ConnectionString returns it,
    ''' password included.
    ''' </summary>
    Private LastCnnString As String

    Public Overrides Sub Dispose()
        If Conn IsNot Nothing Then
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Conn.Dispose()
            Conn = Nothing
        End If
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Always asks for an encrypted database and passes PassWord as its password; User is not used.
    ''' FilePath is recorded only once the connection has opened.
    ''' </summary>
    Public Overrides Function Open(ByVal DBPath As String, ByVal User As String, ByVal PassWord As String) As Boolean
        LastCnnString = "Data Source={0};Encrypt Database=True;Password={1};Persist Security Info=False;"
        LastCnnString = String.Format(LastCnnString, DBPath, PassWord)
        Conn = New SqlCeConnection(LastCnnString)
        Try
            Conn.Open()
            FilePath = DBPath
        Catch ex As Exception
            LastErrorMsg = ex
            Conn.Dispose()
            Conn = Nothing
            Return False
        End Try
        Return True
    End Function

    Public Overrides Function NewCommand() As DbCommand
        Return New SqlCeCommand("", Conn)
    End Function

    Public Overrides Function NewParameter() As DbParameter
        Return New SqlCeParameter
    End Function

    Public Overrides Function NewTransaction() As DbTransaction
        ' Serializable unless a caller changes DefaultIsolationLevel, unlike the Unspecified
        ' default of the Access class.
        Return Conn.BeginTransaction(Me.DefaultIsolationLevel)
    End Function

    Public Overloads Overrides Function FormatDate(ByVal [Date] As System.Nullable(Of Date)) As String
        Return FormatDate([Date], False)
    End Function

    Public Overloads Overrides Function FormatDate(ByVal [Date] As System.Nullable(Of Date), ByVal IncludeTime As Boolean) As String
        If [Date] Is Nothing Then
            Return "NULL"
        ElseIf IncludeTime Then
            ' The quoted literal uses the unseparated 'yyyyMMdd' form; the invariant culture keeps
            ' ':' as the time separator.
            Return "'" & [Date].Value.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
        Else
            Return "'" & Format([Date], "yyyyMMdd") & "'"
        End If
    End Function


    ''' <summary>
    ''' Bloquea una tabla de forma exclusiva.
    ''' </summary>
    ''' <param name="Cmd">Conexión donde se bloquea.</param>
    ''' <param name="TableName">Nombre de la tabla a bloquear.</param>
    ''' <remarks>Debe utilizarse con el bloqueo de Conexión activado. A partir de SQLServer 2008
    '''  se debe utilizar la instrucción TABLOCKX para bloquear la tabla para actualizaciones y excluir
    '''   actualizaciones de otras conexiones.
    ''' En SQLServerCE debe hacerse manualmente por medio de transacciones,
    '''  pues el lector abierto sólo libera sus bloqueos al ser cerrado; lo cual
    '''  no es buena idea ya que antes y después de cerrarlo debe procesarse el recordset.</remarks>
    Public Overrides Sub LockTable(ByVal Cmd As System.Data.Common.DbCommand, ByVal TableName As String)
        ' The hints take an exclusive table lock through the caller's command, so that command
        ' must carry the transaction meant to hold the lock; TableName goes into the text as given
        ' and must already be a valid table reference.
        Cmd.CommandText = "SELECT TOP(1) 1 FROM " + TableName + " WITH (TABLOCK, XLOCK)"
        Cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Returns bytes, unlike the megabyte figure of the Access class; FilePath is set only by a
    ''' successful Open, and FileInfo throws when given Nothing.
    ''' </summary>
    Public Overrides Function GetDataBaseSize() As Double
        Dim fi As New FileInfo(FilePath)
        Return fi.Length
    End Function

    ''' <summary>
    ''' The Using blocks dispose the command and adapter on every path; as in the Access class, Data
    ''' may already hold a new, partly filled set when Fill fails.
    ''' </summary>
    Public Overrides Function NewDataSet(ByVal Command As String, ByRef Data As DataSet) As Boolean
        Try
            Using Cmd As SqlCeCommand = CType(NewCommand(), SqlCeCommand)
                Cmd.CommandText = Command
                Using Adapter As New SqlCeDataAdapter(Cmd)
                    Data = New DataSet()
                    Adapter.Fill(Data)
                End Using
            End Using
            NewDataSet = True
        Catch ex As Exception
            LastErrorMsg = ex
            Return False
        End Try
    End Function

    Public Overrides Function Backup(ByVal FilePath As String) As Boolean
        ' Always throws, telling the caller to copy the database file instead.
        Throw New NotSupportedException("Las bases de datos SQL Compact Edition no soportan la instrucción BACKUP. Copie el archivo desde el sistema de archivos.")
    End Function

    ''' <summary>
    ''' Views are excluded by TABLE_TYPE, and the command joins the caller's transaction so the
    ''' query runs in its scope.
    ''' </summary>
    Public Overrides Function ListTables(ByVal Transaction As DbTransaction) As StringCollection
        Dim Cmd As DbCommand = NewCommand()
        Dim List As New StringCollection
        If Transaction IsNot Nothing Then
            Cmd.Transaction = Transaction
        End If
        Try
            Cmd.CommandText = "SELECT TABLE_NAME FROM information_schema.tables WHERE TABLE_TYPE <> 'VIEW'"
            Using Reader As DbDataReader = Cmd.ExecuteReader()
                While Reader.Read()
                    List.Add(CStr(Reader("TABLE_NAME")))
                End While
                Reader.Close()
            End Using
            Cmd.Dispose()
            Return List
        Catch ex As Exception
            ' On failure the command is disposed and a still-attached transaction is rolled back,
            ' ending the caller's unit of work.
            Cmd.Dispose()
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

    Public Overrides Function ListTables(ByVal FilterName As String, ByVal FilterType As SearchCondition, ByVal Transaction As DbTransaction) As StringCollection
        ' A SearchTextField with an empty label turns FilterType and FilterName into a condition
        ' on TABLE_NAME; ToSQLClausule can add parameters to Params, which are attached to the
        ' command before it runs.
        Dim Field As New SearchTextField("", FilterType, "TABLE_NAME", FilterName)
        Dim Cmd As DbCommand = NewCommand()
        Dim List As New StringCollection
        If Transaction IsNot Nothing Then
            Cmd.Transaction = Transaction
        End If
        Try
            Dim Params As New List(Of DbParameter)
            Cmd.CommandText = "SELECT TABLE_NAME FROM information_schema.tables WHERE TABLE_TYPE <> 'VIEW' AND " & Field.ToSQLClausule(Me, Nothing, Params)
            Cmd.Parameters.AddRange(Params.ToArray())
            Using Reader As DbDataReader = Cmd.ExecuteReader()
                While Reader.Read()
                    List.Add(CStr(Reader("TABLE_NAME")))
                End While
                Reader.Close()
            End Using
            Cmd.Dispose()
            Return List
        Catch ex As Exception
            Cmd.Dispose()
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
    ''' The password comes first and the path is optional; the result is Nothing on success or the
    ''' raw exception message on failure.
    ''' </summary>
    Public Overloads Shared Function Test(ByVal PassWord As String, Optional ByVal DataBasePath As String = Nothing) As String
        Dim cnstring As String

        cnstring = "Data Source={0};Encrypt Database=True;Password={1};Persist Security Info=False;"
        cnstring = String.Format(cnstring, DataBasePath, PassWord)

        Dim cn As New SqlCeConnection(cnstring)
        Try
            cn.Open()
            cn.Close()
        Catch ex As Exception
            cn.Dispose()
            Return ex.Message
        End Try
        cn.Dispose()
        Return Nothing
    End Function

    ''' <summary>
    ''' Creates a server database rather than a Compact file: it connects to the instance with a
    ''' Windows or SQL login, runs CREATE DATABASE, then opens a CnnSQLServer on the new database.
    ''' </summary>
    Public Overloads Shared Function CreateDataBase(ByVal InstanceName As String, _
                                                   ByVal AuthByWindows As Boolean, ByVal DataBase As String, _
                                                   ByVal UserName As String, ByVal PassWord As String) As CnnSQLServer
        Dim CnnStr As String
        CnnStr = "Data Source=" & InstanceName
        If AuthByWindows Then
            CnnStr &= ";Integrated Security=True"
        Else
            CnnStr &= ";User ID=" & UserName & ";PassWord=" & PassWord
        End If
        Dim Cn As New SqlClient.SqlConnection(CnnStr)
        Dim Cmd As New SqlClient.SqlCommand
        Try
            Cn.Open()
        Catch ex As Exception
            Cn.Dispose()
            Throw ex
        End Try
        Cmd.Connection = Cn
        ' The database name is placed in the statement text as given.
        Cmd.CommandText = "CREATE DATABASE " & DataBase
        Try
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            Cmd.Dispose()
            Cn.Close()
            Cn.Dispose()
            Throw ex
        End Try
        Cmd.Dispose()
        Cn.Close()
        Cn.Dispose()
        Dim NewCnn As New CnnSQLServer(InstanceName, AuthByWindows)
        ' If the new database cannot be opened, it is dropped on a best-effort basis through
        ' CnnSQLServer.DeleteDataBase and the open error is rethrown.
        If Not NewCnn.Open(DataBase, UserName, PassWord) Then
            Dim ex As Exception = NewCnn.LastErrorMsg
            NewCnn.Dispose()
            Try
                CnnSQLServer.DeleteDataBase(False, InstanceName, AuthByWindows, UserName, PassWord, DataBase)
            Catch ex2 As Exception

            End Try
            Throw ex
        End If
        Return NewCnn
    End Function

#Region "Propiedades específicas del motor"

    Private _DefaultIsolationLevel As IsolationLevel = IsolationLevel.Serializable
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
            ' True is written as 1 for this engine, where the Access class uses -1.
            Return "1"
        End Get
    End Property

    Public Overrides ReadOnly Property ConnectionString As String
        Get
            Return LastCnnString
        End Get
    End Property

    Protected Overrides Function GetSQLDataType(ByVal Field As FieldDescription) As String
        Select Case Field.DataType
            Case DataType.Integer
                ' Same shape as the Access class but with IDENTITY, e.g. a non-key auto-increment
                ' integer becomes the base type text followed by " NOT NULL IDENTITY".
                Return MyBase.GetSQLDataType(Field) & IIf(Field.AutoIncrement, IIf(Field.IsPrimaryKey, "", " NOT NULL") & " IDENTITY", "")
            Case Else
                Return MyBase.GetSQLDataType(Field)
        End Select
    End Function
    Protected Friend Overrides Function FormatVersion(Command As DbCommand, Version As Object) As String
        Dim Param As DbParameter = NewParameter()
        Param.DbType = DbType.Binary
        Param.Direction = ParameterDirection.Input
        Param.ParameterName = "@VAR" & Command.Parameters.Count.ToString.PadLeft(3, "0")
        Param.Value = Version
        Command.Parameters.Add(Param)
        Return Param.ParameterName
    End Function
#End Region


    ''' <summary>
    ''' DbType is applied after construction so it replaces the type inferred from Value.
    ''' </summary>
    Public Overrides Function NewParameter(Type As DbType, Name As String, Value As Object) As DbParameter
        Return New SqlCeParameter(Name, Value) With {.DbType = Type}
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
    Public Overrides ReadOnly Property UnderlayConnection As DbConnection
        Get
            Return Conn
        End Get
    End Property

    Public Overrides Function NewParameter(Name As String, Value As Object) As DbParameter
        Return New SqlCeParameter(Name, Value)
    End Function
End Class
End Namespace
