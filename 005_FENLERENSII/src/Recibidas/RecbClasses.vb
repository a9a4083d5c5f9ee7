' Builds and submits received-invoice ledger messages: SiiBajaRecibidas for cancellations and
' SiiRecibidas for submissions. Each class keeps one root SOAP object, Base, whose header is
' created in the constructor and filled by the Titular properties, plus an invoice list fed by
' CreateFactura. Compilar must run before any output, and both Send and Export call it first. It
' writes each invoice's record into Base and rebuilds DctFra, which maps invoice numbers to
' invoice objects. Send gets a certificate, posts Base over client-certificate HTTPS to the
' address chosen by ServiceEndPoint, and wraps the reply or the error text in a Respuesta.
Imports System.Security
Imports System.Windows.Forms
Imports FENLEREN.SII.SumFactRecb

#Region "Bajas"
Namespace Recibidas
    Public Class SiiBajaRecibidas
        Private Base As BajaLRFacturasRecibidas
        Private _Facturas As New List(Of BajaFactRecb)
        Private DctFra As New Dictionary(Of String, BajaFactRecb)

        Public Sub New()
            ' SecurityProtocol is static, so this sets TLS 1.2 for the whole process, not only for
            ' this object.
            Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

            Me.Base = New BajaLRFacturasRecibidas
            Me.Base.Cabecera = New CabeceraSiiBaja
            Me.Base.Cabecera.IDVersionSii = VersionSiiType.Item11
            ' The header and its Titular are created here so that the name and NIF setters can
            ' write into Cabecera.Titular straight away.
            Me.Base.Cabecera.Titular = New PersonaFisicaJuridicaESType
        End Sub

        ''' <summary>
        ''' Send compares this Byte with Common.EndPointList members. Any value that matches neither
        ''' certificate member goes to the third address.
        ''' </summary>
        Private _ServiceEndPoint As Byte = 0
        Public Property ServiceEndPoint As Byte
            Get
                Return _ServiceEndPoint
            End Get
            Set(value As Byte)
                If value > 2 Then Throw New ArgumentException("La propiedad ServiceEndPoint requiere un valor entre 0 y 2.")
                _ServiceEndPoint = value
            End Set
        End Property

        Public Property NombreTitular As String
            Get
                Return Base.Cabecera.Titular.NombreRazon
            End Get
            Set(value As String)
                ' Names longer than 120 characters are truncated rather than rejected.
                If value.Length > 120 Then value = value.Substring(0, 120)
                Base.Cabecera.Titular.NombreRazon = value
            End Set
        End Property

        Public Property NifTitular As String
            Get
                Return Base.Cabecera.Titular.NIF
            End Get
            Set(value As String)
                ' Checking and length handling are left to Tools.CheckNif with a limit of 20.
                Base.Cabecera.Titular.NIF = Tools.Tools.CheckNif(value, 20)
            End Set
        End Property

        Public Property NifRepresentante As String
            Get
                Return Base.Cabecera.Titular.NIFRepresentante
            End Get
            Set(value As String)
                Base.Cabecera.Titular.NIFRepresentante = Tools.Tools.CheckNif(value, 20)
            End Set
        End Property

        ReadOnly Property ArrayFacturas As BajaFactRecb()
            Get
                ' ToArray copies the list, so changes to the returned array do not reach the
                ' invoices that get compiled.
                Return _Facturas.ToArray
            End Get
        End Property

        ReadOnly Property Facturas As List(Of BajaFactRecb)
            Get
                ' Returns the live list, so callers may add or remove invoices directly. Compilar
                ' uses whatever the list holds when it runs.
                Return _Facturas
            End Get
        End Property

        Private Sub Compilar()
            ' Cleared first so that numbers from invoices removed since the last compile do not
            ' stay in the map handed to Respuesta.
            Me.DctFra.Clear()
            ' With no invoices the bound is -1, giving an empty record array.
            Dim LRFras(Facturas.Count - 1) As LRBajaRecibidasType
            For index As Integer = 0 To Facturas.Count - 1
                LRFras(index) = Facturas(index).Compile
                ' Indexer assignment, not Add, so a repeated invoice number overwrites the earlier
                ' entry instead of throwing; the map keeps the last invoice with that number.
                Me.DctFra(Facturas(index).Numero) = Facturas(index)
            Next
            Me.Base.RegistroLRBajaRecibidas = LRFras
        End Sub

        Public Function GetCountFacturas() As Integer
            Return Facturas.Count
        End Function

        Public Function GetFactura(ByVal Index As Integer) As BajaFactRecb
            Return Facturas(Index)
        End Function

        Public Function CreateFactura(ByVal Ejercicio As Integer, ByVal Periodo As Byte) As BajaFactRecb
            ' The new invoice receives this container and is appended, so the next Compilar
            ' includes it.
            Dim R As New BajaFactRecb(Me, Ejercicio, Periodo)
            Facturas.Add(R)
            Return R
        End Function

        Public Function Send() As Respuesta
            Dim store As New Cryptography.X509Certificates.X509Store(Cryptography.X509Certificates.StoreName.My)
            store.Open(Cryptography.X509Certificates.OpenFlags.ReadOnly)

            ' Shows the Windows picker over the current user's personal certificate store.
            ' Dismissing it without choosing gives an empty collection.
            Dim Colección As Cryptography.X509Certificates.X509Certificate2Collection = Cryptography.X509Certificates.X509Certificate2UI.SelectFromCollection(store.Certificates, "Test Certificate Select", "Select a certificate from the following list to get information on that certificate", Cryptography.X509Certificates.X509SelectionFlag.SingleSelection)
            store.Close()

            Dim R As Respuesta
            If Colección.Count = 0 Then
                ' On cancel nothing is compiled and the service is not called.
                R = Respuesta.Cancelled
            Else
                R = Send(Colección(0))
            End If
            Return R
        End Function

        Public Function Send(ByVal Certificate As Cryptography.X509Certificates.X509Certificate2) As Respuesta
            ' Compiling here makes Base and DctFra match the invoice list as it stands at send
            ' time.
            Compilar()

            Dim EP As System.ServiceModel.EndpointAddress
            Select Case ServiceEndPoint
                Case Common.EndPointList.CertificadoDigital
                    EP = New System.ServiceModel.EndpointAddress(Tools.Tools.ServiceAddress("https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fr/SiiFactFRV1SOAP"))
                Case Common.EndPointList.CertificadoSello
                    EP = New System.ServiceModel.EndpointAddress(Tools.Tools.ServiceAddress("https://www10.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fr/SiiFactFRV1SOAP"))
                Case Else
                    EP = New System.ServiceModel.EndpointAddress(Tools.Tools.ServiceAddress("https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fr/SiiFactFRV1SOAP"))
            End Select

            ' Transport security with a client certificate: the certificate assigned to the client
            ' below authenticates the HTTPS connection.
            Dim B As New System.ServiceModel.BasicHttpBinding(System.ServiceModel.BasicHttpSecurityMode.Transport)
            B.Security.Transport.ClientCredentialType = ServiceModel.HttpClientCredentialType.Certificate
            B.Security.Message.ClientCredentialType = ServiceModel.BasicHttpMessageCredentialType.Certificate
            B.Name = "siiBinding"
            ' Accepts replies up to 67108864 bytes (64 × 1024 × 1024).
            B.MaxReceivedMessageSize = 67108864
            Dim cliente As New siiSOAPClient(B, EP)
            cliente.ClientCredentials.ClientCertificate.Certificate = Certificate
            Try
                ' Any exception from the call, including service faults, becomes a Respuesta
                ' carrying only its message, so this overload does not throw for call failures.
                Return New Respuesta(cliente.AnulacionLRFacturasRecibidas(Base), Me.DctFra)
            Catch ex As Exception
                Return New Respuesta(ex.Message)
            Finally
                ' Close can throw when the channel has faulted. Abort then releases it without the
                ' orderly shutdown.
                Try
                    cliente.Close()
                Catch
                    cliente.Abort()
                End Try
            End Try
        End Function

        Public Function Send(ByVal CertPath As String, ByVal Password As String) As Respuesta
            Dim cert As Cryptography.X509Certificates.X509Certificate2
            Try
                ' An unreadable file or a wrong password is returned as a Respuesta message rather
                ' than thrown.
                cert = New Cryptography.X509Certificates.X509Certificate2(CertPath, Password)
            Catch ex As Exception
                Return New Respuesta(ex.Message)
            End Try
            Return Send(cert)
        End Function

        Public Function Send2(ByVal CertPath As String, ByVal Password As String) As Respuesta
            ' Behaves exactly like Send(CertPath, Password).
            Return Send(CertPath, Password)
        End Function

        Public Sub Export()
            ' If the dialog is not confirmed with OK, nothing is compiled or written.
            Using MDlg As New SaveFileDialog
                MDlg.Title = "Guardar archivo XML"
                MDlg.Filter = "Archivos XML|*.xml|Todos los archivos|*.*"
                MDlg.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                MDlg.OverwritePrompt = True
                MDlg.ValidateNames = True
                If MDlg.ShowDialog = DialogResult.OK Then Export(MDlg.FileName)
            End Using
        End Sub

        Public Sub Export(ByVal Path As String)
            Compilar()
            ' FileMode.Create replaces any existing file at Path.
            Using Stream As New IO.FileStream(Path, IO.FileMode.Create)
                ' Registers the sii and siiLR prefixes so the two schema namespaces use these
                ' prefixes in the written XML.
                Dim nsSerializer As New Xml.Serialization.XmlSerializerNamespaces()
                nsSerializer.Add("sii", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")
                nsSerializer.Add("siiLR", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")
                Dim xmlSerializer As New Xml.Serialization.XmlSerializer(GetType(BajaLRFacturasRecibidas))
                xmlSerializer.Serialize(Stream, Base, nsSerializer)
            End Using
        End Sub

    End Class
End Namespace

#End Region

Namespace Recibidas
    Public Class SiiRecibidas
        ''' <summary>
        ''' These three addresses are the ones Send chooses between through ServiceEndPoint.
        ''' </summary>
        Public Const SrvLocationCert = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fr/SiiFactFRV1SOAP"
        Public Const SrvLocationSelo = "https://www10.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fr/SiiFactFRV1SOAP"
        Public Const SrvLocationDemo = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fr/SiiFactFRV1SOAP"

        Private Base As SuministroLRFacturasRecibidas
        Private _Facturas As New List(Of FactRecb)
        ''' <summary>
        ''' Rebuilt by every Compilar and passed with the reply to Respuesta.
        ''' </summary>
        Private DctFra As New Dictionary(Of String, FactRecb)

        Public Sub New()
            Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

            Me.Base = New SuministroLRFacturasRecibidas
            Me.Base.Cabecera = New CabeceraSii
            Me.Base.Cabecera.IDVersionSii = VersionSiiType.Item11
            ' This is the default communication type; the TipoComunicacion property can change it
            ' before sending.
            Me.Base.Cabecera.TipoComunicacion = ClaveTipoComunicacionType.A0
            Me.Base.Cabecera.Titular = New PersonaFisicaJuridicaESType
        End Sub

        ''' <summary>
        ''' Unlike the Byte in SiiBajaRecibidas, this field is enum-typed and has no range check.
        ''' Values that match neither certificate member select SrvLocationDemo.
        ''' </summary>
        Private _ServiceEndPoint As Common.EndPointList
        Public Property ServiceEndPoint As Common.EndPointList
            Get
                Return _ServiceEndPoint
            End Get
            Set(value As Common.EndPointList)
                _ServiceEndPoint = value
            End Set
        End Property

        Public Property TipoComunicacion As Common.TipoComunicacion
            Get
                ' Converts through the numeric value, so ClaveTipoComunicacionType and
                ' Common.TipoComunicacion must number their members alike.
                Return CType(CByte(Base.Cabecera.TipoComunicacion), Common.TipoComunicacion)
            End Get
            Set(value As Common.TipoComunicacion)
                Base.Cabecera.TipoComunicacion = CType(value, ClaveTipoComunicacionType)
            End Set
        End Property

        Public Property NombreTitular As String
            Get
                Return Base.Cabecera.Titular.NombreRazon
            End Get
            Set(value As String)
                ' Names longer than 120 characters are truncated rather than rejected.
                If value.Length > 120 Then value = value.Substring(0, 120)
                Base.Cabecera.Titular.NombreRazon = value
            End Set
        End Property

        Public Property NifTitular As String
            Get
                Return Base.Cabecera.Titular.NIF
            End Get
            Set(value As String)
                ' Checking and length handling are left to Tools.CheckNif with a limit of 20.
                Base.Cabecera.Titular.NIF = Tools.Tools.CheckNif(value, 20)
            End Set
        End Property

        Public Property NifRepresentante As String
            Get
                Return Base.Cabecera.Titular.NIFRepresentante
            End Get
            Set(value As String)
                Base.Cabecera.Titular.NIFRepresentante = Tools.Tools.CheckNif(value, 20)
            End Set
        End Property

        ReadOnly Property ArrayFacturas As FactRecb()
            Get
                ' Returns a copy, so changes to this array are not sent.
                Return _Facturas.ToArray
            End Get
        End Property

        ReadOnly Property Facturas As List(Of FactRecb)
            Get
                ' Returns the live list that Compilar reads at send or export time.
                Return _Facturas
            End Get
        End Property

        Private Sub Compilar()
            ' Cleared so that stale numbers from removed invoices are not reported.
            Me.DctFra.Clear()
            Dim LRFras(Facturas.Count - 1) As LRFacturasRecibidasType
            For index As Integer = 0 To Facturas.Count - 1
                LRFras(index) = Facturas(index).Compile
                ' A repeated number overwrites the earlier entry, so the map keeps the last
                ' invoice with that number.
                Me.DctFra(Facturas(index).Numero) = Facturas(index)
            Next
            Me.Base.RegistroLRFacturasRecibidas = LRFras
        End Sub

        Public Function GetCountFacturas() As Integer
            Return Facturas.Count
        End Function

        Public Function GetFactura(ByVal Index As Integer) As FactRecb
            Return Facturas(Index)
        End Function

        Public Function CreateFactura(ByVal Ejercicio As Integer, ByVal Periodo As Byte) As FactRecb
            ' The new invoice is tied to this container and appended, so it is included from the
            ' next Compilar on.
            Dim R As New FactRecb(Me, Ejercicio, Periodo)
            Facturas.Add(R)
            Return R
        End Function

        Public Function Send() As Respuesta
            Dim store As New Cryptography.X509Certificates.X509Store(Cryptography.X509Certificates.StoreName.My)
            store.Open(Cryptography.X509Certificates.OpenFlags.ReadOnly)

            Dim Colección As Cryptography.X509Certificates.X509Certificate2Collection = Cryptography.X509Certificates.X509Certificate2UI.SelectFromCollection(store.Certificates, "Test Certificate Select", "Select a certificate from the following list to get information on that certificate", Cryptography.X509Certificates.X509SelectionFlag.SingleSelection)
            store.Close()

            Dim R As Respuesta
            If Colección.Count = 0 Then
                ' On cancel nothing is compiled and the service is not called.
                R = Respuesta.Cancelled
            Else
                R = Send(Colección(0))
            End If
            Return R
        End Function

        Public Function Send(ByVal Certificate As Cryptography.X509Certificates.X509Certificate2) As Respuesta
            ' Compiling here makes Base and DctFra match the invoice list as it stands at send
            ' time.
            Compilar()

            Dim EP As System.ServiceModel.EndpointAddress
            Select Case ServiceEndPoint
                Case Common.EndPointList.CertificadoDigital : EP = New System.ServiceModel.EndpointAddress(Tools.Tools.ServiceAddress(SrvLocationCert))
                Case Common.EndPointList.CertificadoSello : EP = New System.ServiceModel.EndpointAddress(Tools.Tools.ServiceAddress(SrvLocationSelo))
                Case Else : EP = New System.ServiceModel.EndpointAddress(Tools.Tools.ServiceAddress(SrvLocationDemo))
            End Select

            ' The binding settings are identical to the cancellation class, so only the operation
            ' called differs.
            Dim B As New System.ServiceModel.BasicHttpBinding(System.ServiceModel.BasicHttpSecurityMode.Transport)
            B.Security.Transport.ClientCredentialType = ServiceModel.HttpClientCredentialType.Certificate
            B.Security.Message.ClientCredentialType = ServiceModel.BasicHttpMessageCredentialType.Certificate
            B.Name = "siiBinding"
            B.MaxReceivedMessageSize = 67108864
            Dim cliente As New siiSOAPClient(B, EP)
            cliente.ClientCredentials.ClientCertificate.Certificate = Certificate
            Try
                ' Calls the submission operation, where SiiBajaRecibidas calls the cancellation
                ' one. Any exception is returned as a message-only Respuesta.
                Return New Respuesta(cliente.SuministroLRFacturasRecibidas(Base), Me.DctFra)
            Catch ex As Exception
                Return New Respuesta(ex.Message)
            Finally
                ' If Close fails on a faulted channel, Abort releases it.
                Try
                    cliente.Close()
                Catch
                    cliente.Abort()
                End Try
            End Try
        End Function

        Public Function Send(ByVal CertPath As String, ByVal Password As String) As Respuesta
            Dim cert As Cryptography.X509Certificates.X509Certificate2
            Try
                ' An unreadable file or a wrong password is returned as a Respuesta message rather
                ' than thrown.
                cert = New Cryptography.X509Certificates.X509Certificate2(CertPath, Password)
            Catch ex As Exception
                Return New Respuesta(ex.Message)
            End Try
            Return Send(cert)
        End Function

        Public Function Send2(ByVal CertPath As String, ByVal Password As String) As Respuesta
            ' Behaves exactly like Send(CertPath, Password).
            Return Send(CertPath, Password)
        End Function

        Public Sub Export()
            Using MDlg As New SaveFileDialog
                MDlg.Title = "Guardar archivo XML"
                MDlg.Filter = "Archivos XML|*.xml|Todos los archivos|*.*"
                MDlg.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                MDlg.OverwritePrompt = True
                MDlg.ValidateNames = True
                ' If the dialog is not confirmed with OK, nothing is compiled or written.
                If MDlg.ShowDialog = DialogResult.OK Then Export(MDlg.FileName)
            End Using
        End Sub

        Public Sub Export(ByVal Path As String)
            ' Compiling first makes the file hold the same records that Send would post.
            Compilar()
            Using Stream As New IO.FileStream(Path, IO.FileMode.Create)
                Dim nsSerializer As New Xml.Serialization.XmlSerializerNamespaces()
                nsSerializer.Add("sii", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")
                nsSerializer.Add("siiLR", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")
                Dim xmlSerializer As New Xml.Serialization.XmlSerializer(GetType(SuministroLRFacturasRecibidas))
                xmlSerializer.Serialize(Stream, Base, nsSerializer)
            End Using
        End Sub

    End Class
End Namespace
