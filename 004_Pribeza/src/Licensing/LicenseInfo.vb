' Holds the licensing data types and the client for a line-based license server. RemoteServer
' opens a TCP connection, wraps it in SSL pinned to one certificate thumbprint and sends an INIT
' greeting. After that it issues single-line commands, each answered by a line starting with "100"
' on success; multi-line replies end with a line holding only ".". DownloadUpdate reports progress
' through DownloadInfo. LicenseInfo converts a license to Base64 text of its XML form and back,
' ServiceLicenseInfo and ServiceUserInfo each parse one tab-separated record, and MachineInfo
' normalizes hardware identifiers as they are assigned.
Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.ComponentModel
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography

Imports Microsoft.Win32

Imports System.Security.Permissions
Imports System.Xml.Serialization

Namespace Licensing

	''' <summary>
	''' Progress snapshot handed to the download callback. The same instance is updated and passed
	''' again for every received line, so a callback that keeps a reference sees later values.
	''' </summary>
	Public Class DownloadInfo

		Public Sub New(Completed As Long, Total As Long)
			Me.Completed = Completed
			Me._Total = Total
		End Sub

		Private _Completed As Long

		Public Property Completed As Long
			Get
				Return _Completed
			End Get
			Friend Set(value As Long)
				_Completed = value
			End Set
		End Property

		Private _Total As Long
		Public ReadOnly Property Total As Long
			Get
				Return _Total
			End Get
		End Property

		''' <summary>
		''' Completed * 100 / Total is computed in floating point, capped at 100 and converted to a
		''' Byte. For example, 50 of 200 gives 25, and 300 of 200 is held at 100. A zero Total
		''' returns 0 instead of dividing.
		''' </summary>
		Public ReadOnly Property Percentage As Byte
			Get
				If Me.Total = 0 Then
					Return 0
				Else
					Return System.Math.Min(Completed * 100 / Total, 100)
				End If
			End Get
		End Property
	End Class

	''' <summary>
	''' License record that can be serialized. Structure instance fields cannot have initializers,
	''' which is why Modulos is created on first access.
	''' </summary>
	<Serializable>
	Public Structure LicenseInfo

		''' <summary>
		''' The two constructors differ only in their last argument: a Boolean sets Demo and a
		''' String sets AppName. AppVersion is assigned through its setter, so it is cut to three
		''' parts.
		''' </summary>
		Public Sub New(UserID As String, UserMail As String, AppID As String, AppVersion As String, UserCount As Integer, Demo As Boolean)
			Me.UserID = UserID
			Me.UserEmail = UserMail
			Me.AppID = AppID
			Me.AppVersion = AppVersion
			Me.UserCount = UserCount
			Me.Demo = Demo
		End Sub
		Public Sub New(UserID As String, UserMail As String, AppID As String, AppVersion As String, UserCount As Integer, AppName As String)
			Me.UserID = UserID
			Me.UserEmail = UserMail
			Me.AppID = AppID
			Me.AppVersion = AppVersion
			Me.UserCount = UserCount
			Me.AppName = AppName
		End Sub

		''' <summary>
		''' Replaces the module list with the comma-separated entries, so "a,b" yields two entries
		''' and an empty string yields one empty entry. A non-empty Caduca goes to the
		''' single-argument Date constructor, which takes ticks, so it must hold a tick count. An
		''' empty Caduca leaves the previous expiry unchanged.
		''' </summary>
		Friend Sub Update(Hash As String, Modulos As String, Caduca As String)
			Me.Hash = Hash
			Me.Modulos.Clear()
			Me.Modulos.AddRange(Modulos.Split(","c))
			If Caduca <> String.Empty Then _Caduca = New Date(Caduca)
		End Sub

		''' <summary>
		''' Writes the structure as XML into memory and returns the bytes as Base64 text.
		''' Deserialize reverses these steps.
		''' </summary>
		Public Function Serialize() As String
			Dim Serial As New XmlSerializer(GetType(LicenseInfo))
			Using Data As New MemoryStream
				Serial.Serialize(Data, Me)
				Return Convert.ToBase64String(Data.GetBuffer())
			End Using
		End Function

		''' <summary>
		''' Base64 text is turned into bytes, then XML, then a LicenseInfo. Malformed Base64 or XML
		''' throws.
		''' </summary>
		Public Shared Function Deserialize(Source As String) As LicenseInfo
			Dim Serial As New XmlSerializer(GetType(LicenseInfo))
			Using Data As New MemoryStream(Convert.FromBase64String(Source))
				Return Serial.Deserialize(Data)
			End Using
		End Function

		Private _UserID As String
		Public Property UserID As String
			Get
				Return _UserID
			End Get
			Set(value As String)
				_UserID = value
			End Set
		End Property

		Private _UserEmail As String
		Public Property UserEmail As String
			Get
				Return _UserEmail
			End Get
			Set(value As String)
				_UserEmail = value
			End Set
		End Property

		Private _AppID As String
		Public Property AppID As String
			Get
				Return _AppID
			End Get
			Set(value As String)
				_AppID = value
			End Set
		End Property

		Private _AppName As String
		Public Property AppName As String
			Get
				Return _AppName
			End Get
			Set(value As String)
				_AppName = value
			End Set
		End Property

		Private _AppVersion As String
		Public Property AppVersion As String
			Get
				Return _AppVersion
			End Get
			Set(value As String)
				Dim ValueList As New List(Of String)(value.Split("."))
				While ValueList.Count > 3
					ValueList.RemoveAt(ValueList.Count - 1)
				End While
				_AppVersion = String.Join(".", ValueList.ToArray)
			End Set
		End Property

		Private _UserCount As Integer
		Public Property UserCount As Integer
			Get
				Return _UserCount
			End Get
			Set(value As Integer)
				_UserCount = value
			End Set
		End Property

		Private _Demo As Boolean
		Public Property Demo As Boolean
			Get
				Return _Demo
			End Get
			Set(value As Boolean)
				_Demo = value
			End Set
		End Property

		Private _Caduca As Date?
		Public Property Caduca As Date?
			Get
				Return _Caduca
			End Get
			Set(value As Date?)
				_Caduca = value
			End Set
		End Property

		Private _Hash As String

		''' <summary>
		''' Demo licenses always report an empty hash, whatever was stored.
		''' </summary>
		Public Property Hash As String
			Get
				If Demo Then Return String.Empty Else Return _Hash
			End Get
			Set(value As String)
				_Hash = value
			End Set
		End Property

		''' <summary>
		''' Created on first read because a default structure holds Nothing here. Callers change the
		''' returned list in place.
		''' </summary>
		Private _Modulos As List(Of String)
		Public ReadOnly Property Modulos As List(Of String)
			Get
				If _Modulos Is Nothing Then _Modulos = New List(Of String)
				Return _Modulos
			End Get
		End Property
		''' <summary>
		''' Shows the application name when one is set, otherwise the ID.
		''' </summary>
		Public Overrides Function ToString() As String
			If String.IsNullOrEmpty(AppName) Then Return AppID Else Return AppName
		End Function

	End Structure

	Public Class MachineInfo

		''' <summary>
		''' Trims spaces, double quotes, tabs, CR and LF from both ends, then escapes any inner CR
		''' and LF as the literal text \r and \n. For example, a quoted AB + CR + C becomes AB\rC.
		''' Every serial setter below runs through this, and a Nothing value throws on Trim.
		''' </summary>
		Private Function CleanString(Value As String) As String
			Value = Value.Trim(" "c, """"c, vbTab, vbCr, vbLf)
			Value = Value.Replace(vbCr, "\r").Replace(vbLf, "\n")
			Return Value
		End Function

		Private _BiosSerial As String = String.Empty
		Public Property BiosSerial As String
			Get
				Return _BiosSerial
			End Get
			Set(value As String)
				_BiosSerial = CleanString(value)
			End Set
		End Property

		Private _CPUSerial As String = String.Empty
		Public Property CPUSerial As String
			Get
				Return _CPUSerial
			End Get
			Set(value As String)
				_CPUSerial = CleanString(value)
			End Set
		End Property

		Private _MBSerial As String = String.Empty
		Public Property MBSerial As String
			Get
				Return _MBSerial
			End Get
			Set(value As String)
				_MBSerial = CleanString(value)
			End Set
		End Property

		Private _HDSerial As String = String.Empty
		Public Property HDSerial As String
			Get
				Return _HDSerial
			End Get
			Set(value As String)
				_HDSerial = CleanString(value)
			End Set
		End Property


		Private _MACAddress As String = String.Empty
		Public Property MACAddress As String
			Get
				Return _MACAddress
			End Get
			Set(value As String)
				_MACAddress = CleanString(value)
			End Set
		End Property

	End Class

	''' <summary>
	''' Client side of the license server protocol. Open must run before any command, because every
	''' command uses the reader and writer it creates; Close releases them.
	''' </summary>
	Class RemoteServer

		Private Client As TcpClient
		Private Secured As SslStream
		Private RD As StreamReader
		Private WT As StreamWriter

		Public Sub New(AppId As String, AppVersion As String, HostName As String, Port As Integer)
			Me._HostName = HostName
			Me._Port = Port
			Me._AppID = AppId
			Me._AppVersion = AppVersion
		End Sub

		''' <summary>
		''' Waits up to 5 seconds for the TCP connect and throws ActivationError if it has not
		''' completed.
		''' </summary>
		Public Sub Open()
			Dim ph As WaitHandle

			Client = New TcpClient()
			ph = Client.BeginConnect(HostName, Port, Nothing, Nothing).AsyncWaitHandle
			If Not ph.WaitOne(5000) Then Throw New ActivationException("No se ha encontrado el servicio de licencias en el Host y puerto indicados.", ActivationException.ExceptionKinds.ActivationError)

			' The inner network stream is left open on dispose. The server certificate is judged
			' by ValidaCert, and HostName is the name used to authenticate.
			Secured = New SslStream(Client.GetStream, True, AddressOf ValidaCert)
			Secured.AuthenticateAsClient(HostName)
			RD = New StreamReader(Secured)
			WT = New StreamWriter(Secured) With {.AutoFlush = True}
			' Three-second read timeout on the socket for every later reply. The first line read
			' must be the server's "100" greeting.
			Client.GetStream().ReadTimeout = 3000
			If Not RD.ReadLine().StartsWith("100") Then Throw New ActivationException("El servidor remoto no está operativo", ActivationException.ExceptionKinds.InvalidOpetation)

			' INIT carries the app ID and version, then the machine and user names separated by
			' tabs. On failure, the reply text after its 4-character status prefix becomes the
			' exception message.
			WT.WriteLine($"INIT {AppID} {AppVersion}{vbTab}{Environment.MachineName}{vbTab}{Environment.UserName}")
			Dim Response As String = RD.ReadLine()
			If Not Response.StartsWith("100") Then Throw New ActivationException(Response.Substring(4), ActivationException.ExceptionKinds.ActivationError)

			' The success reply lists module names after the prefix. X86 and X64 are turned into
			' flags and removed: "100 A B X64" leaves Modules as A and B, with X64 true.
			Modules.AddRange(Response.Substring(4).Split(" "c))
			If Modules.Contains("X86") Then
				_X86 = True
				Modules.Remove("X86")
			End If
			If Modules.Contains("X64") Then
				_X64 = True
				Modules.Remove("X64")
			End If
		End Sub

		''' <summary>
		''' Disposes the writer, the reader and the SSL stream, then drops the client reference. The
		''' null checks make a second Close do nothing.
		''' </summary>
		Public Overridable Sub Close()
			If WT IsNot Nothing Then
				WT.Dispose()
				WT = Nothing
			End If
			If RD IsNot Nothing Then
				RD.Dispose()
				RD = Nothing
			End If
			If Secured IsNot Nothing Then
				Secured.Dispose()
				Secured = Nothing
			End If
			If Client IsNot Nothing Then
				Client = Nothing
			End If
		End Sub

		''' <summary>
		''' The integer 100 is converted to the string "100" for StartsWith. Any other reply counts
		''' as a lost connection.
		''' </summary>
		Public Sub Ping()
			WT.WriteLine("PING")
			If Not RD.ReadLine().StartsWith(100) Then
				Throw New ActivationException("Connection lost", ActivationException.ExceptionKinds.Unknown)
			End If
		End Sub

		Public Sub Quit()
			WT.WriteLine("QUIT")
			If Not RD.ReadLine().StartsWith(100) Then
				Throw New ActivationException("Connection lost", ActivationException.ExceptionKinds.Unknown)
			End If
		End Sub

		''' <summary>
		''' Returns String.Empty when the socket reports no pending bytes, instead of waiting on the
		''' reader.
		''' </summary>
		Public Function ReadLine() As String
			If Client.Available = 0 Then Return String.Empty Else Return RD.ReadLine()
		End Function

		''' <summary>
		''' True only when the server answers "100" to CHEK for this processor type. Any exception
		''' is reported as False.
		''' </summary>
		Public Function CheckSoftwareUpdate(Processor As ProcessorType) As Boolean
			Try
				Dim ResultList As New List(Of String)
				WT.WriteLine($"CHEK {Processor.ToString}")
				Return RD.ReadLine().StartsWith("100")
			Catch ex As Exception
				Return False
			End Try
		End Function

		Public Function DownloadUpdate(FilePath As String, Processor As ProcessorType, CallBack As DownloadProgressCallback, ByRef LastError As Exception) As Boolean
			Try
				' Larger payloads need a 30-second timeout. The Finally block restores 3 seconds
				' whether the download succeeds or fails.
				Client.GetStream().ReadTimeout = 30000
				Dim ResultList As New List(Of String)

				WT.WriteLine($"GET {Processor.ToString}")
				Dim Response As String = RD.ReadLine
				If Not Response.StartsWith("100") Then
					LastError = New System.Net.WebException(Response)
					Return False
				End If

				' The success reply is "100 <total>". The total becomes the progress denominator,
				' and the callback first receives 0 of that total.
				Dim Parameters As String() = Response.Split(" "c)
				Dim CBI As New DownloadInfo(0, CLng(Parameters(1)))
				If CallBack IsNot Nothing Then CallBack.Invoke(CBI)

				Dim ResultData As New StringBuilder
				Do
					Thread.Sleep(0)
					Response = RD.ReadLine
					If Response = "." Then Exit Do
					ResultData.AppendLine(Response)

					' Progress is counted in characters of received Base64 text, line breaks
					' included, so it is compared with Total in those units.
					CBI.Completed = ResultData.Length
					If CallBack IsNot Nothing Then CallBack.Invoke(CBI)

				Loop
				' Convert.FromBase64String skips whitespace, so the line breaks added by
				' AppendLine do not break decoding. The file is overwritten.
				File.WriteAllBytes(FilePath, Convert.FromBase64String(ResultData.ToString))
				Return True

			Catch ex As Exception
				LastError = ex
				Return False
			Finally
				Client.GetStream().ReadTimeout = 3000
			End Try
		End Function

		''' <summary>
		''' LIST returns two blocks, each ended by ".": first the data lines, then the statistics.
		''' Nothing is returned for a non-100 reply or any exception.
		''' </summary>
		Public Function ListServiceStatus() As Tuple(Of String, String)

			Try
				WT.WriteLine("LIST")
				Dim Response As String = RD.ReadLine
				If Not Response.StartsWith("100") Then Return Nothing

				Dim Data As New StringBuilder
				Do
					Response = RD.ReadLine
					If Response = "." Then Exit Do
					Data.AppendLine(Response)
				Loop

				Dim Stats As New StringBuilder
				Do
					Response = RD.ReadLine
					If Response = "." Then Exit Do
					Stats.AppendLine(Response)
				Loop

				Return New Tuple(Of String, String)(Data.ToString, Stats.ToString)

			Catch ex As Exception
				Return Nothing
			End Try

		End Function

		''' <summary>
		''' Sends EJCT with the given ID and returns True only for a "100" reply.
		''' </summary>
		Public Function ThrowUser(ID As String) As Boolean
			Try
				WT.WriteLine("EJCT " & ID)
				Return RD.ReadLine.StartsWith("100")
			Catch ex As Exception
				Return False
			End Try
		End Function


		Private _HostName As String
		Public ReadOnly Property HostName As String
			Get
				Return _HostName
			End Get
		End Property

		Private _AppID As String
		Public ReadOnly Property AppID As String
			Get
				Return _AppID
			End Get
		End Property

		Private _AppVersion As String
		Public ReadOnly Property AppVersion As String
			Get
				Return _AppVersion
			End Get
		End Property

		Private _Modules As New List(Of String)
		Public ReadOnly Property Modules As List(Of String)
			Get
				Return _Modules
			End Get
		End Property

		Private _Port As Integer
		Public ReadOnly Property Port As Integer
			Get
				Return _Port
			End Get
		End Property

		Private _X86 As Boolean
		Public ReadOnly Property X86 As Boolean
			Get
				Return _X86
			End Get
		End Property

		Private _X64 As Boolean
		Public ReadOnly Property X64 As Boolean
			Get
				Return _X64
			End Get
		End Property

		''' <summary>
		''' Client is created in Open and cleared in Close, so this throws outside that window.
		''' </summary>
		Public ReadOnly Property Connected As Boolean
			Get
				Return Client.Connected
			End Get
		End Property

		''' <summary>
		''' Accepts the server only when the certificate object is exactly an X509Certificate2 and
		''' its thumbprint equals the fixed value. The decision does not look at SSLPolicy.
		''' </summary>
		Private Function ValidaCert(sender As Object, Certificate As X509Certificate, Chain As X509Chain, SSLPolicy As SslPolicyErrors) As Boolean

			If Certificate.GetType.Equals(GetType(X509Certificate2)) AndAlso
			   CType(Certificate, X509Certificate2).Thumbprint = "CF471C5D33F94964A7805B5CDDE2121AA49AC469" Then Return True

			Return False

		End Function

	End Class


	Public Class ServiceLicenseInfo

		''' <summary>
		''' Tab-separated record: ID, name, maximum users. The third field is converted to Integer,
		''' so non-numeric text throws, and fewer than three fields throws on indexing.
		''' </summary>
		Friend Sub New(Data As String)
			Dim Parameters As String() = Split(Data, vbTab)

			Me._ID = Parameters(0)
			Me._Name = Parameters(1)
			Me._MaxUsers = Parameters(2)
		End Sub

		Private _ID As String
		Public ReadOnly Property ID As String
			Get
				Return _ID
			End Get
		End Property

		Private _Name As String
		Public ReadOnly Property Name As String
			Get
				Return _Name
			End Get
		End Property

		Private _MaxUsers As Integer
		Public ReadOnly Property MaxUsers As Integer
			Get
				Return _MaxUsers
			End Get
		End Property
	End Class

	Public Class ServiceUserInfo
		Friend Sub New(Data As String)
			Dim Parameters As String() = Split(Data, vbTab)

			Me._ID = Parameters(0)
			Me._AppID = Parameters(1)
			Me._MachineName = Parameters(2)
			Me._UserName = Parameters(3)
			Me._IPAddress = Parameters(4)
			' The sixth field goes through the ticks Date constructor. UpTime is the time elapsed
			' from that moment to the local time at parsing, and it does not update afterwards.
			Me._UpTime = Now - New Date(Parameters(5))
		End Sub

		Private _ID As String
		Public ReadOnly Property ID As String
			Get
				Return _ID
			End Get
		End Property

		Private _AppID As String
		Public ReadOnly Property AppID As String
			Get
				Return _AppID
			End Get
		End Property

		Private _MachineName As String
		Public ReadOnly Property MachineName As String
			Get
				Return _MachineName
			End Get
		End Property

		Private _UserName As String
		Public ReadOnly Property UserName As String
			Get
				Return _UserName
			End Get
		End Property

		Private _IPAddress As String
		Public ReadOnly Property IPAddress As String
			Get
				Return _IPAddress
			End Get
		End Property

		Private _UpTime As TimeSpan
		Public ReadOnly Property UpTime As TimeSpan
			Get
				Return _UpTime
			End Get
		End Property

	End Class
End Namespace
