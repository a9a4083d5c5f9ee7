Imports System.IO
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Collections.Specialized
Imports System.ComponentModel
Namespace Data
    ''' <summary>
    ''' Implementa la conexión con una Base de Datos de Microsoft Access
    ''' </summary>
    Public Class CnnAccess
        Inherits IConn


#Region "Fields - Campos"
        ''' <summary>
        ''' Referencia a la conexión OleDb
        ''' </summary>
        Private Conn As OleDbConnection = Nothing

        ''' <summary>
        ''' Almacenamos el Path de la Base de Datos para poder calcular el tamaño del fichero
        ''' </summary>
        Private DataPath As String

        ''' <summary>
        ''' Ultima Cadena válida de conexión
        ''' </summary>
        Public LastCnnString As String
#End Region

#Region "Public Methods"

        ''' <summary>
        ''' Cierra y libera la conexión
        ''' </summary>
        Public Overrides Sub Dispose()
            If Conn IsNot Nothing Then
                ' Close is called only when the connection is open. Setting Conn to Nothing makes
                ' a second Dispose skip this block.
                If Conn.State = ConnectionState.Open Then Conn.Close()
                Conn.Dispose()
                Conn = Nothing
            End If
            MyBase.Dispose()
        End Sub

        ''' <summary>
        ''' Abre la base de datos de Access
        ''' </summary>
        ''' <param name="Path">Path (local o de red) de la base de datos</param>
        ''' <param name="User">No Utilizado</param>
        ''' <param name="PassWord">Password de la Base de Datos (En blanco si no tiene)</param>
        ''' <returns>Si se pudo abrir la base de datos, en caso de que no se pueda
        ''' LastErrorMsg almacena un objeto Exception con la descripción del error</returns>
        ''' <remarks>En caso de que no se quiera utilizar password se puede dejar la propiedad en blanco,
        ''' no admite una cadena null [Nothing]</remarks>
        Public Overrides Function Open(ByVal Path As String, ByVal User As String, ByVal PassWord As String) As Boolean


            ' This is assigned before the open is attempted, so after a failure it holds the
            ' string that failed.
            LastCnnString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path & ";Persist Security Info=True"
            ' In Visual Basic, Nothing compares equal to "", so a Nothing password also omits the
            ' password clause.
            If PassWord <> "" Then LastCnnString &= ";Jet OLEDB:Database Password=" & PassWord

            Conn = New OleDbConnection(LastCnnString)

            Try
                Conn.Open()
            Catch ex As Exception
                ' On failure Conn is left as Nothing and the function returns its default, False.
                Conn.Dispose()
                Conn = Nothing
                LastErrorMsg = ex
                Exit Function
            End Try

            Open = True

            ' The path is kept only after a successful open, and GetDataBaseSize reads it.
            DataPath = Path

        End Function

        ''' <summary>
        ''' Crea un Objeto Command para la conexión
        ''' </summary>
        Public Overrides Function NewCommand() As DbCommand
            Return New OleDbCommand("", Conn)
        End Function

        ''' <summary>
        ''' Crea un Objeto parámetro
        ''' </summary>
        Public Overrides Function NewParameter() As DbParameter
            Return New OleDbParameter
        End Function

        ''' <summary>
        ''' Crea un Objeto Transacción para la conexión
        ''' </summary>
        Public Overrides Function NewTransaction() As DbTransaction
            ' With the default Unspecified level the provider chooses the isolation.
            Return Conn.BeginTransaction(DefaultIsolationLevel)
        End Function

        ''' <summary>
        ''' Devuelve una Fecha con formato yyyy/MM/dd para las consultas
        ''' </summary>
        ''' <param name="date">Fecha a formatear</param>
        ''' <returns>Si la fecha no tiene valor devuelve NULL</returns>
        Public Overrides Function FormatDate(ByVal [date] As Date?) As String
            Return FormatDate([date], False)
        End Function

        ''' <summary>
        ''' Devuelve una Fecha con formato yyyy/MM/dd para las consultas
        ''' </summary>
        ''' <param name="Date">Fecha a formatear</param>
        ''' <param name="IncludeTime">Indica si hay que incluir la parte numérica de la hora</param>
        ''' <returns>Si la fecha no tiene valor devuelve NULL</returns>
        Public Overrides Function FormatDate(ByVal [Date] As Date?, ByVal IncludeTime As Boolean) As String
            ' NULL is returned unquoted so it can be placed directly into the SQL text.
            If Not [Date].HasValue Then Return "NULL"
            If IncludeTime Then
                ' Jet date literals are enclosed in #. The invariant culture keeps "/" and ":" as
                ' the separators.
                Return "#" & [Date].Value.ToString("yyyy/MM/dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
            Else
                Return "#" & [Date].Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "#"
            End If

        End Function

        ''' <summary>
        ''' Crea un DataSet basado en el comando pasado
        ''' </summary>
        ''' <param name="Command">Comando SQL</param>
        ''' <param name="Data">DataSet resultante</param>
        ''' <returns>False en caso de que no devuelva resultado</returns>
        ''' <remarks>
        ''' En caso de que false se debe a que ha habido un error, en la propiedad LastErrorMsg se puede
        ''' leer la descripción del error.
        ''' </remarks>
        Public Overrides Function NewDataSet(Command As String, ByRef Data As DataSet) As Boolean

            Try
                Dim mCommand As OleDbCommand = CType(NewCommand(), OleDbCommand)

                mCommand.CommandText = Command

                Dim adp As New OleDbDataAdapter(mCommand)

                ' The DataSet is replaced before Fill runs, so if Fill throws, the caller receives
                ' the new, possibly incomplete DataSet.
                Data = New DataSet
                ' Fill opens and then closes the connection if it is closed, and leaves it open if
                ' it is already open.
                adp.Fill(Data)

                Return True

            Catch ex As Exception
                LastErrorMsg = ex
                Return False
            End Try

        End Function

        ''' <summary>
        ''' Devuelve el tamaño del Archivo de Datos
        ''' </summary>
        ''' <returns>Tamaño en Mbytes</returns>
        Public Overrides Function GetDataBaseSize() As Double

            ' Before any successful Open, DataPath is Nothing, File.Exists returns False and the
            ' size is 0.
            If Not System.IO.File.Exists(DataPath) Then Return 0

            Dim Fi As New FileInfo(DataPath)

            ' Bytes to megabytes in Double, for example 5,242,880 / 1024 / 1024 = 5.0.
            Return Fi.Length / 1024 / 1024


        End Function

#End Region

#Region "Methods"

        ''' <summary>
        ''' Bloquea el acceso a una tabla de forma excluyente
        ''' </summary>
        ''' <param name="Cmd">Objeto comando, debe ser una de los devueltos por la conexión</param>
        ''' <param name="TableName">Nombre de la tabla</param>
        Public Overrides Sub LockTable(Cmd As DbCommand, TableName As String)
            'No soportado por la tecnología
        End Sub

        Public Overrides Function ListTables(Transaction As DbTransaction) As StringCollection
            Dim Ret As StringCollection
            Dim Dt As System.Data.DataTable

            Try
                Ret = New StringCollection

                ' The restrictions are catalog, schema, table name and table type. Asking only for
                ' "TABLE" leaves out views and the "SYSTEM TABLE" entries.
                Dt = Conn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})

                For Each Row As DataRow In Dt.Rows
                    Ret.Add(Row("TABLE_NAME").ToString)
                Next

                Dt.Dispose()

                Return Ret

            Catch ex As Exception
                ' Commit or rollback clears a transaction's Connection, so only a transaction
                ' still in progress is rolled back. On error Nothing is returned, not an empty
                ' collection.
                If Transaction IsNot Nothing AndAlso Transaction.Connection IsNot Nothing Then Transaction.Rollback()
                LastErrorMsg = ex
                Return Nothing
            End Try

        End Function

        Public Overrides Function ListTables() As StringCollection
            Return ListTables(Nothing)
        End Function

        Public Overrides Function ListTables(FilterName As String, FilterType As SearchCondition, Transaction As DbTransaction) As StringCollection
            Dim Ret As StringCollection
            Dim Dt As System.Data.DataTable

            Try
                Ret = New StringCollection

                Dt = Conn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})

                For Each Row As DataRow In Dt.Rows
                    Select Case FilterType
                        Case SearchCondition.Diferent
                            ' String.Compare with True ignores case, while the Like and StartsWith
                            ' cases below are case sensitive. IN behaves as Equal, so FilterName
                            ' is one name and not a list. A FilterType not listed here lets every
                            ' table through.
                            If String.Compare(Row("TABLE_NAME").ToString, FilterName, True) = 0 Then Continue For
                        Case SearchCondition.Equal, SearchCondition.IN
                            If String.Compare(Row("TABLE_NAME").ToString, FilterName, True) <> 0 Then Continue For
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

                    Ret.Add(Row("TABLE_NAME").ToString)
                Next

                Dt.Dispose()

                Return Ret

            Catch ex As Exception
                If Transaction IsNot Nothing AndAlso Transaction.Connection IsNot Nothing Then Transaction.Rollback()
                LastErrorMsg = ex
                Return Nothing
            End Try
        End Function

        Public Overrides Function ListTables(FilterName As String, FilterType As SearchCondition) As StringCollection
            Return ListTables(FilterName, FilterType, Nothing)
        End Function

        ''' <summary>
        ''' Chequea que se pueda abrir la base de datos
        ''' </summary>
        ''' <param name="DB">Path (local o de red) de la base de datos</param>
        ''' <param name="PassWord">Contraseña de la base de datos, si no tiene dejar en blanco</param>
        ''' <returns>Error si lo hubiera o Nothing</returns>
        Public Shared Function Test(DB As String, Optional PassWord As String = "") As String

            Dim Cnn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DB & ";Persist Security Info=True"
            If PassWord <> "" Then Cnn &= ";Jet OLEDB:Database Password=" & PassWord

            Dim Conn As OleDbConnection

            Conn = New OleDbConnection(Cnn)

            Try
                Conn.Open()
                Conn.Close()
            Catch ex As Exception
                Conn.Dispose()
                ' The error is returned as text, and Nothing means the database opened.
                Return "Error al abrir la base de datos:" & vbCrLf & ex.Message
            End Try

            Conn.Dispose()

            Return Nothing

        End Function

        ''' <summary>
        ''' Crea una base de datos de Access
        ''' </summary>
        ''' <param name="DbPath">Path de destino, si existe se elimina</param>
        ''' <param name="Password">Contraseña de la base de datos, en blanco si no se quiere usar</param>
        Public Shared Function CreateDataBase(ByVal DbPath As String, Optional ByVal Password As String = "") As CnnAccess

            ' An empty path is rejected before any file is created.
            If DbPath Is Nothing OrElse DbPath = "" Then Throw New ArgumentException("Debe indicar un Path para la base de datos!")

            Dim Cnn As String = "Provider=Microsoft.Jet.OLEDB.4.0"
            ' The catalog is built under a temporary name, so an existing file at DbPath is only
            ' touched once creation has succeeded.
            Dim mOutPath = Pribeza.IO.Path.Path.GetTempFileName(System.IO.Path.GetRandomFileName)

            Cnn &= ";Data Source=" & mOutPath
            If Not Password = "" Then
                Cnn &= ";Jet OLEDB:Database Password=" & Password
            End If

            ' The ADOX catalog is created late bound through COM, so its members are resolved only
            ' at run time.
            Dim Cat = CreateObject("ADOX.Catalog")

            ' Create returns an open ADO connection to the new file; closing it at once releases
            ' the file so it can be moved.
            Cat.Create(Cnn).Close()

            'Eliminamos el archivo si existe
            If File.Exists(DbPath) Then
                Try
                    File.Delete(DbPath)
                Catch ex As Exception
                    Throw ex
                End Try
            End If

            Try
                ' File.Move throws if the destination exists, which is why any existing file at
                ' DbPath is deleted first.
                File.Move(mOutPath, DbPath)
            Catch ex As Exception
                Throw ex
            End Try

            Dim Cnn2 As New CnnAccess

            ' On success the returned instance is already open, and the caller owns it and must
            ' dispose it.
            If Not Cnn2.Open(DbPath, "", Password) Then
                Dim Ex = Cnn2.LastErrorMsg

                Cnn2.Dispose()

                Try
                    File.Delete(DbPath)
                Catch

                End Try

                Throw Ex
            End If

            Return Cnn2

        End Function

#End Region

#Region "Properties"

        Public Overrides ReadOnly Property ConnectionString As String
            Get
                Return LastCnnString
            End Get
        End Property

        ''' <summary>
        ''' Retorna o selecciona el nivel de aislamiento por defecto para las transacciones
        ''' </summary>
        Private _DefaultIsolationLevel As IsolationLevel = IsolationLevel.Unspecified
        Public Overrides Property DefaultIsolationLevel As IsolationLevel
            Get
                Return _DefaultIsolationLevel
            End Get
            Set(ByVal value As IsolationLevel)
                _DefaultIsolationLevel = value
            End Set
        End Property

        ''' <inheritdoc />
        Public Overrides ReadOnly Property Distinct As String
            Get
                Return "DISTINCT"
            End Get
        End Property
        Public Overrides ReadOnly Property LikeOperator As Char
            Get
                ' The Jet OLE DB provider uses ANSI-92 wildcards, where % matches any sequence of
                ' characters.
                Return "%"c
            End Get
        End Property
        Public Overrides ReadOnly Property BooleanValue As String
            Get
                ' Jet stores True as -1.
                Return "-1"
            End Get
        End Property

#End Region


        Protected Overrides Function GetSQLDataType(Field As Data.FieldDescription) As String
            Select Case Field.DataType
                Case Data.DataType.Integer
                    ' An auto-increment primary key gets "<base> AUTOINCREMENT", and any other
                    ' auto-increment column gets "<base> NOT NULL AUTOINCREMENT".
                    Return MyBase.GetSQLDataType(Field) & IIf(Field.AutoIncrement, IIf(Field.IsPrimaryKey, "", " NOT NULL") & " AUTOINCREMENT", "")
                Case Data.DataType.RowVersion
                    ' Row versions are stored as dates, which matches FormatVersion below.
                    Return "DateTime"
                Case Else
                    Return MyBase.GetSQLDataType(Field)
            End Select
        End Function

        ''' <inheritdoc />
        Protected Friend Overrides Function FormatVersion(Command As DbCommand, Version As Object) As String
            ' The version value has to convert to Date. It is written with its time part so that
            ' versions within the same day stay distinct.
            Dim Date1 = CType(Version, Date)
            Return FormatDate(Date1, True)
        End Function

        Public Overrides Function Backup(FilePath As String) As Boolean

        End Function

        Public Overrides Function NewParameter(Type As DbType, Name As String, Value As Object) As DbParameter

            ' OLE DB binds parameters by their position in the command, not by name, so they must
            ' be added in the order the placeholders appear.
            Return New OleDbParameter(Name, Value) With {.DbType = Type}

        End Function

        <EditorBrowsable(EditorBrowsableState.Advanced)>
        Public Overrides ReadOnly Property UnderlayConnection As DbConnection
            Get
                Return Conn
            End Get
        End Property

        Public Overrides Function NewParameter(Name As String, Value As Object) As DbParameter

            ' The parameter type is inferred from the value passed.
            Return New OleDbParameter(Name, Value)

        End Function

    End Class


End Namespace
