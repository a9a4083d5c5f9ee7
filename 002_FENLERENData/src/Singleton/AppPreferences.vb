Imports System.Runtime.CompilerServices
Imports FENLEREN.Data.Extensions

Namespace Singleton
''' <summary>Contiene las preferencias de la aplicación, la empresa en la que estamos inmersos, el usuario,
''' los permisos etc. Además con el uso de la empresa también sabemos en que esquema SQL estamos trabajando</summary>
''' <remarks>Se crea con la intención de based on Data Components, para poder realizar una aplicación que tenga
''' fuera del entorno explorer todas las funcionalidades. No debe inicializarse, usar FENLERENDataLib.GlobalCompoments.Preferences
''' para recuperar los parámetros</remarks>
<HideModuleName()> _
Public Class AppPreferences
	Implements IDisposable

#Region " Variables "
	''' <summary>Usuario conectado a la aplicación</summary>
	Private DTUsuarios As MainTables.Usuarios

	''' <summary>Datos de la Empresas seleccionada</summary>
	Private DTEmpresas As MainTables.Empresas

	''' <summary>Preferencias del usuario actual</summary>
	''' <remarks>No utilizar esta variable directamente, usar la propiedad UserPreferences definida al lado</remarks>
	Private PreferenciasUsuario As MainTables.UserPreferences

	 ''' <summary>Almacén por el que se va a trabajar, se registra en el usuario y se genera pasandolo como parámetro en 
	 ''' la llamada a la aplicación</summary>
	 ''' <remarks>La alternativa sería tener la preferencia a nivel de Empresa - Almacen para cada usuario
	 '''no sería mala idea; se mantine el método pero de forma provisional</remarks>
	Private Shared Almacen As String = String.Empty ' Shared with Caja and Vendedor: the command line outlives a change of user.

	 ''' <summary>Caja por la que se esta trabajando, se registra en el usuario de SI y se genera pasandolo como parámetro en 
	 ''' la llamada a la aplicación. Se usa para el punto de venta</summary>
	 ''' <remarks>La alternativa sería tener la preferencia a nivel de Usuario - Almacen - Caja,
	 '''no sería mala idea; se mantiene el método pero de forma provisional</remarks>
	Private Shared Caja As String = String.Empty

	 ''' <summary>Código de vendedor que se está usando</summary>
	 ''' <remarks>La alternativa sería tener la preferencia a nivel de Usuario - Almacen - Vendedor,
	 '''no sería mala idea; se mantiene el método pero de forma provisional</remarks>
	Private Shared Vendedor As String = String.Empty

	''' <summary>Servidor con el que se está trabajando</summary>
	Private _CurrentServer As String

	''' <summary>Permisos del usuario actual</summary>
	Private _Permisos As FENLEREN.Data.Common.Permisos

	''' <summary>Conexión contra el servidor del cual dependemos</summary>
	Private _CurrentConection As Pribeza.Data.CnnSQLServer


    ''' <summary>Fecha de Trabajo, siempre que sea necesaria la fecha de ejecución se usará esta</summary>
    Private _WorkDate As Date

#End Region

#Region " Inizialize "
    ''' <summary>Inicializamos la fecha de Trabajo con la del sistema</summary>
    ''' <remarks>Mediante esta técnica indicamos que cuando se crea el objeto con preferencias o parámetros
    ''' se inicializa con la fecha de hoy (SQL)</remarks>
    Public Sub New()
        ' Today() is the local machine date with the time at midnight. CurrentEjercicio follows
        ' this value, so setting WorkDate changes both.
        WorkDate = Today()
    End Sub

#End Region

#Region " Functions y métodos "


	''' <summary>Indica si existe usaurio definido</summary>
	''' <returns>True si se ha inicializado el usuario</returns>
	''' <remarks>Usar para comprobar que es undefined. Es define la variable CurrentUser 
	''' pues No existe usuario definido</remarks>
	''' <history>
	''' Eliminadas la variable _UserSeleted
	''' </history>
	Public Function IsUserSelected() As Boolean
		' False until a Usuarios object exists and its last Read found a row.
		If DTUsuarios Is Nothing Then Return False Else Return DTUsuarios.Found
	End Function

	''' <summary>Indica que la empresa ha sido seleccionada.</summary>
	''' <returns>True si se ha inicializado la Empresa, en caso de FALSE UserUndefined = FALSE y debe
	''' mostrarse el programa de selección de Empresa</returns>
	''' <remarks>Usar para comprobar que es undefined. Es define la variable CurrentEmpresa 
	''' pues No existe usuario definido</remarks>
	''' <history>
	''' Eliminadas la variable _UserSeleted
	''' </history>
	Public Function IsCompanySelected() As Boolean
		If DTEmpresas Is Nothing Then Return False Else Return DTEmpresas.Found
	End Function

	''' <summary>Establece la empresa de trabajo actual y cargando el esquema de BBDD también</summary>
	''' <param name="value">Código de empresa a cargar</param>
	''' <returns>True si se ha cargado adecuadamente</returns>
	''' <remarks>Por defecto se hace el "Join" con el Grupo, en caso de ser un usuario administrador,
	''' se podría implementar una clave de "Programador" que permita sin tener la empresa en el
	''' grupo cargarla, aunque podría entenderse por descuidada esta posibilidad</remarks>
	Public Function SetCompany(ByVal value As String) As Boolean
		Return SetCompany(value, Nothing)
	End Function

	''' <summary>Establece la empresa de trabajo actual y cargando el esquema de BBDD también</summary>
	''' <param name="value">Código de empresa a cargar</param>
	''' <returns>True si se ha cargado adecuadamente</returns>
	''' <remarks>Por defecto se hace el "Join" con el Grupo, en caso de ser un usuario administrador,
	''' se podría implementar una clave de "Programador" que permita sin tener la empresa en el
	''' grupo cargarla, aunque podría entenderse por descuidada esta posibilidad</remarks>
	Public Function SetCompany(ByVal value As String, ByVal TRS As SqlClient.SqlTransaction) As Boolean
		Dim Q As String
		' Params(2) declares three elements, indexes 0 to 2.
		Dim Params(2) As SqlClient.SqlParameter
		' Tipo 3 rows hold company access. A user-level row overrides the group row through
		' COALESCE, a missing row counts as 0, and a Denegar of 2 or more blocks access. A company
		' that does not exist also yields 0.
		Q = "SELECT COUNT(*) FROM Main.Empresas A
	                                LEFT JOIN Main.Permisos B ON B.Usuario = @UserID AND B.Tipo = 3 AND B.Empresa = A.ID
	                                LEFT JOIN Main.Permisos C ON C.Grupo = @GroupID AND C.Tipo = 3 AND C.Empresa = A.ID
	                                WHERE A.ID = @Empresa AND COALESCE(B.Denegar, C.Denegar, 0) < 2"
		Params(0) = New SqlClient.SqlParameter("@Empresa", value)
		' CurrentUser must already be read, since its ID and Grupo feed the permission check.
		Params(1) = New SqlClient.SqlParameter("@UserID", CurrentUser.ID)
		Params(2) = New SqlClient.SqlParameter("@GroupID", CurrentUser.Grupo)
		If CurrentConection.ExecuteScalar(Q, TRS, Params) = 0 Then
			' Failures are reported through LastErrorMsg and a False return, not by throwing.
			CurrentConection.LastErrorMsg = New InvalidOperationException($"El usuario actual no tiene permiso de acceso a la empresa {value}")
			Return False
		End If
		' A False from Read is a read failure; Found then separates out an unknown company code.
		If Not CurrentEmpresa.Read(value, TRS) Then
			Return False
		ElseIf Not CurrentEmpresa.Found Then
			CurrentConection.LastErrorMsg = New InvalidOperationException($"El código de empresa proporcionado ""{value}"" no existe")
			Return False
		Else
			' The preferences object is created once and reused for later company changes.
			' Creating it here is what makes Initialized True.
			If PreferenciasUsuario Is Nothing Then
				PreferenciasUsuario = New MainTables.UserPreferences(Me)
			End If
			' The schema must be set after CurrentEmpresa.Read, because CurrentSchema is derived
			' from the company just loaded.
			UserPreferences.Schema = CurrentSchema
			UserPreferences.Read(CurrentUser.ID, TRS)

			'Cargamos el nivel de seguridad del grupo en el que se encuentra el usuario y la Empresa
			If CurrentUser.Empresa <> value AndAlso CurrentUser.Found Then
				CurrentUser.Empresa = value
				If Not CurrentUser.Update(TRS) Then Return False
			End If
			' Permissions depend on CurrentEmpresa.ID, so they are reloaded last.
			LoadPermisos(TRS)
			Return True
		End If
	End Function

	''' <summary>Establece el usuario, la empresa y carga las preferencias, No cambia de Almacén ni caja</summary>
	''' <param name="UserName">Usuario con el que trabajar</param>
	''' <param name="EsProgramador">Programador, de esta forma no hemos de seleccionar empresa obligatoriamente</param>
	''' <returns>La empresa activa o en caso de error nada</returns>
	Public Function SetUser(ByVal UserName As String, ByVal EsProgramador As Boolean) As Boolean
		Return SetUser(UserName, EsProgramador, True)
	End Function


	''' <summary>Establece el usuario, la empresa y carga las preferencias, No cambia de Almacén ni caja</summary>
	''' <param name="UserName">Usuario con el que trabajar</param>
	''' <param name="EsProgramador">Programador, de esta forma no hemos de seleccionar empresa obligatoriamente</param>
	''' <returns>La empresa activa o en caso de error nada</returns>
	''' <history>
	''' Eliminada la variable _UserSeleted
	''' </history>
	Public Function SetUser(ByVal UserName As String, ByVal EsProgramador As Boolean, ByVal ChangeCompany As Boolean) As Boolean
		' Cargamos el último acceso
		If Not EsProgramador Then
			' Runs outside any transaction and before the user is read, so an unknown name simply
			' updates no rows. Programmer sessions leave the date untouched.
			CurrentConection.ExecuteNonQuery("UPDATE Main.Usuarios SET LastConnectionDate = GetDate() WHERE ID = @ID", New SqlClient.SqlParameter("@ID", UserName))
		End If

		' Leemos el usuario de la BBDD en Usurio global
		If Not CurrentUser.Read(UserName) Then
			Return False
		ElseIf Not CurrentUser.Found AndAlso Not EsProgramador Then
			Return False
		Else
			' Intentamos cargar la empresa que tenga asociado el Usuario, el grupo y todo eso.
			If ChangeCompany Then
				' With no default company or a failed SetCompany, a programmer continues without a
				' company. Any other user is flagged to choose one, and the result is that of
				' saving the flag. A True return therefore does not guarantee a selected company.
				If CurrentUser.Empresa = String.Empty OrElse Not SetCompany(CurrentUser.Empresa) Then
					' si no podemos y no es programador pedimos Empresa
					If EsProgramador Then
						Return True
					Else
						CurrentUser.SelectEmpresa = True
						Return CurrentUser.Update()
					End If
				End If
			End If
			Return True
		End If
	End Function

	''' <summary>Carga los permisos del grupo del al empresa en la que nos encontramos</summary>
	Public Sub LoadPermisos(ByVal TRS As SqlClient.SqlTransaction)
		Permisos = New FENLEREN.Data.Common.Permisos(CurrentConection, CurrentUser.Grupo, CurrentUser.ID, CurrentEmpresa.ID, TRS)
	End Sub

	''' <summary>Establece el almacén de trabajo</summary>
	''' <param name="Args">Parámetros pasados en la línea de comandos para iniciar el programa</param>
	Public Sub SetCommandLineArgs(ByVal ParamArray Args() As String)
		For Each Arg As String In Args
			' Arguments are matched regardless of case, and a leading "-" is accepted in place of
			' "/". Later arguments overwrite earlier ones.
			Arg = Arg.ToUpper
			If Arg.StartsWith("-") Then Arg = "/" & Arg.Substring(1)
			If Arg.StartsWith("/A:") OrElse Arg.StartsWith("/ALMACEN:") Then
				Almacen = Arg.Split(":")(1)
				' Values up to two characters are left-padded with zeros, so "/A:1" gives "01".
				' Longer values are dropped, which makes CurrentAlmacen fall back to the user
				' preference. An empty value such as "/A:" becomes "00". Only the text between the
				' first and second colon is used.
				If Almacen.Length > 2 Then Almacen = String.Empty Else Almacen = Almacen.PadLeft(2, "0")
			ElseIf Arg.StartsWith("/C:") OrElse Arg.StartsWith("/CAJA:") Then
				Caja = Arg.Split(":")(1)
				If Caja.Length > 2 Then Caja = String.Empty Else Caja = Caja.PadLeft(2, "0")
			ElseIf Arg.StartsWith("/V:") OrElse Arg.StartsWith("/VENDEDOR:") Then
				Vendedor = Arg.Split(":")(1)
				' Salesperson codes allow three characters, so "/V:7" gives "007".
				If Vendedor.Length > 3 Then Vendedor = String.Empty Else Vendedor = Vendedor.PadLeft(3, "0")
			End If
		Next
	End Sub

	''' <summary>
	''' Servidor con el que se está trabajando
	''' </summary>
	Public Property CurrentServer As String
		Get
			Return _CurrentServer
		End Get
		Set(ByVal value As String)
			_CurrentServer = value
		End Set
	End Property

	''' <summary>Permisos del Grupo para con el programa</summary>
	Public Property Permisos() As FENLEREN.Data.Common.Permisos
		Get
			Return Me._Permisos
		End Get
		Set(ByVal value As FENLEREN.Data.Common.Permisos)
			Me._Permisos = value
		End Set
	End Property

	''' <summary>Indica si la ejecutión inicial ha concluido</summary>
	''' <remarks>Cuando verdadero indica que las preferencias se han cargado definitivamente</remarks>
	Public ReadOnly Property Initialized As Boolean
		Get
			' True once SetCompany has created the preferences or they were assigned through the
			' setter.
			Return UserPreferences IsNot Nothing
		End Get
	End Property
#End Region

#Region " Objetos Seleccionados "

	''' <summary>Devuelve el Schema de sql en el que estamos trabajando (MAIN, EMP01, EMP02.)</summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks>Devuelve una cadena vacia marcaria los objetos sin prefijo</remarks>
	Public ReadOnly Property CurrentSchema() As String
		Get
			' Empty until a company is found; otherwise it is "EMP" plus the company ID, so ID
			' "01" gives "EMP01". The queries in Math prefix their tables with this value, so they
			' need a selected company.
			If Not CurrentEmpresa.Found Then Return String.Empty
			Return "EMP" & CurrentEmpresa.ID
		End Get
	End Property

	''' <summary>Usuario actual, Importante en este caso hemos de recordar
	''' que el programa siempre obtiene la primera empresa a la que el usuario
	''' tenga acceso, o no seleccionada existe el 0.</summary>
	Public ReadOnly Property CurrentUser() As MainTables.Usuarios
		Get
			If DTUsuarios Is Nothing Then
				' Created on first access with whatever connection is current at that moment.
				' Replacing CurrentConection later does not rebind it.
				DTUsuarios = New MainTables.Usuarios(CurrentConection)
			End If
			Return DTUsuarios
		End Get
	End Property

	''' <summary>Almacén por defecto con el que trabajamos</summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks>Es el asignado inicialmente en las propiedades del Usuario, pero puede sobrecargarse por consola mediante
	''' el uso de A:01</remarks>
	Public ReadOnly Property CurrentAlmacen() As String
		Get
			' A command-line value wins. Without one, UserPreferences must already exist or this
			' access fails. The same rule applies to CurrentCaja and CurrentVendedor.
			If Not String.IsNullOrEmpty(Me.Almacen) Then Return Me.Almacen Else Return Me.UserPreferences.Almacen
		End Get
	End Property

	''' <summary>Caja por defecto por la que operamos, recordamos que Unidad Almacen + Caja --> Almacen SI</summary>
	Public ReadOnly Property CurrentCaja As String
		Get
			If Not String.IsNullOrEmpty(Me.Caja) Then Return Me.Caja Else Return Me.UserPreferences.Caja
		End Get
	End Property

	Public ReadOnly Property CurrentVendedor As String
		Get
			If Not String.IsNullOrEmpty(Me.Vendedor) Then Return Me.Vendedor Else Return Me.UserPreferences.Vendedor
		End Get
	End Property

	''' <summary>Devuelve las preferencias de usuario</summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Property UserPreferences() As MainTables.UserPreferences
		Get
			Return PreferenciasUsuario
		End Get
		Set(ByVal value As MainTables.UserPreferences)
			PreferenciasUsuario = value
		End Set
	End Property

	''' <summary>Conexión contra el servidor del cual dependemos</summary>
	Public Property CurrentConection() As Pribeza.Data.CnnSQLServer
		Get
			Return _CurrentConection
		End Get
		Set(ByVal value As Pribeza.Data.CnnSQLServer)
			_CurrentConection = value
		End Set
	End Property

	''' <summary>Empresa de trabajo</summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public ReadOnly Property CurrentEmpresa() As MainTables.Empresas
		Get
			If DTEmpresas Is Nothing Then
				' Created on first access through the injection container, with this instance
				' passed in.
				DTEmpresas = Pribeza.Injection.Injection.Resolve(Of MainTables.Empresas)(Me)
			End If
			Return DTEmpresas
		End Get
	End Property

    ''' <summary>Fecha de Trabajo, siempre que sea necesaria la fecha de ejecución se usará esta</summary>
    Public Property WorkDate As Date
        Get
            Return _WorkDate
        End Get
        Set(ByVal value As Date)
            _WorkDate = value
        End Set
    End Property

	''' <summary>Ejercicio de trabajo en base a la fecha de ejecución</summary>
	Public ReadOnly Property CurrentEjercicio As Short
		Get
			' The Ejercicio is the calendar year of WorkDate.
			Return WorkDate.Year
		End Get
	End Property

#End Region
#Region " Destroy de Objetos "

	Private disposedValue As Boolean ' Para detectar llamadas redundantes
	' Visual Basic agrega este código para implementar correctamente el modelo Disposable.
	Protected Overridable Sub Dispose(ByVal disposing As Boolean)
		If Not Me.disposedValue Then
			If disposing Then
				' The connection is disposed along with the user and company objects, so every
				' holder of CurrentConection loses it too.
				If Not DTUsuarios Is Nothing Then DTUsuarios.Dispose() : DTUsuarios = Nothing
				If Not DTEmpresas Is Nothing Then DTEmpresas.Dispose() : DTEmpresas = Nothing
				If Not CurrentConection Is Nothing Then CurrentConection.Dispose() : CurrentConection = Nothing
			End If
		End If
		' Marked as disposed even when called with disposing False, so later calls do nothing.
		Me.disposedValue = True
	End Sub

	' Visual Basic agrega este código para implementar correctamente el modelo Disposable.
	Public Sub Dispose() Implements IDisposable.Dispose
		' No cambie este código. Ponga el código de limpieza en el código de eliminación anterior.
		Dispose(True)
	End Sub

#End Region

End Class
End Namespace
