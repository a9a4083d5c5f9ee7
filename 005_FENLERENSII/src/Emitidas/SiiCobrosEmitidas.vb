' Builds a batch of collection records for issued invoices, then either sends it to the tax
' agency's SOAP service under a client certificate or serializes it to an XML file. Callers set
' the holder's NIF and name, add records through CreateCobro, and finally call Send or Export.
' Both Send and Export call Compilar first, which turns every record into its wire type inside the
' shared Base request. Compilar also rebuilds the number-keyed dictionary that Send hands to
' Respuesta alongside the server result.
Imports FENLEREN.SII.Emitidas
Imports FENLEREN.SII.SumCobrosEmitidas
Imports System.Security.Cryptography.X509Certificates
Imports System.ServiceModel
Imports System.Windows.Forms

Namespace Emitidas
    Public Class SiiCobrosEmitidas
        Public Const SrvLocationCert = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fe/SiiFactCOBV1SOAP"
        Public Const SrvLocationSelo = "https://www10.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fe/SiiFactCOBV1SOAP"
        Public Const SrvLocationDemo = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fe/SiiFactCOBV1SOAP"

        ''' <summary>
        ''' The request object that Compilar fills and that Send or Export transmits; its header is
        ''' created once in the constructor and reused for every send.
        ''' </summary>
        Private Base As SuministroLRCobrosEmitidas
        Private _Facturas As New List(Of CobroEmitidas)
        ''' <summary>
        ''' Maps each record's Numero to the record, rebuilt on every Compilar so that Respuesta can
        ''' match server replies back to the records.
        ''' </summary>
        Private DctFra As New Dictionary(Of String, CobroEmitidas)
        ''' <summary>
        ''' Chooses the target URL in Send; the setter limits it to 0 to 2.
        ''' </summary>
        Private _ServiceEndPoint As Byte = 0

        Public Sub New()
            ' This changes the process-wide ServicePointManager setting, so it affects every other
            ' HTTP connection in the application as well.
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
            Base = New SuministroLRCobrosEmitidas
            Base.Cabecera = New CabeceraSiiCobrosPagos
            Base.Cabecera.IDVersionSii = VersionSiiType.Item11
            ' The Titular object is created here so the holder property getters and setters below
            ' never dereference a null header.
            Base.Cabecera.Titular = New PersonaFisicaJuridicaESType
        End Sub

        Public Property ServiceEndPoint As Byte
            Get
                Return _ServiceEndPoint
            End Get
            Set(value As Byte)
                ' The type is Byte, so negative values cannot occur and only values above 2 need
                ' rejecting.
                If value > 2 Then
                    Throw New ArgumentException("La propiedad ServiceEndPoint requiere un valor entre 0 y 2.")
                End If
                _ServiceEndPoint = value
            End Set
        End Property

        Public Property NombreTitular As String
            Get
                Return Base.Cabecera.Titular.NombreRazon
            End Get
            Set(value As String)
                ' Anything longer than 120 characters is cut to its first 120 and not rejected.
                If value.Length > 120 Then value = value.Substring(0, 120)
                Base.Cabecera.Titular.NombreRazon = value
            End Set
        End Property

        Public Property NifTitular As String
            Get
                Return Base.Cabecera.Titular.NIF
            End Get
            Set(value As String)
                ' The header keeps the value as returned by CheckNif with length 9.
                Base.Cabecera.Titular.NIF = Tools.Tools.CheckNif(value, 9)

                ' Records already in the list get the new value here; records created later take
                ' it from CreateCobro.
                For Each Factura In Cobros
                    Factura.Nif = value
                Next
            End Set
        End Property

        Public Property NifRepresentante As String
            Get
                Return Base.Cabecera.Titular.NIFRepresentante
            End Get
            Set(value As String)
                Base.Cabecera.Titular.NIFRepresentante = Tools.Tools.CheckNif(value, 9)
            End Set
        End Property

        Public ReadOnly Property ArrayCobros As CobroEmitidas()
            Get
                ' Returns a copy, so changes to the array do not reach the list, unlike the Cobros
                ' property.
                Return _Facturas.ToArray
            End Get
        End Property

        Public ReadOnly Property Cobros As List(Of CobroEmitidas)
            Get
                Return _Facturas
            End Get
        End Property

        Private Sub Compilar()
            DctFra.Clear()
            ' With no records, the upper bound is -1, which gives an empty array and sends an
            ' empty batch rather than failing.
            Dim Lista(Cobros.Count - 1) As LRCobrosEmitidasType

            For i As Integer = 0 To Cobros.Count - 1
                Lista(i) = Cobros(i).Compile
                ' If two records share a Numero, the later one replaces the earlier in the
                ' dictionary, while both stay in the request.
                DctFra(Cobros(i).Numero) = Cobros(i)
            Next

            Base.RegistroLRCobros = Lista
        End Sub

        Public Function GetCountCobros() As Integer
            Return Cobros.Count
        End Function

        Public Function GetCobros(Index As Integer) As CobroEmitidas
            Return Cobros(Index)
        End Function

        Public Function CreateCobro() As CobroEmitidas
            ' The record receives this instance as its owner and is added to the list, so it is
            ' included in the next Compilar.
            Dim Factura As New CobroEmitidas(Me)
            Factura.Nif = NifTitular

            Cobros.Add(Factura)
            Return Factura
        End Function

        ''' <summary>
        ''' Utiliza el certificado indicado para enviar las facturas al servidor de la AEAT
        ''' </summary>
        ''' <returns>Respuesta</returns>
        Public Function Send() As Respuesta
            Dim CertStore As New X509Store(StoreName.My)
            CertStore.Open(OpenFlags.ReadOnly)
            ' Shows a Windows Forms dialog over the current user's personal store, so it needs an
            ' interactive session.
            Dim certificados = X509Certificate2UI.SelectFromCollection(CertStore.Certificates, "Test Certificate Select", "Select a certificate from the following list to get information on that certificate", X509SelectionFlag.SingleSelection)
            CertStore.Close()

            ' An empty selection means the user closed the dialog, which is reported as a
            ' cancellation and not as an error.
            If certificados.Count = 0 Then
                Return Respuesta.Cancelled
            Else
                Return Send(certificados(0))
            End If
        End Function

        ''' <summary>
        ''' Utiliza el certificado facilitado para enviar las facturas al servidor de la AEAT
        ''' </summary>
        ''' <param name="Certificate">Certificado digital</param>
        ''' <returns>Respuesta</returns>
        Public Function Send(Certificate As X509Certificate) As Respuesta
            ' Compiling here ensures that the request reflects the current list even if records
            ' changed after an earlier send or export.
            Compilar()
            Dim EndPoint As EndpointAddress
            ' Any value that matches neither of the two production cases falls through to the test
            ' endpoint.
            Select Case ServiceEndPoint
                Case Common.EndPointList.CertificadoDigital
                    EndPoint = New EndpointAddress(Tools.Tools.ServiceAddress(SrvLocationCert))
                Case Common.EndPointList.CertificadoSello
                    EndPoint = New EndpointAddress(Tools.Tools.ServiceAddress(SrvLocationSelo))
                Case Else
                    EndPoint = New EndpointAddress(Tools.Tools.ServiceAddress(SrvLocationDemo))
            End Select

            Dim Binding As New BasicHttpBinding(BasicHttpSecurityMode.Transport)
            Binding.Security.Transport.ClientCredentialType = HttpClientCredentialType.Certificate
            Binding.Security.Message.ClientCredentialType = BasicHttpMessageCredentialType.Certificate
            Binding.Name = "siiBinding"
            ' Allows replies of up to 64 MiB (67108864 bytes), since large batches yield long
            ' responses.
            Binding.MaxReceivedMessageSize = 67108864

            Dim Service = New siiSOAPClient(Binding, EndPoint)
            Service.ClientCredentials.ClientCertificate.Certificate = Certificate
            Try
                Dim Result = Service.SuministroLRCobrosEmitidas(Base)
                Return New Respuesta(Result, DctFra)
            Catch ex As Exception
                ' Any failure, including network, certificate or SOAP faults, is returned as a
                ' Respuesta that carries only the message.
                Return New Respuesta(ex.Message)
            Finally
                Try
                    ' Close can throw on a faulted channel; Abort then tears it down without
                    ' raising a second exception.
                    Service.Close()
                Catch
                    Service.Abort()
                End Try
            End Try
        End Function

        ''' <summary>
        ''' Utiliza el certificado indicado para enviar las facturas al servidor de la AEAT
        ''' </summary>
        ''' <param name="CertPath">Ruta al certificado</param>
        ''' <param name="Password">Contraseña del certificado</param>
        ''' <returns>Respuesta</returns>
        Public Function Send(CertPath As String, Password As String) As Respuesta
            Dim Certificate As X509Certificate
            Try
                ' A wrong path or password is reported through Respuesta, the same way as a send
                ' failure, instead of being thrown.
                Certificate = New X509Certificate(CertPath, Password)
            Catch ex As Exception
                Return New Respuesta(ex.Message)
            End Try
            Return Send(Certificate)
        End Function

        ''' <summary>
        ''' Exporta el lote de facturas preparado
        ''' </summary>
        Public Sub Export()
            Using sfd As New SaveFileDialog()
                sfd.Title = "Guardar archivo XML"
                sfd.Filter = "Archivos XML|*.xml|" & "Todos los archivos|*.*"
                sfd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                sfd.OverwritePrompt = True
                sfd.ValidateNames = True

                ' Nothing is written if the dialog is cancelled.
                If sfd.ShowDialog() = DialogResult.OK Then Export(sfd.FileName)
            End Using
        End Sub

        ''' <summary>
        ''' Exporta el lote de facturas preparado
        ''' </summary>
        Public Sub Export(Path As String)
            Compilar()

            ' FileMode.Create replaces the contents of an existing file.
            Using Fichero As New IO.FileStream(Path, IO.FileMode.Create)
                ' The two prefixes give the serialized elements the sii and siiLR namespace
                ' prefixes.
                Dim NameSpaces As New Xml.Serialization.XmlSerializerNamespaces()
                NameSpaces.Add("sii", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")
                NameSpaces.Add("siiLR", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")

                Dim Serializador As New Xml.Serialization.XmlSerializer(GetType(SuministroLRCobrosEmitidas))
                Serializador.Serialize(Fichero, Base, NameSpaces)
            End Using
        End Sub
    End Class
End Namespace
