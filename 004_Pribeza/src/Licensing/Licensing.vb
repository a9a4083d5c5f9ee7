' Handles client-side product licensing, either locally or through a license service. Local
' activation speaks a line-based text protocol over TLS to a fixed server: it sends one command
' with quoted arguments and treats any reply not starting with "100" as a failure. The expiry and
' base64 signature that come back are stored in a LicenseInfo, and CheckLicense later verifies
' them offline with an RSA public key against an XML description of the license and the machine's
' hardware. Service activation opens a RemoteServer and starts a background thread that
' reconnects, pings and watches for a "THROW" line, raising events when the connection or the
' license is lost. The shared Activated field records the current mode, and LockObject serialises
' server access between that thread and the public calls. An encrypted file per application keeps
' the last seen clock time so that a rolled-back date can be detected.
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports Pribeza.IO.Encription.Rijndael
Imports System.Xml
Imports System.Security.Cryptography
Imports System.Reflection
Imports System.Text
Imports System.Threading
Imports System.Net.Mail
Imports System.Management
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Licensing
    <HideModuleName()> Public Module Licensing
        Public Enum ProcessorType As Byte
            Auto = 0
            x86 = 1
            x64 = 2
        End Enum
        ''' <summary>
        ''' DENEGATE is the zero value, so it is the starting mode and the only one VerifyActivation
        ''' rejects. DEMO and LOCAL come from online or offline checks of a LicenseInfo, and SERVICE
        ''' from activating against a RemoteServer.
        ''' </summary>
        Public Enum SecurityResult As Byte
            DENEGATE = 0
            DEMO = 1
            LOCAL = 2
            SERVICE = 3
        End Enum
        ''' <summary>
        ''' Disconnected is reported once the server has stayed unreachable past the five-minute
        ''' grace period; Throw is reported when the server sends a "THROW" line.
        ''' </summary>
        Public Enum LostReason As Byte
            Disconnected = 0
            [Throw] = 1
        End Enum
        ''' <summary>
        ''' All three events are raised on the background license thread while LockObject is held,
        ''' so handlers run on that thread and must marshal to the UI themselves.
        ''' </summary>
        Public Event LicenseLost(Reason As LostReason)
        ''' <summary>
        ''' TimeRemaining is five minutes minus the time spent reconnecting; for example, 90 seconds
        ''' into an outage the handler receives 3 minutes 30 seconds.
        ''' </summary>
        Public Event ConnectionLost(TimeRemaining As TimeSpan)
        Public Event ConnectionRecovered()

        Public Delegate Sub DownloadProgressCallback(Info As DownloadInfo)

        ''' <summary>
        ''' Holds the current mode; it is written by the public activation calls and by the
        ''' background thread's Finally block, which resets it when the thread ends.
        ''' </summary>
        Private Activated As SecurityResult
        Private CurrentLicense As LicenseInfo
        ''' <summary>
        ''' Holds the service-mode thread, or Nothing when none is running; Disconnect joins it and
        ''' then clears it.
        ''' </summary>
        Private THR As Thread
        Private ReadOnly LockObject As New Object
        ''' <summary>
        ''' Stop request for the background loop; it is set under LockObject by Disconnect and
        ''' cleared before a new thread starts.
        ''' </summary>
        Private Closing As Boolean = False

        ''' <summary>
        ''' Both keys are passed to EncryptToFile and DecryptFromFile to protect the stored
        ''' clock-time file.
        ''' </summary>
        Private Const LicenseKey1 As String = "<LICENSE_KEY_1>"
        Private Const LicenseKey2 As String = "<LICENSE_KEY_2>"
        Private Const LicenseServerAddress As String = "licencias.landeto.example"
        Private Const LicenseServerPort As Integer = 55442

#Region "Gestión de licencias de cliente"

        ''' <summary>
        ''' Set only by DownloadUpdate failures and returned by GetLastException; a later success
        ''' does not clear it.
        ''' </summary>
        Private LastError As Exception = Nothing
        Private server As RemoteServer

        ''' <summary>
        ''' A module constructor runs before the first use of any member. The same save-and-stop
        ''' routine is hooked to both process exit and WinForms application exit, so it can run
        ''' twice.
        ''' </summary>
        Sub New()
            'Salvar la última fecha propagada a la configuración
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() SaveDateOnExit()
            AddHandler Application.ApplicationExit, Sub() SaveDateOnExit()
        End Sub
        ''' <summary>
        ''' Sends LIST "id" "email" and collects one LicenseInfo per tab-separated reply line until
        ''' a line holding only "." arrives. For example, the ids u1 and a@b produce LIST "u1"
        ''' "a@b".
        ''' </summary>
        Public Function ListAvailableLicenses(UserID As String, UserEMail As String) As LicenseInfo()

            ' VB string equality treats Nothing as equal to String.Empty, so null arguments are
            ' rejected here as well.
            If UserID = String.Empty OrElse UserEMail = String.Empty Then Throw New ArgumentException("Los argumentos indicados no son correctos!")

            Try
                Using TCP As New TcpClient()
                    TCP.ReceiveTimeout = 5000
                    TCP.Connect(LicenseServerAddress, LicenseServerPort)
                    ' The SslStream leaves the socket's stream open, so the socket is released by
                    ' the outer TcpClient Using. The certificate is judged only by ValidaCert.
                    Using ss = New SslStream(TCP.GetStream(), True, New RemoteCertificateValidationCallback(AddressOf ValidaCert))
                        ss.AuthenticateAsClient(LicenseServerAddress)
                        Using Reader As New StreamReader(ss)
                            Using Writer As New StreamWriter(ss) With {.AutoFlush = True}
                                Dim line As String

                                'Ignorar el título... no nos interesa
                                Reader.ReadLine()
                                'CHEKING MACHINE INFO
                                GetMachineInfo()
                                Writer.WriteLine(String.Format("LIST ""{0}""", String.Join(""" """, (New List(Of String) From {UserID, UserEMail}).ToArray)))

                                'Validar si la petición no ha sido encolada o aceptada.
                                line = Reader.ReadLine()
                                Dim licenses As New List(Of LicenseInfo)
                                ' The server's own reply text becomes the exception message.
                                If Not line.StartsWith("100") Then Throw New ActivationException(line, ActivationException.ExceptionKinds.BadResponse)

                                While True
                                    line = Reader.ReadLine
                                    If line = "." Then Exit While
                                    Dim l() As String = line.Split(Chr(9))
                                    ' Each line needs at least four fields. They map in the order
                                    ' 0, 2, 3 (as an integer) and 1 onto the LicenseInfo
                                    ' constructor.
                                    licenses.Add(New LicenseInfo(UserID, UserEMail, l(0), l(2), CInt(l(3)), l(1)))
                                End While

                                Return licenses.ToArray
                            End Using
                        End Using
                    End Using
                End Using

            Catch ex As ActivationException
                ' ActivationException passes through unchanged, and everything else is wrapped as
                ' GeneralError.
                Throw
            Catch ex As Exception
                Throw New ActivationException("Error general al tratar de listar las licencias disponibles.", ActivationException.ExceptionKinds.GeneralError, ex)
            End Try

        End Function
        ''' <summary>
        ''' Asks the server to consume a license for this machine. The reply's second to fourth
        ''' space-separated words are passed to Info.Update. The clock time is then saved, and the
        ''' module switches to DEMO or LOCAL. ByRef lets Update's changes reach the caller's
        ''' variable even if LicenseInfo is a value type.
        ''' </summary>
        Public Sub ActivateLicense(ByRef Info As LicenseInfo)

            ' Once a service thread is running, this mode cannot be replaced without restarting
            ' the application.
            If Activated = SecurityResult.SERVICE Then Throw New ActivationException("La activación del producto está en modo de servicio. Reinicie la aplicación para cambiar el modo de activación.", ActivationException.ExceptionKinds.InvalidOpperation)
            If Info.UserID = String.Empty OrElse Info.UserEmail = String.Empty Then Throw New ArgumentException("Los argumentos indicados no son correctos!")

            Try
                Using TCP As New TcpClient()
                    TCP.ReceiveTimeout = 5000
                    TCP.Connect(LicenseServerAddress, LicenseServerPort)
                    Using ss = New SslStream(TCP.GetStream(), True, New RemoteCertificateValidationCallback(AddressOf ValidaCert))
                        ' The TLS target name differs from LicenseServerAddress. Because
                        ' ValidaCert accepts by thumbprint alone, a name mismatch does not reject
                        ' the connection.
                        ss.AuthenticateAsClient("landeto.example")
                        Using Reader As New StreamReader(ss)
                            Using Writer As New StreamWriter(ss) With {.AutoFlush = True}
                                Dim line As String

                                'Ignorar el título... no nos interesa
                                Reader.ReadLine()
                                Dim Machine As MachineInfo = GetMachineInfo()

                                'Mandar el comando al servidor
                                Writer.WriteLine(String.Format("CONSUME ""{0}""", String.Join(""" """, (New List(Of String) From {Info.UserID, Info.UserEmail, Info.AppID, Info.AppVersion, Info.UserCount.ToString(), Info.Demo, Machine.HDSerial, Machine.CPUSerial, Machine.BiosSerial, Machine.MBSerial, Machine.MACAddress}).ToArray)))

                                'Validar si la petición no ha sido encolada o aceptada.
                                line = Reader.ReadLine()
                                If Not line.StartsWith("100") Then Throw New ActivationException(line, ActivationException.ExceptionKinds.BadResponse)

                                'La cadena de respuesta es 100 YYYY-MM-DD Hash-de-control(base64)
                                Dim Words As String() = line.Split(Chr(32))
                                ' A reply shorter than four words makes this indexing throw, and
                                ' the error is wrapped as GeneralError.
                                Info.Update(Words(1), Words(2), Words(3))
                                ' Writes the time file only when the license has an expiry date,
                                ' and does so before the license becomes current.
                                SaveSystemDate(Info)

                                CurrentLicense = Info

                                ' Demo licenses give DEMO and all others give LOCAL. Either value
                                ' lets VerifyActivation pass.
                                Activated = If(Info.Demo, SecurityResult.DEMO, SecurityResult.LOCAL)
                            End Using
                        End Using
                    End Using
                End Using

            Catch ex As ActivationException
                Throw
            Catch ex As Exception
                Throw New ActivationException("Error general en el proceso de activación de licencia.", ActivationException.ExceptionKinds.GeneralError, ex)
            End Try

        End Sub
        ''' <summary>
        ''' Opens and immediately closes a RemoteServer to prove it is reachable. The module's
        ''' server field is replaced by this instance, which later service calls will use.
        ''' </summary>
        Public Sub TestLicenseServer(AppId As String, AppVersion As String, HostName As String, Port As Integer)

            server = New RemoteServer(AppId, AppVersion, HostName, Port)
            Try
                server.Open()
                server.Close()
            Catch ex As Exception
                server.Close()
                Throw
            End Try

        End Sub
        Public Sub DeActivateLicense()

            ' The background thread's Finally block also writes DENEGATE when it ends.
            Activated = SecurityResult.DENEGATE
            Disconnect()

        End Sub
        Public Sub ActivateLicense(AppId As String, AppVersion As String, HostName As String, Port As Integer)

            ActivateLicense(AppId, AppVersion, HostName, Port, Nothing)

        End Sub
        ''' <summary>
        ''' Always drops any previous mode and thread first. It then opens the server, returns its
        ''' module list through Modules and starts the keep-alive thread.
        ''' </summary>
        Public Sub ActivateLicense(AppId As String, AppVersion As String, HostName As String, Port As Integer, ByRef Modules As String())

            Activated = SecurityResult.DENEGATE
            Disconnect()

            'El servidor es la HOST' no la cola.
            server = New RemoteServer(AppId, AppVersion, HostName, Port)
            Try
                server.Open()
                Modules = server.Modules.ToArray

                ' The thread starts while the lock is still held, so its first loop iteration
                ' waits until this block finishes.
                SyncLock LockObject

                    Closing = False
                    THR = New Thread(AddressOf LicenseThreadMainLoop)
                    THR.IsBackground = True
                    THR.Name = "License Background Thread"

                    'This is the last step, here!! :-)
                    Activated = SecurityResult.SERVICE
                    THR.Start(server)

                End SyncLock

            Catch ex As Exception
                ' On failure the server is closed and the error rethrown, and Activated stays
                ' DENEGATE.
                server.Close()
                Throw
            End Try

        End Sub

        Public Function IsActivated() As SecurityResult
            Return Activated
        End Function
        ''' <summary>
        ''' Demo licenses are re-checked online through ActivateLicense. Other licenses are checked
        ''' offline: the clock and expiry first, then the RSA signature over the XML built from this
        ''' license and this machine. Activated becomes LOCAL only if every check passes.
        ''' </summary>
        Public Sub CheckLicense(License As LicenseInfo)

            Activated = SecurityResult.DENEGATE
            If License.Demo Then
                ActivateLicense(License)
            Else
                CheckSystemDate(License)
                Dim Machine As String = ComposeXML(License, GetMachineInfo)
                Using RSA As RSACryptoServiceProvider = New RSACryptoServiceProvider()

                    RSA.ImportCspBlob(My.Resources.ClavePublica)
                    ' The signed bytes are the XML text encoded in the system ANSI code page with
                    ' SHA1. Any change in element order, element names or any hardware value makes
                    ' verification fail.
                    Dim R As Boolean = RSA.VerifyData(Encoding.Default.GetBytes(Machine), "SHA1", Convert.FromBase64String(License.Hash))
                    If Not R Then Throw New ActivationException("Error de activación de licencia", ActivationException.ExceptionKinds.AtivatioError)
                    CurrentLicense = License
                    Activated = SecurityResult.LOCAL
                End Using
            End If

        End Sub
        ''' <summary>
        ''' Asks the server for the latest version of the application. It returns True and updates
        ''' Info.AppVersion only when the server's version is newer. Any failure after the argument
        ''' check returns False instead of throwing.
        ''' </summary>
        Public Function CheckSoftwareUpdate(ByRef Info As LicenseInfo) As Boolean

            If Info.UserID = String.Empty OrElse Info.UserEmail = String.Empty Then Throw New ArgumentException("Los argumentos indicados no son correctos!")

            Try
                Using TCP As New TcpClient()
                    TCP.ReceiveTimeout = 5000
                    TCP.Connect(LicenseServerAddress, LicenseServerPort)
                    Using ss = New SslStream(TCP.GetStream(), True, New RemoteCertificateValidationCallback(AddressOf ValidaCert))
                        ss.AuthenticateAsClient(LicenseServerAddress)
                        Using Reader As New StreamReader(ss)
                            Using Writer As New StreamWriter(ss) With {.AutoFlush = True}
                                Dim line As String

                                'Ignorar el título... no nos interesa
                                Reader.ReadLine()

                                'Mandar el comando al servidor
                                Writer.WriteLine(String.Format("LAST ""{0}""", String.Join(""" """, (New List(Of String) From {Info.UserID, Info.UserEmail, Info.AppID}).ToArray)))

                                'Validar si la petición no ha sido encolada o aceptada.
                                line = Reader.ReadLine()

                                If Not line.StartsWith("100") Then Return False

                                Dim Words As String() = line.Split(Chr(32))
                                Dim sv As Version = Nothing, lv As Version = Nothing
                                ' Numeric Version comparison is used when both strings parse, and
                                ' plain string comparison otherwise. For example, "1.10.0" against
                                ' "1.9.0" is newer as a Version but would compare as older as
                                ' text.
                                If If(Version.TryParse(Words(1), sv) AndAlso Version.TryParse(Info.AppVersion, lv), sv > lv, Words(1) > Info.AppVersion) Then
                                    Info.AppVersion = Words(1)
                                    Return True
                                Else
                                    Return False
                                End If
                            End Using
                        End Using
                    End Using
                End Using

            Catch ex As Exception
                Return False

            End Try

        End Function
        Public Function CheckSoftwareUpdate() As Boolean

            Return CheckSoftwareUpdate(ProcessorType.Auto)

        End Function
        ''' <summary>
        ''' Service-mode variant that requires a RemoteServer created by an earlier activation or
        ''' test.
        ''' </summary>
        Public Function CheckSoftwareUpdate(Processor As ProcessorType) As Boolean

            'Tenemos conexión con el servidor?
            If server Is Nothing Then Throw New InvalidOperationException("Debe establecer una conexión con el servidor de licencias!")
            If Processor = ProcessorType.Auto Then
                ' Auto follows the bitness of the running process, not of the operating system.
                Processor = If(Environment.Is64BitProcess, ProcessorType.x64, ProcessorType.x86)
            End If
            Return server.CheckSoftwareUpdate(Processor)

        End Function

        ''' <summary>
        ''' The shorter overloads all funnel into the full one, filling in empty AppID and
        ''' AppVersion, Auto, or no callback.
        ''' </summary>
        Public Function DownloadUpdate(FilePath As String, Procesador As ProcessorType, CallBack As DownloadProgressCallback) As Boolean
            Return DownloadUpdate(FilePath, String.Empty, String.Empty, Procesador, CallBack)
        End Function
        Public Function DownloadUpdate(FilePath As String, CallBack As DownloadProgressCallback) As Boolean
            Return DownloadUpdate(FilePath, String.Empty, String.Empty, ProcessorType.Auto, CallBack)
        End Function
        Public Function DownloadUpdate(FilePath As String, Procesador As ProcessorType) As Boolean
            Return DownloadUpdate(FilePath, String.Empty, String.Empty, Procesador, Nothing)
        End Function
        Public Function DownloadUpdate(FilePath As String) As Boolean
            Return DownloadUpdate(FilePath, String.Empty, String.Empty, ProcessorType.Auto, Nothing)
        End Function
        Public Function DownloadUpdate(FilePath As String, AppID As String, AppVersion As String) As Boolean
            Return DownloadUpdate(FilePath, AppID, AppVersion, ProcessorType.Auto, Nothing)
        End Function
        Public Function DownloadUpdate(FilePath As String, AppID As String, AppVersion As String, CallBack As DownloadProgressCallback) As Boolean
            Return DownloadUpdate(FilePath, AppID, AppVersion, ProcessorType.Auto, CallBack)
        End Function
        Public Function DownloadUpdate(FilePath As String, AppID As String, AppVersion As String, Procesador As ProcessorType) As Boolean
            Return DownloadUpdate(FilePath, AppID, AppVersion, Procesador, Nothing)
        End Function
        ''' <summary>
        ''' In service mode the RemoteServer does the download under the lock. Otherwise the file is
        ''' fetched directly: a "100 size" reply, then base64 text lines until ".", decoded and
        ''' written to FilePath. Errors end up in LastError with a False result, except any that
        ''' escape the service-mode call.
        ''' </summary>
        Public Function DownloadUpdate(FilePath As String, AppID As String, AppVersion As String, Procesador As ProcessorType, CallBack As DownloadProgressCallback) As Boolean

            If Procesador = ProcessorType.Auto Then
                Procesador = If(Environment.Is64BitProcess, ProcessorType.x64, ProcessorType.x86)
            End If

            If Activated = SecurityResult.SERVICE Then
                SyncLock LockObject
                    Return server.DownloadUpdate(FilePath, Procesador, CallBack, LastError)
                End SyncLock

            Else
                Try
                    Using TCP As New TcpClient
                        ' This timeout is ten times the one used by the other commands, because
                        ' replies can be large.
                        TCP.ReceiveTimeout = 50000
                        TCP.Connect(LicenseServerAddress, LicenseServerPort)
                        Using ss = New SslStream(TCP.GetStream(), True, New RemoteCertificateValidationCallback(AddressOf ValidaCert))
                            ss.AuthenticateAsClient(LicenseServerAddress)
                            Using Reader As New StreamReader(ss)
                                Using Writer As New StreamWriter(ss) With {.AutoFlush = True}
                                    Dim line As String

                                    'Ignorar el título... no nos interesa
                                    Reader.ReadLine()

                                    Dim ids As New List(Of String)

                                    'Mandar el comando al servidor
                                    Writer.WriteLine(String.Format("GET {0} {1} {2} 1", AppID, AppVersion, CInt(Procesador).ToString()))

                                    'Validar si la petición no ha sido encolada o aceptada.
                                    line = Reader.ReadLine()
                                    If Not line.StartsWith("100") Then
                                        LastError = New WebException(line)
                                        Return False
                                    End If

                                    Dim lines() As String = line.Split(" ")
                                    ' The second word of the reply is the total passed to the
                                    ' callback; progress starts at zero.
                                    Dim updateInfo As New DownloadInfo(0, CLng(lines(1)))
                                    If Not CallBack Is Nothing Then CallBack(updateInfo)

                                    'Leer el fichero hasta encontrarnos el final de línea.
                                    Dim SB As New StringBuilder

                                    Do
                                        ' Yields the rest of the time slice to other ready threads
                                        ' between lines.
                                        System.Threading.Thread.Sleep(0)
                                        line = Reader.ReadLine

                                        ' Nothing means the stream ended before the "."
                                        ' terminator, so the partial file is not written.
                                        If line Is Nothing Then Throw New EndOfStreamException()
                                        If line = "." Then Exit Do
                                        SB.AppendLine(line)

                                        ' Progress counts base64 characters collected so far,
                                        ' including line breaks, not decoded bytes.
                                        updateInfo.Completed = SB.Length
                                        If Not CallBack Is Nothing Then CallBack(updateInfo)

                                    Loop
                                    ' Convert.FromBase64String ignores white space, so the line
                                    ' breaks added by AppendLine do not affect decoding.
                                    System.IO.File.WriteAllBytes(FilePath, Convert.FromBase64String(SB.ToString))

                                    Return True

                                End Using
                            End Using
                        End Using
                    End Using

                Catch ex As Exception
                    LastError = ex
                    Return False
                End Try
            End If

        End Function

        ''' <summary>
        ''' Gathers the hardware identifiers used for activation and signature checks. The disk
        ''' serial comes from the physical drive behind the system folder's drive. The BIOS, board
        ''' and processor values are concatenated with one CRLF-terminated entry per WMI instance.
        ''' Any WMI failure becomes a WMI_Disabled ActivationException. MACAddress is not filled in
        ''' here.
        ''' </summary>
        Public Function GetMachineInfo() As MachineInfo

            Dim Info As New MachineInfo
            Try

                ' The first two characters of the system folder give the drive, for example "C:"
                ' from "C:\Windows\system32".
                Dim DiskDrive As String = Environment.GetFolderPath(Environment.SpecialFolder.System).Substring(0, 2)
                Using Search As New ManagementObjectSearcher("SELECT * FROM Win32_LogicalDisk WHERE DeviceID='" & DiskDrive & "'")
                    For Each HDDo As ManagementObject In Search.Get
                        For Each PTDo As ManagementObject In HDDo.GetRelated("Win32_DiskPartition")
                            For Each HDI As ManagementObject In PTDo.GetRelated("Win32_DiskDrive")
                                If Not HDI("SerialNumber") Is Nothing Then
                                    Info.HDSerial = CStr(HDI("SerialNumber"))
                                    Exit For
                                End If
                            Next
                            ' Stops at the first physical disk that reports a serial number; the
                            ' check at the outer level ends the remaining loops.
                            If Info.HDSerial <> String.Empty Then Exit For
                        Next
                        If Info.HDSerial <> String.Empty Then Exit For
                    Next
                End Using
            Catch ex As Exception
                Throw New ActivationException("Por favor, active el servicio WMI para poder continuar.", ActivationException.ExceptionKinds.WMI_Disabled, ex)
            End Try
            Try
                Using Mgmt As New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_BIOS")
                    For Each MgtO As ManagementObject In Mgmt.Get
                        ' Manufacturer and serial are separated by a tab; a missing WMI value
                        ' concatenates as empty text.
                        Info.BiosSerial &= MgtO("Manufacturer") & vbTab & MgtO("SerialNumber") & vbCrLf
                        MgtO.Dispose()
                    Next
                End Using
            Catch ex As Exception
                Throw New ActivationException("Por favor, active el servicio WMI para poder continuar.", ActivationException.ExceptionKinds.WMI_Disabled, ex)
            End Try
            Try
                Using Mgmt As New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_BaseBoard")
                    For Each MgtO As ManagementObject In Mgmt.Get
                        Info.MBSerial &= MgtO("SerialNumber") & vbCrLf
                        MgtO.Dispose()
                    Next
                End Using
            Catch ex As Exception
                Throw New ActivationException("Por favor, active el servicio WMI para poder continuar.", ActivationException.ExceptionKinds.WMI_Disabled, ex)
            End Try
            Try
                Using Mgmt As New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_Processor")
                    For Each MgtO As ManagementObject In Mgmt.Get
                        Info.CPUSerial &= MgtO("ProcessorId") & vbTab & MgtO("UniqueId") & vbCrLf
                        MgtO.Dispose()
                    Next
                End Using
            Catch ex As Exception
                Throw New ActivationException("Por favor, active el servicio WMI para poder continuar.", ActivationException.ExceptionKinds.WMI_Disabled, ex)
            End Try

            Return Info

        End Function
        ''' <summary>
        ''' Builds the exact text that the license signature covers. The element order is fixed:
        ''' AppID, the hardware values, the version, the user count and the modules. An empty Demo
        ''' element is added only for demo licenses, and Caduca only when an expiry exists, written
        ''' as ticks. InnerXml carries no XML declaration.
        ''' </summary>
        Public Function ComposeXML(License As LicenseInfo, Machine As MachineInfo) As String

            Dim xmlDoc As New XmlDocument()
            Dim Root As XmlNode = xmlDoc.AppendChild(xmlDoc.CreateElement("Root"))
            Root.AppendChild(xmlDoc.CreateElement("AppID")).InnerText = License.AppID

            Root.AppendChild(xmlDoc.CreateElement("HDSerial")).InnerText = Machine.HDSerial
            Root.AppendChild(xmlDoc.CreateElement("CPUSerial")).InnerText = Machine.CPUSerial
            Root.AppendChild(xmlDoc.CreateElement("BiosSerial")).InnerText = Machine.BiosSerial
            Root.AppendChild(xmlDoc.CreateElement("MotherBoardSerial")).InnerText = Machine.MBSerial
            Root.AppendChild(xmlDoc.CreateElement("MACAddress")).InnerText = Machine.MACAddress

            Root.AppendChild(xmlDoc.CreateElement("AppVersion")).InnerText = License.AppVersion
            Root.AppendChild(xmlDoc.CreateElement("UserNumber")).InnerText = License.UserCount.ToString()

            ' Modules are joined with commas, so the same modules listed in a different order
            ' produce different text.
            Root.AppendChild(xmlDoc.CreateElement("Modulos")).InnerText = String.Join(",", License.Modulos.ToArray)
            If License.Demo Then
                Root.AppendChild(xmlDoc.CreateElement("Demo"))
            End If
            If License.Caduca.HasValue Then
                Root.AppendChild(xmlDoc.CreateElement("Caduca")).InnerText = CStr(License.Caduca.Value.Ticks)
            End If
            Return xmlDoc.InnerXml

        End Function

        ''' <summary>
        ''' Reports the version of the assembly that contains MachineInfo.
        ''' </summary>
        Public Function GetDllVersion() As Version

            Return Assembly.GetAssembly(GetType(MachineInfo)).GetName().Version

        End Function
        Public Function GetLastException() As Exception
            Return LastError
        End Function

        'Públicas, pero sólo si hemos activado un serivcio. Éste puede lanzar excepciones, pero no tiene por qué, depende de su implementación
        Public Function ListServiceStatus() As Tuple(Of List(Of ServiceLicenseInfo), List(Of ServiceUserInfo))

            ' Nothing signals that no service is active, as opposed to an empty status.
            If Activated <> SecurityResult.SERVICE Then Return Nothing

            'Pedir el status al servidor local
            Dim Status As Tuple(Of String, String)
            SyncLock LockObject
                Status = server.ListServiceStatus
            End SyncLock

            If Status Is Nothing Then Return Nothing
            Dim Licenses As New List(Of ServiceLicenseInfo)
            Dim Users As New List(Of ServiceUserInfo)

            'Pintar el primero...
            For Each L As String In Split(Status.Item1, vbCrLf)
                If L <> String.Empty Then Licenses.Add(New ServiceLicenseInfo(L))
            Next

            'Pintar el segundo...
            For Each L As String In Split(Status.Item2, vbCrLf)
                If L <> String.Empty Then Users.Add(New ServiceUserInfo(L))
            Next

            Return New Tuple(Of List(Of ServiceLicenseInfo), List(Of ServiceUserInfo))(Licenses, Users)

        End Function
        Public Function ThrowUser(ID As String) As Boolean

            ' Outside service mode nothing is sent and False is returned; otherwise the server's
            ' answer is returned.
            If Activated <> SecurityResult.SERVICE Then Return False
            SyncLock LockObject
                Return server.ThrowUser(ID)
            End SyncLock

        End Function
#End Region

#Region "Controles de acceso"
        '-------------------------------------------------------
        Private Sub SaveDateOnExit()
            '-------------------------------------------------------
            'Join the server thread.
            Disconnect()
            ' Errors are discarded so that application exit is never interrupted, for example when
            ' no license was ever made current.
            Try
                'Write the last system date
                SaveSystemDate(CurrentLicense)
            Catch ex As Exception

            End Try

        End Sub
        '-------------------------------------------------------
        Private Sub Disconnect()
            '-------------------------------------------------------
            'Join the server thread.
            SyncLock LockObject
                ' Closing is set under the lock, so the loop sees it on its next check at the
                ' latest.
                If THR Is Nothing Then Exit Sub
                Closing = True
            End SyncLock
            ' Allows the loop five seconds to finish its current iteration and close the server;
            ' after that the thread is aborted.
            If Not THR.Join(5000) Then
                THR.Abort()
            End If
            THR = Nothing

        End Sub
        '-------------------------------------------------------
        Private Sub LicenseThreadMainLoop(ActiveServer As RemoteServer)
            '-------------------------------------------------------
            Try
                ' PING times the interval since the last keep-alive, and RECOVER times how long
                ' the server has been unreachable.
                Dim PING As New Stopwatch
                Dim RECOVER As New Stopwatch
                Dim line As String = Nothing
                PING.Start()
                'Main Loop
                While Not Closing
                    ' Sleeping outside the lock lets public calls take LockObject between
                    ' iterations.
                    Thread.Sleep(50)
                    'Try to reconencect to the server
                    SyncLock LockObject
                        If Not ActiveServer.Connected Then
                            If Not RECOVER.IsRunning Then RECOVER.Start()
                            Try
                                ActiveServer.Open()
                                RECOVER.Stop()
                                RaiseEvent ConnectionRecovered()
                            Catch ex As ThreadAbortException
                                Throw
                            Catch ex As Exception
                                If Closing Then
                                    ' While closing, the error is rethrown to leave the loop
                                    ' through the outer Catch, skipping Quit and Close.
                                    Throw
                                ElseIf RECOVER.ElapsedMilliseconds > 300000 Then
                                    'Si salta, el thread se cierra y de ninguna manera puede funcionar más porque el servidor se considera muerto.
                                    RaiseEvent LicenseLost(LostReason.Disconnected)
                                    'Terminamos el thread.
                                    Exit While
                                Else
                                    'Informamos de la desconexión, y de los 5 minutos de gracia para reconectar.
                                    RaiseEvent ConnectionLost(New TimeSpan(0, 5, 0).Subtract(RECOVER.Elapsed))
                                End If
                            End Try
                        End If
                        'Check the server license status
                        Try
                            ' Read errors are ignored unless closing; a failed connection is
                            ' retried on the next iteration.
                            line = ActiveServer.ReadLine()
                        Catch ex As ThreadAbortException
                            Throw
                        Catch ex As Exception
                            If Closing Then Throw
                        End Try

                        ' "THROW" means the server has removed this client. The license is
                        ' reported lost and the loop ends with a normal Quit and Close.
                        If Not line Is Nothing AndAlso line = "THROW" Then
                            RaiseEvent LicenseLost(LostReason.[Throw])
                            'Terminamos el thread.
                            Exit While
                        ElseIf PING.ElapsedMilliseconds >= 5000 Then
                            'Mantener el socket vivo.
                            Try
                                ' Runs at most about every five seconds. PING restarts only after
                                ' a successful ping, so a failed one is retried on the next
                                ' iteration.
                                ActiveServer.Ping()
                                PING.Restart()
                            Catch ex As ThreadAbortException
                                Throw
                            Catch ex As Exception
                                If Closing Then Throw
                            End Try
                        End If
                    End SyncLock
                End While
                ' Reached only after a normal exit from the loop, that is, a THROW, the grace
                ' period running out, or Closing seen at the loop test.
                ActiveServer.Quit()
                ActiveServer.Close()
            Catch ex As ThreadAbortException
                ' An abort from Disconnect lands here, and the Finally block still runs.
                Exit Sub
            Catch ex As Exception
            Finally
                ' However the thread ends, the mode drops to DENEGATE, so VerifyActivation starts
                ' rejecting calls.
                Activated = SecurityResult.DENEGATE
            End Try
        End Sub
        '-------------------------------------------------------
        Friend Sub VerifyActivation()
            '-------------------------------------------------------
            If LicenseManager.UsageMode = LicenseUsageMode.Designtime Then Exit Sub
            ' DEMO, LOCAL and SERVICE all pass; only the zero value is rejected.
            If Activated = SecurityResult.DENEGATE Then
                Throw New ActivationException("No ha realizado la activación de producto! ", ActivationException.ExceptionKinds.NotActivated)
            End If
        End Sub
        '-------------------------------------------------------
        Private Function ValidaCert(sender As Object, Certificate As X509Certificate, Chain As X509Chain, SSLPolicy As SslPolicyErrors) As Boolean
            '-------------------------------------------------------
            If Certificate.GetType().Equals(GetType(X509Certificate2)) AndAlso CType(Certificate, X509Certificate2).Thumbprint = "7FFB9E3711AF265FA43D75D36ECADB47EBB259C8" Then
                Return True
            Else
                Return False
            End If
        End Function

        '-------------------------------------------------------
        Private Sub SaveSystemDate(License As LicenseInfo)
            '-------------------------------------------------------

            If Not License.Caduca Is Nothing Then

                Dim Path As String = LicenseDatePath(License.AppID)
                ' Stores the current local time in ticks, encrypted. CheckSystemDate later uses it
                ' as the earliest time the clock may show.
                EncryptToFile(DateTime.Now.Ticks.ToString, Path, LicenseKey1, LicenseKey2)

            End If

        End Sub
        '-------------------------------------------------------
        Private Sub CheckSystemDate(License As LicenseInfo)
            '-------------------------------------------------------

            If Not License.Caduca Is Nothing Then

                ' For licenses with an expiry, the check fails in four cases. A missing file or
                ' one that cannot be decrypted gives LicenseError, a stored time later than now
                ' also gives LicenseError, and a current time past expiry gives Expired. For
                ' example, if the file was saved at 10:00 and the clock now reads 09:00, the
                ' license is rejected.
                Dim Path As String = LicenseDatePath(License.AppID)
                Dim Output As Long = 0
                If Not File.Exists(Path) Then
                    'Nos han eliminado el fichero. Con la demo solamente se puede borrar el fichero, pero se le indicará que debe adquirir un nuevo fichero de licencia.
                    Throw New ActivationException("El arhivo de control de licencia ha sido eliminado. Obtenga un nuevo archivo de licencia.", ActivationException.ExceptionKinds.LicenseError)
                End If
                Try
                    Output = CLng(DecryptFromFile(Path, LicenseKey1, LicenseKey2))
                Catch ex As Exception
                    Throw New ActivationException("El arhivo de control de licencia ha sido 'trasteado'. Obtenga un nuevo archivo de licencia.", ActivationException.ExceptionKinds.LicenseError, ex)
                End Try
                If DateTime.Now.Ticks < Output Then
                    Throw New ActivationException("La fecha del sistema operativo ha sido 'trasteada'. Corrija la fecha u obtenga un nuevo archivo de licencia.", ActivationException.ExceptionKinds.LicenseError)
                ElseIf DateTime.Now > License.Caduca.Value Then
                    Throw New ActivationException("El arhivo de licencia ha expirado. Trate de obtener un nuevo archivo de licencia.", ActivationException.ExceptionKinds.Expired)
                End If

                ' Moves the stored time forward after every successful check.
                SaveSystemDate(License)

            End If

        End Sub
        '-------------------------------------------------------
        Private Function LicenseDatePath(AppID) As String
            '-------------------------------------------------------
            Dim folder As String = Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData)
            ' One file per application is kept under CommonApplicationData inside two fixed
            ' subfolders, which are created if absent.
            folder = Path.Combine(Path.Combine(folder, "LandeTo"), "LicenseInfo")
            If Not Directory.Exists(folder) Then Directory.CreateDirectory(folder)
            Return Path.Combine(folder, AppID + ".dat")

        End Function

#End Region

    End Module

End Namespace
