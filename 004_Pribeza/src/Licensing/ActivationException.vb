' Defines the exception the Licensing code throws for activation and license failures. It carries
' a Kind code alongside the message and an optional inner exception, so callers can branch on the
' kind of failure without parsing the text.
Imports Microsoft.Win32
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography

Imports System.IO.IsolatedStorage
Imports System.Security.Permissions
Imports System.Runtime.Serialization.Formatters.Binary

Imports System.Data.SqlClient

Imports System.Runtime.InteropServices.Marshal
Imports System.Xml.Serialization

Namespace Licensing

	Public Class ActivationException
		Inherits Exception

		Friend Sub New(Message As String, Kind As ExceptionKinds)
			MyBase.New(Message)
			Me._Kind = Kind
		End Sub

		Friend Sub New(Message As String, Kind As ExceptionKinds, InnerException As Exception)
			MyBase.New(Message, InnerException)
			Me._Kind = Kind
		End Sub

		Private _Kind As ExceptionKinds
		Public ReadOnly Property Kind As ExceptionKinds
			Get
				Return _Kind
			End Get
		End Property

		''' <summary>
		''' Stored as a Byte. The second group are aliases that share underlying values: a Kind of
		''' BadResponse compares equal to ActivationError (both 3), and ToString may print either
		''' name. NotActivated is 16, apart from the 0 to 6 run.
		''' </summary>
		Public Enum ExceptionKinds As Byte
			Unknown = 0
			Expired = 1
			Hacked = 2
			ActivationError = 3
			HardwareError = 4
			InvalidOpetation = 5
			WmiFailure = 6
			NotActivated = 16
			' Other names Licensing uses for the same kinds.
			GeneralError = Unknown
			LicenseError = Hacked
			AtivatioError = ActivationError
			BadResponse = ActivationError
			InvalidOpperation = InvalidOpetation
			WMI_Disabled = WmiFailure
		End Enum
	End Class

End Namespace
