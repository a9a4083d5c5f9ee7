Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.ServiceModel
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports FENLEREN.SII.Common
Imports FENLEREN.SII.SumFactEmi
Imports Facturas = System.Collections.Generic.Dictionary(Of String, FENLEREN.SII.Emitidas.FactEmi)

Namespace Emitidas

	''' <summary>
	''' Gestión del mantenimiento de Facturas Emitidas
	''' </summary>
	Public Class SiiEmitidas
		Private Base As SumFactEmi.SuministroLRFacturasEmitidas
		Private _Facturas As New List(Of FactEmi)
		Private DctFra As New Facturas

		Public Sub New()
			ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

			Base = New SuministroLRFacturasEmitidas
			Base.Cabecera = New SumFactEmi.CabeceraSii
			Base.Cabecera.IDVersionSii = VersionSiiType.Item11
			Base.Cabecera.TipoComunicacion = ClaveTipoComunicacionType.A0
			Base.Cabecera.Titular = New PersonaFisicaJuridicaESType
		End Sub

		''' <summary>
		''' Punto de entrada al servidor de la AEAT, por defecto EndPointList.CertificadoDigital
		''' </summary>
		Public Property ServiceEndPoint As EndPointList

		''' <summary>
		''' Punto de entrada al servidor de la AEAT.
		''' </summary>
		Public Const SrvLocationCert As String = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fe/SiiFactFEV1SOAP"
		''' <summary>
		''' Punto de entrada al servidor de la AEAT.
		''' </summary>
		Public Const SrvLocationSelo As String = "https://www10.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fe/SiiFactFEV1SOAP"
		''' <summary>
		''' Punto de entrada al servidor de la AEAT.
		''' </summary>
		Public Const SrvLocationDemo As String = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fe/SiiFactFEV1SOAP"

		''' <summary>
		''' Indica que tipo de comunicación se va a realizar: Alta, Modificación ó Anulación.
		''' </summary>
		Public Property TipoComunicacion As TipoComunicacion
			Get
				Return CType(CByte(Base.Cabecera.TipoComunicacion), TipoComunicacion)
			End Get
			Set(value As TipoComunicacion)
				Base.Cabecera.TipoComunicacion = CType(value, ClaveTipoComunicacionType)
			End Set
		End Property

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
				Base.Cabecera.Titular.NIF = Tools.Tools.CheckNif(value, 20)
				For Each fact As FactEmi In Facturas
					fact.NIF = value
				Next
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

		''' <summary>
		''' Array de Facturas Emitidas
		''' </summary>
		Public ReadOnly Property Facturas As List(Of FactEmi)
			Get
				Return _Facturas
			End Get
		End Property

		Private Sub Compilar()
			DctFra.Clear()
			Dim arrFac(Facturas.Count - 1) As LRfacturasEmitidasType
			For i As Integer = 0 To Facturas.Count - 1
				arrFac(i) = Facturas(i).Compile()
				DctFra(Facturas(i).Numero) = Facturas(i)
			Next i
			Base.RegistroLRFacturasEmitidas = arrFac
		End Sub

		''' <summary>
		''' Devuelve el número de Facturas Emitidas que se van a transmitir.
		''' </summary>
		Public Function GetCountFacturas() As Integer
			Return Facturas.Count
		End Function

		''' <summary>
		''' Permite el acceso a una Factura mediante Indice
		''' </summary>
		Public Function GetFactura(Index As Integer) As FactEmi
			Return Facturas(Index)
		End Function

		''' <summary>
		''' Crea una nueva Factura Emitida.
		''' </summary>
		Public Function CreateFactura(Ejercicio As Integer, Periodo As Byte) As FactEmi
			Dim MyFra As New FactEmi(Me, Ejercicio, Periodo)
			Facturas.Add(MyFra)
			Return MyFra
		End Function

		''' <summary>
		''' Realiza el proceso de transmisión al sistema SII de la AEAT.
		''' Esta opción usa un certificado electrónico instalado en el sistema.
		''' </summary>
		Public Function Send() As Respuesta
			Dim MyStore As New X509Store(StoreName.My)
			MyStore.Open(OpenFlags.ReadOnly)

			Dim Certificates As X509Certificate2Collection = X509Certificate2UI.SelectFromCollection(MyStore.Certificates, "Test Certificate Select", "Select a certificate from the following list to get information on that certificate", X509SelectionFlag.SingleSelection)
			MyStore.Close()
			If Certificates.Count = 0 Then Return Respuesta.Cancelled()

			Return Send(Certificates(0))
		End Function

		''' <summary>
		''' Realiza el proceso de transmisión al sistema SII de la AEAT.
		''' Esta opción usa un certificado electrónico proporcionado como parámetro.
		''' </summary>
		''' <param name="Certificate"></param>
		Public Function Send(Certificate As X509Certificate2) As Respuesta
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

			Dim Client As New siiSOAPClient(Binding, Endpoint)
			Client.ClientCredentials.ClientCertificate.Certificate = Certificate

			Try
				Return New Respuesta(Client.SuministroLRFacturasEmitidas(Base), DctFra)
			Catch ex As Exception
				Return New Respuesta(ex.Message)
			Finally
				Try
					Client.Close()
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
		Public Function Send(CertPath As String, Password As String) As Respuesta
			Dim Cert As X509Certificate2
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
		Public Sub Export(Path As String)
			Compilar()
			Using Stream1 As New FileStream(Path, FileMode.Create)
				Dim ns As New XmlSerializerNamespaces()
				ns.Add("sii", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")
				ns.Add("siiLR", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")
				Dim MyXml As New XmlSerializer(GetType(SuministroLRFacturasEmitidas))
				MyXml.Serialize(Stream1, Base, ns)
			End Using
		End Sub

	End Class

End Namespace
