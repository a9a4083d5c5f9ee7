#Region " Imports "

Imports System.ComponentModel
Imports System.Data
Imports System.Data.Common
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms
#End Region

Namespace Data

	Partial Public Class CnnSQLServer
		Inherits IConn

#Region " Miembros "

		Public Const LocalDbDefaultInstance As String = "MSSQLLocalDB"
		Public Const LocalDbDefaultV11 As String = "v11.0"

		Private Conn As SqlConnection = Nothing
		Private ReadOnly Instance As String
		Private ReadOnly Auth As Boolean
		Private DbUserName As String = String.Empty
		Private DbPassword As String = String.Empty
		Private InitialCatalog As String = String.Empty


#End Region

#Region " Constructors "

		Public Sub New(InstanceName As String, WinAuth As Boolean)
			Instance = InstanceName
			Auth = WinAuth
		End Sub

#End Region

#Region " Private "

		''' <summary>
		''' Closing brackets are doubled so the name cannot end the identifier early. For example,
		''' "a]b" becomes "[a]]b]".
		''' </summary>
		Private Shared Function QuoteName(Name As String) As String
			Return "[" & Name.Replace("]", "]]") & "]"
		End Function

#End Region

#Region " Public "

		''' <summary>
		''' Libera recursos utilizados por la conexión
		''' </summary>
		Public Overrides Sub Dispose()
			If Not Me.Conn Is Nothing Then
				' The connection is closed before it is disposed. Clearing the field makes a
				' repeated Dispose skip this block.
				If Me.Conn.State = ConnectionState.Open Then Me.Conn.Close()
				Me.Conn.Dispose()
				Me.Conn = Nothing
			End If
			MyBase.Dispose()
		End Sub

		''' <summary>
		''' Abre la conexión
		''' </summary>
		''' <param name="DBName">Nombre de la base de datos</param>
		''' <param name="User">Nombre de usuario</param>
		''' <param name="PassWord">Clave del usuario</param>
		Public Overrides Function Open(DBName As String, User As String, PassWord As String) As Boolean
			' These fields are stored before the connection is built, because ConnectionString
			' reads them. Clone reuses them as well.
			Me.InitialCatalog = DBName
			Me.DbUserName = User
			Me.DbPassword = PassWord
			Me.Conn = New SqlConnection(Me.ConnectionString)
			Try
				Me.Conn.Open()
			Catch ex As Exception
				Me.LastErrorMsg = ex
				Me.Conn.Dispose()
				' The connection is cleared on failure, so Dispose and later calls see no
				' half-open connection. Open reports the failure by returning False, with the
				' exception kept in LastErrorMsg.
				Me.Conn = Nothing
				Return False
			End Try
			Return True
		End Function


		''' <summary>
		''' Crea un nuevo objeto de comando
		''' </summary>
		''' <returns>Devuelve un objeto de comando</returns>
		Public Overrides Function NewCommand() As DbCommand
			Return New SqlCommand("", Me.Conn)
		End Function

		''' <summary>
		''' Crea un parámetro de comando
		''' </summary>
		''' <returns>Devuelve una instancia de parámetro sin valores</returns>
		Public Overrides Function NewParameter() As DbParameter
			Return New SqlParameter
		End Function
		Public Overrides Function NewParameter(ByVal Name As String, ByVal Value As Object) As DbParameter
			Return New SqlParameter(Name, Value)
		End Function
		Public Overrides Function NewParameter(Type As DbType, ByVal Name As String, ByVal Value As Object) As DbParameter
			Return New SqlParameter(Name, Value) With {.DbType = Type}
		End Function

		''' <summary>
		''' Permite crear sucursales de la conexión actual, que puede ser de utilidad para ejecutar 
		''' transacciones para crear puntos de restauración
		''' </summary>
		Public Overrides Function NewTransaction() As DbTransaction
			' The transaction is started on the single shared connection, using
			' DefaultIsolationLevel.
			Return Conn.BeginTransaction(DefaultIsolationLevel)
		End Function

		''' <summary>
		''' Convierte en texto una fecha para ser usada como filtro en una consulta en SQL
		''' </summary>
		''' <param name="Date">Fecha a formatear</param>
		Public Overrides Function FormatDate(ByVal [Date] As Date?) As String
			Return FormatDate([Date], False)
		End Function
		Public Overrides Function FormatDate(ByVal [Date] As Date?, ByVal IncludeTime As Boolean) As String
			If Not [Date].HasValue Then Return "NULL"
			' yyyyMMdd is read the same way by SQL Server whatever the session language or date
			' format. A missing date becomes the unquoted NULL literal.
			Return CStr(IIf(IncludeTime, "'" & [Date].Value.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'", "'" & Format([Date], "yyyyMMdd") & "'"))
		End Function
		Public Overrides Sub LockTable(Cmd As DbCommand, TableName As String)
			' TableName is inserted as written, so a name needing brackets must come already
			' quoted. The exclusive lock lasts only as long as the transaction the command runs
			' in.
			Cmd.CommandText = "SELECT TOP(1) 1 FROM " & TableName & " WITH (TABLOCKX)"
			Cmd.ExecuteNonQuery()
		End Sub

		''' <summary>
		''' Devuelve el tamaño de la base de datos en MB
		''' </summary>
		Public Overrides Function GetDataBaseSize() As Double
			Using Reader As DbDataReader = Me.ExecuteRead("EXEC sp_spaceused @updateusage = N'TRUE'")
				If Reader Is Nothing OrElse Not Reader.Read Then Return 0
				Dim Value As Double
				' sp_spaceused returns the size as text such as "12.50 MB". The dot is swapped for
				' the current culture's separator so TryParse reads it, giving 12.5 under a comma
				' culture. If parsing fails, the value stays 0.
				Double.TryParse(Reader(1).ToString.Replace("MB", "").Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.CurrencyDecimalSeparator), Value)
				Return Value
			End Using
		End Function

		''' <summary>
		''' Devuelve un dataset con los datos indicados en el comando
		''' </summary>
		''' <param name="Command">Consulta SQL</param>
		''' <param name="Data">Parámetro en donde se guardará el Dataset</param>
		Public Overrides Function NewDataSet(ByVal Command As String, ByRef Data As System.Data.DataSet) As Boolean
			Try
				Dim Cmd As SqlCommand = CType(Me.NewCommand, SqlCommand)
				Cmd.CommandText = Command
				Dim Adap As New SqlDataAdapter(Cmd)
				Data = New DataSet
				Adap.Fill(Data)
				Return True
			Catch ex As Exception
				LastErrorMsg = ex
				Return False
			End Try
		End Function

		''' <summary>
		''' Realiza una copia de seguridad
		''' </summary>
		''' <param name="FilePath">Ruta donde se creará el archivo de copia</param>
		Public Overrides Function Backup(ByVal FilePath As String) As Boolean
			Dim Cmd As DbCommand = Me.NewCommand
			' A timeout of 0 means no time limit, since a backup can run longer than the default
			' command timeout.
			Cmd.CommandTimeout = 0
			Cmd.CommandText = "BACKUP DATABASE " & QuoteName(Me.Conn.Database) & " TO DISK=@FilePath"
			Cmd.Parameters.Add(Me.NewParameter("@FilePath", FilePath))
			Try
				Cmd.ExecuteNonQuery()
				Cmd.Dispose()
				Return True
			Catch ex As Exception
				' A partly written backup file is deleted on failure. Errors from the delete are
				' ignored, so the original error is the one reported.
				Try : System.IO.File.Delete(FilePath) : Catch : End Try
				Cmd.Dispose()
				LastErrorMsg = ex
				Return False
			End Try
		End Function

		Public Function Restore(ByVal FromFile As String, ByVal ToDataBase As String) As Boolean
			Dim Cmd As SqlCommand = CType(Me.NewCommand, SqlCommand)
			' The default data folder is taken from the path of master's primary file by cutting
			' it just before "master.mdf". For example, "D:\SQL\DATA\master.mdf" gives
			' "D:\SQL\DATA\", where the restored files are placed as ToDataBase.mdf and
			' ToDataBase_log.ldf.
			Cmd.CommandText = "SELECT SUBSTRING(physical_name, 1, CHARINDEX(N'master.mdf', LOWER(physical_name)) - 1) FROM master.sys.master_files WHERE database_id = 1 AND file_id = 1"
			Try
				Dim DefaultPath As String = Cmd.ExecuteScalar
				' Buscar los nombres lógicos de los archivos de la copia de seguridad
				Cmd.CommandText = "RESTORE FILELISTONLY FROM DISK=@FromFile"
				Cmd.Parameters.AddWithValue("@FromFile", FromFile)
				Dim Reader As DbDataReader = Cmd.ExecuteReader
				' The first row of the file list is taken as the data file and the second as the
				' log file, so the backup is expected to hold exactly one of each, in that order.
				Reader.Read()
				' Para restaurar los archivos con el nuevo nombre hay que hacer primero una pasada de 
				' diagnóstico a los archivos de la copia de seguridad para obtener sus nombres lógicos originales, 
				' y una vez conocidos generar el comando SQL adecuado.
				' http://www.sqlteam.com/article/restoring-and-renaming-a-sql-server-database

				Cmd.CommandText = "RESTORE DATABASE @ToDataBase FROM DISK=@FromFile" & vbCrLf
				Cmd.Parameters.AddWithValue("@ToDataBase", ToDataBase)
				With Cmd
					.CommandText &= "WITH MOVE @DataFile TO @DataPath," & vbCrLf
					.Parameters.AddWithValue("@DataFile", Reader(0))
					.Parameters.AddWithValue("@DataPath", System.IO.Path.Combine(DefaultPath, ToDataBase & ".mdf"))
				End With
				Reader.Read()
				With Cmd
					.CommandText &= "MOVE @LogFile TO @LogPath"
					.Parameters.AddWithValue("@LogFile", Reader(0))
					.Parameters.AddWithValue("@LogPath", System.IO.Path.Combine(DefaultPath, ToDataBase & "_log.ldf"))
				End With
				' The reader must be closed before the restore runs, because the same connection
				' cannot execute another command while a reader is open on it. @FromFile stays in
				' the collection and is reused by the restore statement.
				Reader.Close()
				Cmd.ExecuteNonQuery()
				Return True
			Catch ex As Exception
				Me.LastErrorMsg = ex
				Return False
			End Try
		End Function

		''' <summary>
		''' Devuelve una lista con las tablas existentes en la base de datos
		''' </summary>
		''' <param name="Transaction">Transacción opcional</param>
		Public Overrides Function ListTables(ByVal Transaction As System.Data.Common.DbTransaction) As System.Collections.Specialized.StringCollection
			Dim Cmd As DbCommand = Me.NewCommand
			Dim Tables As New System.Collections.Specialized.StringCollection
			If Not Transaction Is Nothing Then Cmd.Transaction = Transaction
			Try
				Cmd.CommandText = "Select Name from sys.tables"
				Using Reader As DbDataReader = Cmd.ExecuteReader
					Do While Reader.Read
						Tables.Add(CType(Reader("Name"), String))
					Loop
				End Using
				Cmd.Dispose()
				Return Tables
			Catch ex As Exception
				Cmd.Dispose()
				' On error, the caller's transaction is rolled back completely. Nothing is
				' returned, as opposed to an empty collection when there are no tables.
				If Not Transaction Is Nothing AndAlso Not Transaction.Connection Is Nothing Then Transaction.Rollback()
				Me.LastErrorMsg = ex
				Return Nothing
			End Try
		End Function
		Public Overrides Function ListTables() As System.Collections.Specialized.StringCollection
			Return Me.ListTables(Nothing)
		End Function

		''' <summary>
		''' Devuelve una lista con algunas de las tablas existentes en la base de datos
		''' </summary>
		''' <param name="Transaction">Transacción opcional</param>
		Public Overrides Function ListTables(ByVal FilterName As String, ByVal FilterType As SearchCondition, ByVal Transaction As DbTransaction) As System.Collections.Specialized.StringCollection
			Dim FilroSQL As New SearchTextField("", FilterType, "Name", FilterName)
			Dim Cmd As DbCommand = Me.NewCommand
			Dim Tables As New System.Collections.Specialized.StringCollection
			Dim ParamsDic As New Dictionary(Of String, String)
			If Not Transaction Is Nothing Then Cmd.Transaction = Transaction

			Try
				Dim ParamsList As New List(Of DbParameter)
				' The filter and its parameters are both produced by SearchTextField; the
				' parameters are added to this command right after.
				Cmd.CommandText = "Select Name from sys.tables WHERE " & FilroSQL.ToSQLClausule(Me, ParamsDic, ParamsList)
				Cmd.Parameters.AddRange(ParamsList.ToArray)
				Using Reader As DbDataReader = Cmd.ExecuteReader
					Do While Reader.Read
						Tables.Add(CType(Reader("Name"), String))
					Loop
				End Using
				Cmd.Dispose()
				Return Tables
			Catch ex As Exception
				Cmd.Dispose()
				If Not Transaction Is Nothing AndAlso Not Transaction.Connection Is Nothing Then Transaction.Rollback()
				Me.LastErrorMsg = ex
				Return Nothing
			End Try
		End Function

		''' <summary>
		''' Devuelve una lista con el nombre de las tablas que existen en la base de datos que cumplen
		''' un filtro
		''' </summary>
		''' <param name="FilterName">Valor de búsqueda</param>
		''' <param name="FilterType">Condición de búsqueda</param>
		Public Overrides Function ListTables(ByVal FilterName As String, ByVal FilterType As SearchCondition) As System.Collections.Specialized.StringCollection
			Return Me.ListTables(FilterName, FilterType, Nothing)
		End Function

		''' <summary>
		''' Permite clonar la conexión actual
		''' </summary>
		Public Function Clone() As CnnSQLServer
			' A connection that is not open yields Nothing instead of a clone.
			If Me.Conn.State <> ConnectionState.Open Then Return Nothing
			Dim NewCn As New CnnSQLServer(Me.Instance, Me.Auth) With {.UseLocalDB = Me.UseLocalDB, .MaxPoolSize = Me.MaxPoolSize}
			Try
				Dim DB As String = Me.DataBase
			Catch ex As Exception
			End Try

			' The current database is read with db_name(), so the clone follows a database
			' switched through the DataBase property rather than the one first opened.
			If Not NewCn.Open(Me.DataBase, Me.DbUserName, Me.DbPassword) Then
				NewCn.Dispose()
				Return Nothing
			End If
			Return NewCn
		End Function

		''' <summary>
		''' Comprueba si el servicio de búsqueda de texto completo está instalado en el servidor
		''' </summary>
		Public Function IsFullTextSearchEnabled() As Boolean
			Return ExecuteScalar("SELECT FULLTEXTSERVICEPROPERTY('IsFullTextInstalled')")
		End Function

		''' <summary>
		''' Carga, si las hay, el índice de columnas de búsqueda por texto completo
		''' </summary>
		Public Sub LoadFullTextColumnsConfig()
			FullTextColumns.Clear()

			Dim Sql As String = "SELECT D.name AS Esquema, C.name AS Tabla, B.name AS Columna
	                                FROM sys.fulltext_index_columns A
	                                LEFT JOIN sys.columns B ON B.column_id = A.column_id AND B.object_id = A.object_id
	                                LEFT JOIN sys.tables C ON C.object_id = B.object_id
	                                LEFT JOIN sys.schemas D ON D.schema_id = C.schema_id"

			Using Reader As SqlDataReader = CType(ExecuteRead(Sql), SqlDataReader)
				If Reader Is Nothing Then Exit Sub
				Do While Reader.Read()
					' Entries are stored uppercase as SCHEMA.TABLE.COLUMN, so lookups must
					' uppercase too. For example, dbo.Clientes.Nombre becomes
					' "DBO.CLIENTES.NOMBRE". If the read fails, the list stays empty.
					FullTextColumns.Add(String.Format("{0}.{1}.{2}", Reader("Esquema"), Reader("Tabla"), Reader("Columna")).ToUpper)
				Loop
			End Using
		End Sub

		''' <summary>
		''' Ejecuta el comenddo sobre la base de datos y retorna un escalar
		''' </summary>
		''' <param name="Command">Consulta SQL</param>
		''' <param name="Transaction">Transacción opcional</param>
		''' <param name="Parameters">Parámetros de la consulta (Opcional)</param>
		Public Overloads Function ExecuteScalar(ByVal Command As String, ByVal Transaction As SqlTransaction, SavedTransactionName As String, ByVal ParamArray Parameters() As DbParameter) As Object
			Using Cmd As DbCommand = Me.NewCommand
				If Not Transaction Is Nothing Then Cmd.Transaction = Transaction
				If Not Parameters Is Nothing Then Cmd.Parameters.AddRange(Parameters)
				Cmd.CommandText = Command
				Try
					Return Cmd.ExecuteScalar
				Catch ex As Exception
					' A finished transaction has no Connection, so it is only rolled back while
					' still active. When a savepoint name is given, only the work after that
					' savepoint is undone.
					If Not Transaction Is Nothing AndAlso Not Transaction.Connection Is Nothing Then
						If String.IsNullOrEmpty(SavedTransactionName) Then
							Transaction.Rollback()
						Else
							Transaction.Rollback(SavedTransactionName)
						End If
					End If
					Me.LastErrorMsg = ex
					Return Nothing
				Finally
					' Parameters are cleared so the same DbParameter objects can be attached to
					' another command later, because a SqlParameter can belong to only one
					' collection at a time.
					Cmd.Parameters.Clear()
				End Try
			End Using
		End Function

		''' <summary>
		''' Ejecuta el comando sobre la base de datos y devuelve un DataReader para leer el resultado de la ejecución
		''' </summary>
		''' <param name="Query">Consulta SQL</param>
		''' <param name="Transaction">Transacción opcional</param>
		''' <param name="Parameters">Parámetros de la consulta (Opcional)</param>
		Public Overloads Function ExecuteRead(ByVal Query As String, ByVal Transaction As System.Data.SqlClient.SqlTransaction, SavedTransactionName As String, ByVal ParamArray Parameters() As DbParameter) As DbDataReader
			' The returned reader is owned by the caller and must be closed or disposed, since the
			' connection stays busy until then. Nothing is returned on failure, with the error
			' kept in LastErrorMsg.
			Using Cmd As DbCommand = Me.NewCommand
				If Not Transaction Is Nothing Then Cmd.Transaction = Transaction
				If Not Parameters Is Nothing Then Cmd.Parameters.AddRange(Parameters)
				Cmd.CommandText = Query.Trim
				Try
					Return Cmd.ExecuteReader
				Catch ex As Exception
					If Not Transaction Is Nothing AndAlso Not Transaction.Connection Is Nothing Then
						If String.IsNullOrEmpty(SavedTransactionName) Then
							Transaction.Rollback()
						Else
							Transaction.Rollback(SavedTransactionName)
						End If
					End If
					Me.LastErrorMsg = ex
					Return Nothing
				Finally
					Cmd.Parameters.Clear()
				End Try
			End Using
		End Function
		Public Overloads Function ExecuteReadToTable(ByVal Query As String, ByVal Transaction As DbTransaction, SavedTransactionName As String, ByVal ParamArray Parameters() As DbParameter) As System.Data.DataTable
			Using Reader As DbDataReader = Me.ExecuteRead(Query, CType(Transaction, SqlTransaction), SavedTransactionName, Parameters)
				If Reader Is Nothing Then Return Nothing
				Dim Tabla As New System.Data.DataTable
				Tabla.Load(Reader)
				Return Tabla
			End Using
		End Function

		''' <summary>
		''' Realiza pruebas de conectividad
		''' </summary>
		''' <param name="InstanceName">Instancia de servidor</param>
		''' <param name="AuthByWindows">Usar seguridad integrada de Windows </param>
		''' <param name="UserName">Nombre de usuario</param>
		''' <param name="PassWord">Contraseña</param>
		''' <param name="DataBase">Base de datos</param>
		Public Overloads Shared Sub TestSQLServer(InstanceName As String, AuthByWindows As Boolean, UserName As String, PassWord As String, DataBase As String)
			' Failures are thrown instead of returned. An empty DataBase connects to the login's
			' default database.
			Dim CnnString As String = GetConnectionString(False, InstanceName, AuthByWindows, UserName, PassWord, DataBase)
			Using SqlCnn As New SqlConnection(CnnString)
				SqlCnn.Open()
				SqlCnn.Close()
			End Using
		End Sub

		''' <summary>
		''' Realiza pruebas de conectividad
		''' </summary>
		''' <param name="InstanceName">Instancia de servidor</param>
		''' <param name="AuthByWindows">Usar seguridad integrada de Windows </param>
		''' <param name="UserName">Nombre de usuario</param>
		''' <param name="PassWord">Contraseña</param>
		Public Overloads Shared Sub TestSQLServer(InstanceName As String, AuthByWindows As Boolean, UserName As String, PassWord As String)
			TestSQLServer(InstanceName, AuthByWindows, UserName, PassWord, String.Empty)
		End Sub

		''' <summary>
		''' Realiza pruebas de conectividad
		''' </summary>
		''' <param name="InstanceName">Instancia de servidor</param>
		''' <param name="DataBase">Base de datos</param>
		Public Overloads Shared Sub TestLocalDB(InstanceName As String, DataBase As String)
			Dim CnnString As String = GetConnectionString(True, InstanceName, True, String.Empty, String.Empty, DataBase)
			Using SqlCnn As New SqlConnection(CnnString)
				SqlCnn.Open()
				SqlCnn.Close()
			End Using
		End Sub
		Public Overloads Shared Sub TestLocalDB(InstanceName As String)
			TestLocalDB(InstanceName, String.Empty)
		End Sub

		''' <summary>
		''' Devuelve las bases de datos disponibles en el servidor
		''' </summary>
		''' <param name="InstanceName">Instancia</param>
		''' <param name="AuthByWindows">Usar seguridad integrada de Windows </param>
		''' <param name="UserName">Nombre de usuarios</param>
		''' <param name="PassWord">Contraseña</param>
		Public Shared Function GetDataBases(UseLocalDB As Boolean, InstanceName As String, AuthByWindows As Boolean, UserName As String, PassWord As String) As Specialized.StringCollection
			Dim DataBases As New Specialized.StringCollection

			Dim CnnString As String = GetConnectionString(UseLocalDB, InstanceName, AuthByWindows, UserName, PassWord, String.Empty)
			Dim MasterCnn As New SqlConnection(CnnString)
			' A failed connection or query returns an empty collection without setting any error.
			Try
				MasterCnn.Open()
			Catch ex As Exception
				MasterCnn.Dispose()
				Return DataBases
			End Try

			Dim Command As New SqlCommand("Select * from sys.databases", MasterCnn)
			Dim Datareader As SqlDataReader
			Try
				Datareader = Command.ExecuteReader
			Catch ex As Exception
				Command.Dispose()
				Return DataBases
			End Try

			Do While Datareader.Read = True
				' Column 0 of sys.databases is the database name.
				DataBases.Add(CType(Datareader(0), String))
			Loop
			Datareader.Close()

			Command.Dispose()
			MasterCnn.Close()
			MasterCnn.Dispose()

			Return DataBases
		End Function

		''' <summary>
		''' Crea una nueva base de datos y una conexion con ella
		''' </summary>
		''' <param name="InstanceName">Instancia del servidor</param>
		''' <param name="AuthByWindows">Usar seguridad integrada de Windows </param>
		''' <param name="UserName">Nombre de usuario</param>
		''' <param name="PassWord">Contraseña</param>
		''' <returns>Devuelve una conexion nueva y abierta</returns>
		Public Shared Function CreateDataBase(UseLocalDB As Boolean, InstanceName As String, AuthByWindows As Boolean, DataBase As String, UserName As String, PassWord As String) As CnnSQLServer
			Dim CnnString As String = GetConnectionString(UseLocalDB, InstanceName, AuthByWindows, UserName, PassWord, String.Empty)
			Using MasterCnn As New SqlConnection(CnnString)
				Using Cmd As New SqlCommand
					MasterCnn.Open()
					Cmd.Connection = MasterCnn
					Cmd.CommandText = "CREATE DATABASE " & QuoteName(DataBase)
					Cmd.ExecuteNonQuery()
					Dim NewCnn As New CnnSQLServer(InstanceName, AuthByWindows) With {.UseLocalDB = UseLocalDB}
					If Not NewCnn.Open(DataBase, UserName, PassWord) Then
						Dim Exep As Exception = NewCnn.LastErrorMsg
						NewCnn.Dispose()
						' If the new database cannot be opened, it is dropped again and errors
						' from that drop are ignored, so the caller sees the original open error.
						' Errors from CREATE DATABASE propagate unchanged.
						Try : DeleteDataBase(UseLocalDB, InstanceName, AuthByWindows, UserName, PassWord, DataBase) : Catch : End Try
						Throw Exep
					Else
						Return NewCnn
					End If
				End Using
			End Using
		End Function

		''' <summary>
		''' Elimina una base de datos del servidor
		''' </summary>
		''' <param name="InstanceName">Instancia del servidor</param>
		''' <param name="AuthByWindows">Usar seguridad integrada de Windows </param>
		''' <param name="UserName">Nombre de usuario</param>
		''' <param name="PassWord">Contraseña</param>
		''' <param name="DataBaseName">Base de datios</param>
		Public Shared Sub DeleteDataBase(UseLocalDB As Boolean, InstanceName As String, AuthByWindows As Boolean, UserName As String, PassWord As String, DataBaseName As String)
			Dim CnnString As String = GetConnectionString(UseLocalDB, InstanceName, AuthByWindows, UserName, PassWord, String.Empty)
			Using MasterCnn As New SqlConnection(CnnString)
				Dim Cmd As New SqlCommand(String.Empty, MasterCnn)
				MasterCnn.Open()

				' Cerrar todas las conexiones con la base de datos
				Cmd.CommandText = "ALTER DATABASE " & QuoteName(DataBaseName) & " SET single_user WITH ROLLBACK IMMEDIATE"
				Cmd.ExecuteNonQuery()

				Cmd.CommandText = "DROP DATABASE " & QuoteName(DataBaseName)
				Cmd.ExecuteNonQuery()
			End Using
		End Sub

		''' <summary>
		''' Devuelve las instancias de servidores disponibles en la red
		''' </summary>
		Public Shared Function GetInstances() As Specialized.StringCollection
			Dim Instances As New Specialized.StringCollection
			Dim Table As System.Data.DataTable
			Try
				Table = SqlDataSourceEnumerator.Instance.GetDataSources()
			Catch ex As Exception
				Return Instances
			End Try

			For I As Integer = 0 To Table.Rows.Count - 1
				' Columns 0 and 1 are the server and instance names. A default instance has an
				' empty instance name, which gives an entry such as "SRV\". Enumeration failure
				' returns an empty collection.
				Instances.Add(Table.Rows(I)(0).ToString & "\" & Table.Rows(I)(1).ToString)
			Next
			Table.Dispose()
			Return Instances
		End Function

#End Region

#Region " Properties "

		Public Property UseLocalDB As Boolean

		''' <summary>
		''' Nothing leaves the driver's default pool size.
		''' </summary>
		Public Property MaxPoolSize As Integer? = Nothing

		Dim _DefaultIsolationLevel As IsolationLevel = IsolationLevel.Unspecified
		Public Overrides Property DefaultIsolationLevel As IsolationLevel
			Get
				Return Me._DefaultIsolationLevel
			End Get
			Set(value As IsolationLevel)
				Me._DefaultIsolationLevel = value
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
				Return "1"
			End Get
		End Property

		Public Overrides ReadOnly Property ConnectionString As String
			Get
				Return GetConnectionString(Me.UseLocalDB, Me.Instance, Me.Auth, Me.DbUserName, Me.DbPassword, Me.InitialCatalog, Me.MaxPoolSize)
			End Get
		End Property

#End Region

#Region " ServerProperties "

		''' <summary>
		''' The template uses {0} for the instance, {1} for the database and {2} for the
		''' authentication part. For example, a server "SRV\SQL", database "Ventas" and Windows
		''' authentication give "Data Source=SRV\SQL;Initial Catalog=Ventas;Integrated
		''' Security=True;ConnectRetryCount=10;".
		''' </summary>
		Private Shared Function GetConnectionString(UseLocalDB As Boolean, InstanceName As String, AuthByWindows As Boolean, UserName As String, PassWord As String, DataBase As String, Optional MaxPoolSize As Integer? = Nothing) As String
			' The PassWord entry is left out when the password is empty.
			Dim StrUserName As String = String.Format("User ID={0}{1}", UserName, CStr(IIf(PassWord = "", "", ";PassWord=" & PassWord)))
			Dim StrConn As String = String.Empty

			If UseLocalDB Then
				' With LocalDB, a value naming an existing file is attached as a database file.
				' Any other value is used as a catalog name.
				If File.Exists(DataBase) Then
					StrConn = "Server=(localdb)\{0};{2};AttachDbFileName='{1}';ConnectRetryCount=10;"
				Else
					StrConn = "Server=(localdb)\{0};{2};Initial Catalog='{1}';ConnectRetryCount=10;"
				End If
			Else
				StrConn = "Data Source={0};Initial Catalog={1};{2};ConnectRetryCount=10;"
			End If

			If MaxPoolSize.HasValue Then
				StrConn &= String.Format("Max Pool Size={0};", MaxPoolSize.Value.ToString)
			End If

			Return String.Format(StrConn, InstanceName, DataBase, CStr(IIf(AuthByWindows, "Integrated Security=True", StrUserName)))
		End Function

		''' <summary>
		''' Establece o devuelve el estado de activación de CLR
		''' </summary>
		Public Property ClrEnabled As Boolean
			Get
				Dim value As Byte? = CType(Me.ExecuteScalar("SELECT Value FROM sys.configurations WHERE name = 'clr enabled'"), Byte?)
				If Not value.HasValue Then Throw LastErrorMsg
				Return (value.Value <> 0)
			End Get
			Set(value As Boolean)
				Dim query As String = "sp_configure 'clr enabled', " & CStr(IIf(value, "1", "0"))
				If Not Me.ExecuteNonQuery(query) Then Throw LastErrorMsg
				' sp_configure only stages the value; RECONFIGURE is needed for it to take effect.
				If Not Me.ExecuteNonQuery("RECONFIGURE") Then Throw LastErrorMsg
			End Set
		End Property

		''' <summary>
		''' Devuelve o establece la base de datos a la que apunta la conexión
		''' </summary>
		Public Property DataBase As String
			Get
				Dim value As String = CType(Me.ExecuteScalar("SELECT db_name()"), String)
				If value Is Nothing Then Throw LastErrorMsg
				Return value
			End Get
			Set(value As String)
				' USE switches the database of the open connection only; the connection string
				' keeps the catalog given to Open.
				If Not Me.ExecuteNonQuery("USE " & QuoteName(value)) Then Throw LastErrorMsg
			End Set
		End Property

		''' <summary>
		''' Devuelve o establece el estado de activación de la propiedad TRUSTWORTHY sobre la base de datos
		''' que se utiliza para que la base de datos contenga ensamblados CLR
		''' </summary>
		Public Property TrustWorthy As Boolean
			Get
				Dim query As String = "SELECT is_trustworthy_on FROM sys.databases WHERE Name = @Name"
				Dim value As Byte? = CType(Me.ExecuteScalar(query, CType(Nothing, SqlTransaction), Nothing, Me.NewParameter("@Name", Me.DataBase)), Byte?)
				If Not value.HasValue Then Throw LastErrorMsg
				Return (value.Value <> 0)
			End Get
			Set(value As Boolean)
				Dim fmt As String = "ALTER DATABASE {0} SET TRUSTWORTHY " & CStr(IIf(value, "ON", "OFF"))
				Dim query As String = String.Format(fmt, QuoteName(Me.DataBase))
				If Not Me.ExecuteNonQuery(query) Then Throw LastErrorMsg
			End Set
		End Property

#End Region

#Region " Miembros relacionados con la ejecución "

		<EditorBrowsable(EditorBrowsableState.Advanced)>
		Public Overrides ReadOnly Property UnderlayConnection As DbConnection
			Get
				Return Me.Conn
			End Get
		End Property

#End Region

#Region " Miembros relacionados con la creación de tablas y su contenido "

		Protected Overrides Function GetSQLDataType(Field As FieldDescription) As String
			Select Case Field.DataType
				Case DataType.Integer
					' An auto-increment integer gets IDENTITY. NOT NULL is added only for non-key
					' columns, since primary key columns are already NOT NULL. For example, a
					' non-key column gets " NOT NULL IDENTITY" and a key column gets " IDENTITY".
					Return MyBase.GetSQLDataType(Field) _
						& CStr(IIf(Field.AutoIncrement,
						CStr(IIf(Field.IsPrimaryKey, "", " NOT NULL")) & " IDENTITY",
						""))

				Case Else
					Return MyBase.GetSQLDataType(Field)
			End Select
		End Function

		Protected Friend Overrides Function FormatVersion(Command As DbCommand, Version As Object) As String
			Dim Parameter As DbParameter = Me.NewParameter
			Parameter.DbType = DbType.Binary
			Parameter.Direction = ParameterDirection.Input
			' The name is built from the current parameter count, so names stay unique while
			' parameters are only added. With 4 parameters already present, the name is "@VAR004".
			Parameter.ParameterName = "@VAR" & Command.Parameters.Count.ToString.PadLeft(3, "0")
			Parameter.Value = Version
			Command.Parameters.Add(Parameter)
			Return Parameter.ParameterName
		End Function

#End Region

	End Class

	''' <summary>
	''' Carries the row found by a search, which is Nothing when built with the parameterless
	''' constructor, and lets a handler mark the event as handled.
	''' </summary>
	Public Class SearchEndedEventArgs
		Inherits EventArgs

		Private Controlado As Boolean = False
		Private ReadOnly Fila As ListViewItem = Nothing

		Public Sub New()
		End Sub
		Public Sub New(Item As ListViewItem)
			Fila = Item
		End Sub

		Public Property Handled As Boolean
			Get
				Return Me.Controlado
			End Get
			Set(value As Boolean)
				Me.Controlado = value
			End Set
		End Property

		Public ReadOnly Property Item As ListViewItem
			Get
				Return Me.Fila
			End Get
		End Property

	End Class

End Namespace
