Imports MySql.Data.MySqlClient
Imports System.Data.Common
Imports System.Collections.Specialized
Imports System.Data.SqlClient

Namespace Data
''' <summary>
''' Implementa una conexión con una base de datos MySql
''' </summary>
Public Class CnnMySql
    Inherits IConn
    ''' <summary>
    ''' MySQL implementation of IConn. One instance wraps at most one MySqlConnection, created by
    ''' Open and released by Dispose.
    ''' </summary>
    Private Cnn As MySqlConnection = Nothing
    Private ReadOnly Server As String = ""
    Private ReadOnly Port As Integer = 3306
    Private LastCnnString As String
    ''' <summary>
    ''' NewTransaction uses this level for every transaction it starts.
    ''' </summary>
    Private _DefaultIsolationLevel As IsolationLevel = IsolationLevel.Serializable

    ''' <summary>
    ''' Crea una nueva conexión con el motor de base de datos
    ''' SGBD MySql indicando el servidor y puerto
    ''' </summary>
    ''' <param name="Servidor">Nombre del servidor. (ej: SERVER/INSTANCIA)</param>
    ''' <param name="Puerto">Puerto de conexión</param>
    Public Sub New(ByVal Servidor As String, ByVal Puerto As Integer)
        Server = Servidor
        Port = Puerto
    End Sub

    ''' <summary>
    ''' Crea una nueva conexión con el motor de base de datos
    ''' SGBD MySql empleando el puerto por defecto
    ''' </summary>
    ''' <param name="Servidor">Nombre del servidor. (ej: SERVER/INSTANCIA)</param>
    Public Sub New(ByVal Servidor As String)
        Me.New(Servidor, 3306)
    End Sub

    ''' <summary>
    ''' The connection is set to Nothing, so a second Dispose leaves it alone.
    ''' </summary>
    Public Overrides Sub Dispose()
        If Cnn IsNot Nothing Then
            If Cnn.State = ConnectionState.Open Then Cnn.Close()
            Cnn.Dispose()
            Cnn = Nothing
        End If
        MyBase.Dispose()
    End Sub


    ''' <summary>
    ''' The table name goes into the SQL text unquoted. In MySQL the lock lasts until UNLOCK TABLES
    ''' or the session ends, and LOCK TABLES commits any active transaction.
    ''' </summary>
    Public Overrides Sub LockTable(ByVal Cmd As System.Data.Common.DbCommand, ByVal TableName As String)
        Cmd.CommandText = "LOCK TABLES " & TableName & " WRITE"
        Cmd.ExecuteNonQuery()
    End Sub

    Public Overrides Function FormatDate(ByVal [Date] As Date?) As String
        Return FormatDate([Date], False)
    End Function

    ''' <summary>
    ''' A missing date gives the empty literal '' rather than NULL. Dates are written
    ''' year-month-day, with a 24-hour clock when IncludeTime is set.
    ''' </summary>
    Public Overrides Function FormatDate(ByVal [Date] As Date?, ByVal IncludeTime As Boolean) As String
        If [Date].HasValue = False Then
            Return "''"
        Else
            If IncludeTime Then
                Return "'" & [Date].Value.ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
            Else
                Return "'" & Format([Date], "yyyy-MM-dd") & "'"
            End If
        End If
    End Function

    Public Overrides Function NewCommand() As System.Data.Common.DbCommand
        ' The command is bound to the current connection, which is Nothing before a successful
        ' Open.
        Return New MySqlCommand("", Cnn)
    End Function

    Public Overrides Function NewParameter() As DbParameter
        Return New MySqlParameter
    End Function

    Public Overrides Function NewTransaction() As System.Data.Common.DbTransaction
        ' Needs the connection opened by Open.
        Return Cnn.BeginTransaction(Me.DefaultIsolationLevel)
    End Function

    Public Overrides Function Open(ByVal DbName As String, ByVal User As String, ByVal PassWord As String) As Boolean
        ' This string is kept for ConnectionString even when the open fails.
        LastCnnString = "Server=" & Me.Server & ";Port=" & Port.ToString & ";" & "Database=" & DbName & ";Uid=" & User & ";Pwd=" & PassWord & ";"
        Cnn = New MySqlConnection(LastCnnString)
        ' On failure the connection is dropped and the exception kept in LastErrorMsg, so callers
        ' check the return value rather than catching.
        Try
            Cnn.Open()
        Catch ex As Exception
            Cnn.Dispose()
            Cnn = Nothing
            LastErrorMsg = ex
            Return False
        End Try
        Return True
    End Function

    Public Overrides Function GetDataBaseSize() As Double
        Return 0
    End Function

    ''' <summary>
    ''' Errors are reported through the return value and LastErrorMsg. If Fill fails, Data already
    ''' points to the new, possibly partly filled DataSet.
    ''' </summary>
    Public Overrides Function NewDataSet(ByVal Command As String, ByRef Data As DataSet) As Boolean
        Try
            Dim Cmd As MySqlCommand = Me.NewCommand
            Cmd.CommandText = Command
            Dim DataA As New MySqlDataAdapter(Cmd)
            Data = New DataSet
            DataA.Fill(Data)
            Return True
        Catch ex As Exception
            LastErrorMsg = ex
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Comprueba si se puede establecer una conexión con los parámetros indicados
    ''' </summary>
    ''' <param name="DbServer">Dirección del servidor</param>
    ''' <param name="UserName">Nombre de usuario</param>
    ''' <param name="PassWord">Password</param>
    ''' <returns>Nulo o cadena vacía Si es posible conectar. En caso contrario, devuelve el código del error </returns>
    Public Shared Function Test(ByVal DbServer As String, ByVal Port As Integer, ByVal UserName As String, ByVal PassWord As String, Optional ByVal DataBase As String = Nothing) As String
        ' Database is appended only when given, so the test can check the server login alone.
        Dim cnnString As String = "Server=" & DbServer & ";Port=" & Port.ToString & ";Uid=" & UserName & ";Pwd=" & PassWord
        If DataBase IsNot Nothing Then
            cnnString &= ";Database=" & DataBase
        End If
        Dim cnn As New MySqlConnection(cnnString)
        Try
            cnn.Open()
            cnn.Close()
        Catch ex As Exception
            cnn.Dispose()
            Return ex.Message
        End Try
        cnn.Dispose()
        Return Nothing
    End Function

    Public Shared Function Test(ByVal DbServer As String, ByVal UserName As String, ByVal PassWord As String, Optional ByVal DataBase As String = Nothing) As String
        Return Test(DbServer, 3306, UserName, PassWord, DataBase)
    End Function

    ''' <summary>
    ''' Crea una nueva base de datos en un servidor y devuelve un objeto conexión a esta nueva BD
    ''' </summary>
    ''' <param name="DbServer">Nombre del servidor</param>
    ''' <param name="Port">Puerto de conexión</param> 
    ''' <param name="DataBase">NOmbre de la base de datos a crear</param>
    ''' <param name="UserName">Nombre de usuario con permisos de administrador</param>
    ''' <param name="PassWord">Password</param>
    ''' <returns>Una nueva conexión con la base de datos creada</returns>
    Public Shared Function CreateDataBase(ByVal DbServer As String, ByVal Port As Integer, ByVal DataBase As String, ByVal UserName As String, ByVal PassWord As String) As CnnMySql
        ' The server is reached without a database, since the new one does not exist yet. That
        ' connection is closed before the new database is opened through CnnMySql.
        Dim cnnString As String = "Server=" & DbServer & ";Port=" & Port.ToString & ";Uid=" & UserName & ";Pwd=" & PassWord & ";"
        Dim cnn As New MySqlConnection(cnnString)
        Dim cmd As New MySqlCommand
        Try
            cnn.Open()
        Catch ex As Exception
            cnn.Dispose()
            Throw ex
        End Try
        cmd.Connection = cnn
        ' QuoteName keeps the name a single identifier inside the statement.
        cmd.CommandText = "CREATE DATABASE " & QuoteName(DataBase)

        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            cmd.Dispose()
            cnn.Close()
            cnn.Dispose()
            Throw ex
        End Try

        cmd.Dispose()
        cnn.Close()
        cnn.Dispose()

        Dim cnnBD As New CnnMySql(DbServer, Port)
        ' If the new database cannot be opened, it is dropped on a best-effort basis. Any drop
        ' error is discarded and the original open error is thrown. On success the caller owns the
        ' returned connection and must dispose it.
        If cnnBD.Open(DataBase, UserName, PassWord) = False Then
            Dim ex As Exception = cnnBD.LastErrorMsg
            cnnBD.Dispose()
            Try ' Eliminamos la BD que hemos generado, porque nos ha dado problemas
                DeleteDataBase(DbServer, Port, UserName, PassWord, DataBase)
            Catch
            End Try
            Throw ex
        End If
        Return cnnBD
    End Function


    ''' <summary>
    ''' Recupera la lista de bases de datos que hay en el servidor especificado
    ''' </summary>
    ''' <param name="DbServer">Nombre del servidor</param>
    ''' <param name="Port">Puerto</param>
    ''' <param name="UserName">Cuenta de usuario con permiso para listar las BDs en la instancia</param>
    ''' <param name="PassWord">Password</param>
    ''' <returns>Una lista de nombres de Bases de datos</returns>
    Public Shared Function GetDataBases(ByVal DbServer As String, ByVal Port As Integer, ByVal UserName As String, ByVal PassWord As String) As StringCollection
        ' Failures are not thrown: the caller gets an empty list and cannot tell a failure from a
        ' server with no visible databases.
        Dim dbnames As New StringCollection

        Dim cnnStr = "Server=" & DbServer & ";Port=" & Port.ToString & ";Uid=" & UserName & ";Pwd=" & PassWord

        Using Cnn As New MySqlConnection(cnnStr)
            Try
                Cnn.Open()
            Catch ex As Exception
                Return dbnames
            End Try
            Using Cmd As New MySqlCommand("SHOW DATABASES", Cnn)
                Dim DataR As MySqlDataReader
                Try
                    DataR = Cmd.ExecuteReader()
                Catch
                    Return dbnames
                End Try

                While DataR.Read()
                    ' SHOW DATABASES returns one name per row in the first column.
                    dbnames.Add(CStr(DataR(0)))
                End While

                DataR.Close()

                Return dbnames
            End Using

        End Using
    End Function

    ''' <summary>
    ''' Elimina una base de datos
    ''' </summary>
    ''' <param name="Servidor">Servidor</param>
    ''' <param name="Port">Puerto</param>
    ''' <param name="UserName">Nombre del administrador del servidor</param>
    ''' <param name="PassWord">Password</param>
    ''' <param name="DataBaseName">Nombre de la BD</param>
    Public Shared Sub DeleteDataBase(ByVal Servidor As String, ByVal Port As Integer, ByVal UserName As String, ByVal PassWord As String, ByVal DataBaseName As String)
        ' Unlike GetDataBases, any failure here is thrown to the caller.
        Dim cnnString As String = "Server=" & Servidor & ";Port=" & Port.ToString & ";Uid=" & UserName & ";Pwd=" & PassWord
        Dim cnn As New MySqlConnection(cnnString)

        Try
            cnn.Open()
        Catch ex As Exception
            cnn.Dispose()
            Throw ex
        End Try

        Dim cmd As New MySqlCommand("DROP DATABASE " & QuoteName(DataBaseName), cnn)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            cmd.Dispose()
            cnn.Close()
            cnn.Dispose()
            Throw ex
        End Try

        cnn.Close()
        cnn.Dispose()
        cmd.Dispose()
    End Sub

    ''' <summary>
    ''' Escribe un nombre de base de datos como identificador MySql entre comillas invertidas
    ''' </summary>
    Private Shared Function QuoteName(ByVal Name As String) As String
        ' Doubling backticks keeps the name one identifier. Example: a`b becomes `a``b`. A null
        ' name becomes ``.
        Return "`" & If(Name, "").Replace("`", "``") & "`"
    End Function

    Public Shared Function GetDataBases(ByVal DbServer As String, ByVal UserName As String, ByVal PassWord As String) As StringCollection
        Return GetDataBases(DbServer, 3306, UserName, PassWord)
    End Function

    Public Overrides ReadOnly Property ConnectionString As String
        Get
            Return LastCnnString
        End Get
    End Property

    Public Overrides ReadOnly Property Distinct As String
        Get
            Return "DISTINCT"
        End Get
    End Property

    Public Overrides Property DefaultIsolationLevel As IsolationLevel
        Get
            Return _DefaultIsolationLevel
        End Get
        Set(ByVal value As IsolationLevel)
            _DefaultIsolationLevel = value
        End Set
    End Property

    Public Overrides ReadOnly Property LikeOperator As Char
        Get
            ' MySQL LIKE wildcard for any sequence of characters.
            Return "%"c
        End Get
    End Property

    Public Overrides ReadOnly Property BooleanValue As String
        Get
            Return "1"
        End Get
    End Property

    Protected Overrides Function GetSQLDataType(ByVal Field As FieldDescription) As String
        Select Case Field.DataType
            Case DataType.Memo
                Return "LongText"
            Case DataType.Integer
                ' AUTO_INCREMENT is added only for auto-increment fields, preceded by NOT NULL
                ' unless the field is a primary key. Example: an auto-increment non-key field
                ' gives the base type plus " NOT NULL AUTO_INCREMENT".
                Return MyBase.GetSQLDataType(Field) & IIf(Field.AutoIncrement, IIf(Field.IsPrimaryKey, "", " NOT NULL") & " AUTO_INCREMENT", "")
            Case DataType.Image
                Return "LongBlob"
            Case Else
                Return MyBase.GetSQLDataType(Field)
        End Select
    End Function

    Protected Friend Overrides Function FormatVersion(Command As DbCommand, Version As Object) As String
        ' CDate throws if Version cannot be converted. The time part is dropped because FormatDate
        ' is called without IncludeTime.
        Dim Fecha As New Nullable(Of Date)(CDate(Version))
        Return FormatDate(Fecha)
    End Function

    Public Overrides Function Backup(FilePath As String) As Boolean
        Return False
    End Function

    Public Overrides Function ListTables() As System.Collections.Specialized.StringCollection
        Return Nothing
    End Function

    Public Overrides Function ListTables(FilterName As String, FilterType As SearchCondition) As System.Collections.Specialized.StringCollection
        Return Nothing
    End Function

    Public Overrides Function ListTables(FilterName As String, FilterType As SearchCondition, Transaction As System.Data.Common.DbTransaction) As System.Collections.Specialized.StringCollection
        Return Nothing
    End Function

    Public Overrides Function ListTables(Transaction As System.Data.Common.DbTransaction) As System.Collections.Specialized.StringCollection
        Return Nothing
    End Function

    Public Overrides Function NewParameter(Type As System.Data.DbType, Name As String, Value As Object) As DbParameter
        Dim New_Param As New MySqlParameter()
        New_Param.ParameterName = Name
        New_Param.Value = Value
        New_Param.DbType = Type
        Return New_Param
    End Function

    ''' <summary>
    ''' The connection stays owned by this instance and is closed by Dispose. It is Nothing before
    ''' Open succeeds or after Dispose.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
    Public Overrides ReadOnly Property UnderlayConnection As DbConnection
        Get
            Return Cnn
        End Get
    End Property

    Public Overrides Function NewParameter(Name As String, Value As Object) As DbParameter
        Return New MySqlParameter(Name, Value)
    End Function
End Class

End Namespace 'Namespace Pribeza.Data
