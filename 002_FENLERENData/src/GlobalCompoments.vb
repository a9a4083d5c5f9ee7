Imports FENLEREN.Data.Singleton
Imports System.Runtime.CompilerServices

''' <summary>Módulo de objetos Globales que van a permitir gestionar al objeto Preferencias del programa</summary>
''' <remarks>Realmente serán un conjunto de Singlenton que para todos los procesos ejecutados dan el mimso 
''' resultado/objeto. El objeto Preferencias proviene de Singlenton.AppPreferences</remarks>
<HideModuleName()> _
Public Module GlobalCompoments

#Region "Preferences"

	''' <summary>Variable local para almacenar las preferencias del usuario</summary>
	''' <remarks>No utilizar el método, usar la propiedad de Preferences</remarks>
	Private _Preferences As AppPreferences = Nothing
	''' <summary>Objeto para controlar concurrencia en la inicialización</summary>
	Private SyncObject As New Object
	''' <summary>Función para acceder a las preferencias del Usuario</summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public ReadOnly Property Preferences() As AppPreferences
		Get
			' The lock ensures only one instance is created when several threads read Preferences
			' at once.
			SyncLock SyncObject
				If _Preferences Is Nothing Then
					_Preferences = New AppPreferences
				End If
				Return _Preferences
			End SyncLock
		End Get
	End Property

    ''' <summary>Destruimos el objeto de Preferencias, es de ámbito global y invocable desde donde sea</summary>
    Public Sub DisposePreferences()
        ' After this, the next read of Preferences creates a fresh instance with no user, company
        ' or connection. References taken earlier still point to the disposed one.
        SyncLock SyncObject
            If Not _Preferences Is Nothing Then
                _Preferences.Dispose()
                _Preferences = Nothing
            End If
            ' The caches were built on the preferences just dropped (their company and connection).
            Cache.Cache.DisposeCache()
        End SyncLock
    End Sub

#End Region

End Module
