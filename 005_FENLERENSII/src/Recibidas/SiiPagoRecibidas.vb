Imports System.IO
Imports System.Net
Imports System.Security.Cryptography.X509Certificates
Imports System.ServiceModel
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports FENLEREN.SII.Common
Imports FENLEREN.SII.SumPagosRecibidas
Imports Facturas = System.Collections.Generic.Dictionary(Of String, FENLEREN.SII.Recibidas.PagoRecibidas)

Namespace Recibidas

	''' <summary>
	''' Gestión del mantenimiento de Facturas Recibidas
	''' </summary>
	Public Class SiiPagoRecibidas

		Private Base As SuministroLRPagosRecibidas
		Private _Facturas As New List(Of PagoRecibidas)
		Private DctFra As New Facturas

		Public Sub New()
			ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
			Base = New SuministroLRPagosRecibidas
			Base.Cabecera = New CabeceraSiiCobrosPagos
			Base.Cabecera.IDVersionSii = VersionSiiType.Item11
			Base.Cabecera.Titular = New PersonaFisicaJuridicaESType
		End Sub

		''' <summary>
		''' Punto de entrada al servidor de la AEAT, por defecto EndPointList.CertificadoDigital
		''' </summary>
		Public Property ServiceEndPoint As EndPointList

		''' <summary>
		''' Punto de entrada al servidor de la AEAT.
		''' </summary>
		Public Const SrvLocationCert As String = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fr/SiiFactPAGV1SOAP"
		''' <summary>
		''' Punto de entrada al servidor de la AEAT.
		''' </summary>
		Public Const SrvLocationSelo As String = "https://www10.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fr/SiiFactPAGV1SOAP"
		''' <summary>
		''' Punto de entrada al servidor de la AEAT.
		''' </summary>
		Public Const SrvLocationDemo As String = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fr/SiiFactPAGV1SOAP"

		''' <summary>
		''' Nombre del titular.
		''' </summary>
		Public Property NombreTitular As String
			Get
				Return Base.Cabecera.Titular.NombreRazon
			End Get
			Set(value As String)
				If value.Length > 120 Then value = value.Substring(0, 120)
				Base.Cabecera.Titular.NombreRazon = value
			End Set
		End Property

		''' <summary>
		''' NIF del titular.
		''' </summary>
		Public Property NifTitular As String
			Get
				Return Base.Cabecera.Titular.NIF
			End Get
			Set(value As String)
				Base.Cabecera.Titular.NIF = Tools.Tools.CheckNif(value, 9)
			End Set
		End Property

		''' <summary>
		''' NIF del representante de la empresa (si procede)
		''' </summary>
		Public Property NifRepresentante As String
			Get
				Return Base.Cabecera.Titular.NIFRepresentante
			End Get
			Set(value As String)
				Base.Cabecera.Titular.NIFRepresentante = Tools.Tools.CheckNif(value, 9)
			End Set
		End Property

		Public ReadOnly Property ArrayCobros As PagoRecibidas()
			Get
				Return _Facturas.ToArray
			End Get
		End Property

		''' <summary>
		''' Array de Facturas Recibidas
		''' </summary>
		Public ReadOnly Property Pagos As List(Of PagoRecibidas)
			Get
				Return _Facturas
			End Get
		End Property

		Private Sub Compilar()
			DctFra.Clear()
			Dim arrFac(Pagos.Count - 1) As LRPagosEmitidasType
			For i As Integer = 0 To Pagos.Count - 1
				arrFac(i) = Pagos(i).Compile()
				DctFra(Pagos(i).Numero) = Pagos(i)
			Next i
			Base.RegistroLRPagos = arrFac
		End Sub

		''' <summary>
		''' Número de Facturas que se van a transmitir.
		''' </summary>
		Public Function GetCountPagos() As Integer
			Return Pagos.Count
		End Function

		''' <summary>
		''' Permite el acceso a una Factura mediante Indice
		''' </summary>
		Public Function GetPagos(Index As Integer) As PagoRecibidas
			Return Pagos(Index)
		End Function

		''' <summary>
		''' Crea una nueva Factura Recibida.
		''' </summary>
		Public Function CreatePago() As PagoRecibidas
			Dim MyFra As New PagoRecibidas(Me)
			Pagos.Add(MyFra)
			Return MyFra
		End Function

		''' <summary>
		''' Realiza el proceso de transmisión al sistema SII de la AEAT.
		''' Esta opción usa un certificado electrónico instalado en el sistema.
		''' </summary>
		Public Function Send() As Respuesta
			Dim MyStore As New X509Store(StoreName.My)
			Dim CertsSelected As X509Certificate2Collection
			Try
				MyStore.Open(OpenFlags.ReadOnly)
				CertsSelected = X509Certificate2UI.SelectFromCollection(MyStore.Certificates, "Test Certificate Select", "Select a certificate from the following list to get information on that certificate", X509SelectionFlag.SingleSelection)
			Finally
				MyStore.Close()
			End Try
			If CertsSelected.Count = 0 Then
				Return Respuesta.Cancelled()
			End If
			Return Send(CertsSelected(0))
		End Function

		''' <summary>
		''' Realiza el proceso de transmisión al sistema SII de la AEAT.
		''' Esta opción usa un certificado electrónico proporcionado como parámetro.
		''' </summary>
		''' <param name="Certificate"></param>
		Public Function Send(ByVal Certificate As X509Certificate) As Respuesta
			Compilar()

			Dim Endpoint As EndpointAddress
			Select Case ServiceEndPoint
				Case SII.Common.EndPointList.CertificadoDigital
					Endpoint = New EndpointAddress(Tools.Tools.ServiceAddress(SrvLocationCert))
				Case SII.Common.EndPointList.CertificadoSello
					Endpoint = New EndpointAddress(Tools.Tools.ServiceAddress(SrvLocationSelo))
				Case Else
					Endpoint = New EndpointAddress(Tools.Tools.ServiceAddress(SrvLocationDemo))
			End Select

			Dim Binding As New BasicHttpBinding(BasicHttpSecurityMode.Transport)
			Binding.Security.Transport.ClientCredentialType = HttpClientCredentialType.Certificate
			Binding.Security.Message.ClientCredentialType = BasicHttpMessageCredentialType.Certificate
			Binding.Name = "siiBinding"
			Binding.MaxReceivedMessageSize = 67108864

			Dim Client As New SumPagosRecibidas.siiSOAPClient(Binding, Endpoint)
			Client.ClientCredentials.ClientCertificate.Certificate = CType(Certificate, X509Certificate2)
			Try
				Return New Respuesta(Client.SuministroLRPagosRecibidas(Base), DctFra)
			Catch ex As Exception
				Return New Respuesta(ex.Message)
			Finally
				Try
					If Client.State = CommunicationState.Faulted Then Client.Abort() Else Client.Close()
				Catch
					Client.Abort()
				End Try
			End Try
		End Function

		''' <summary>
		''' Realiza el proceso de transmisión al sistema SII de la AEAT.
		''' Esta opción usa un certificado proporcionado como parámetro.
		''' </summary>
		''' <param name="CertPath">Ruta al certificado de firma</param>
		''' <param name="Password">Contraseña del certificado de firma</param>
		Public Function Send(ByVal CertPath As String, ByVal Password As String) As Respuesta
			Dim Cert As X509Certificate
			Try
				Cert = New X509Certificate2(CertPath, Password)
			Catch ex As Exception
				Return New Respuesta(ex.Message)
			End Try
			Return Send(Cert)
		End Function

		''' <summary>
		''' Exporta el contenido del Envío de registros a un archivo XML, la ruta se solicita al usuario.
		''' </summary>
		Public Sub Export()
			Using SaveFileDialog1 As New SaveFileDialog()
				SaveFileDialog1.Title = "Guardar archivo XML"
				SaveFileDialog1.Filter = "Archivos XML|*.xml|Todos los archivos|*.*"
				SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
				SaveFileDialog1.OverwritePrompt = True
				SaveFileDialog1.ValidateNames = True
				If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then Export(SaveFileDialog1.FileName)
			End Using
		End Sub

		''' <summary>
		''' Exporta el contenido del Envío de registros a un archivo XML
		''' </summary>
		''' <param name="Path">Ruta al archivo que se desea crear</param>
		Public Sub Export(ByVal Path As String)
			Compilar()
			Using Stream1 As New FileStream(Path, FileMode.Create)
				Dim ns As New XmlSerializerNamespaces()
				ns.Add("sii", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")
				ns.Add("siiLR", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")
				Dim MyXml As New XmlSerializer(GetType(SuministroLRPagosRecibidas))
				MyXml.Serialize(Stream1, Base, ns)
			End Using
		End Sub
	End Class
End Namespace
