' Builds and submits a batch of cancellations for capital-goods (BienesInversion) records. The
' class owns the header with the holder's data and a list of BajaBienInv entries. Compilar copies
' each entry's compiled record into Base and indexes it by number in DctFra, and Send and Export
' both call it first. Send gets a certificate from a dialog, an object or a file, posts Base
' through AnulacionLRBienesInversion at one of three addresses chosen by ServiceEndPoint, and
' wraps the reply with DctFra in a Respuesta.
Imports FENLEREN.SII.Tools
Imports System.Windows.Forms

Public Class SiiBajaBienesInv
    Private Base As SumBienInv.BajaLRBienesInversion
    Public Sub New()
        ' ServicePointManager applies this TLS 1.2 setting to the whole process.
        Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
        Base = New SumBienInv.BajaLRBienesInversion
        Base.Cabecera = New SumBienInv.CabeceraSiiBaja
        Base.Cabecera.IDVersionSii = SumBienInv.VersionSiiType.Item11
        ' Creating Titular up front lets the holder setters write into it without a null check.
        Base.Cabecera.Titular = New SumBienInv.PersonaFisicaJuridicaESType
    End Sub
    ''' <summary>
    ''' A plain Byte rather than an enum, starting at 0.
    ''' </summary>
    Private _ServiceEndPoint As Byte = 0
    Public Property ServiceEndPoint As Byte
        Get
            Return _ServiceEndPoint
        End Get
        Set(ByVal value As Byte)
            ' Only 0, 1 and 2 are accepted. A Byte cannot be negative, so only the upper bound
            ' needs a check.
            If value > 2 Then
                Throw New ArgumentException("La propiedad ServiceEndPoint requiere un valor entre 0 y 2.")
            Else
                _ServiceEndPoint = value
            End If
        End Set
    End Property
    Public Property NombreTitular As String
        Get
            Return Base.Cabecera.Titular.NombreRazon
        End Get
        Set(value As String)
            ' Names longer than 120 characters are truncated to 120.
            If value.Length > 120 Then value = value.Substring(0, 120)
            Base.Cabecera.Titular.NombreRazon = value
        End Set
    End Property
    Public Property NifTitular As String
        Get
            Return Base.Cabecera.Titular.NIF
        End Get
        Set(value As String)
            ' Only the header is updated here, and entries already in the list are not touched.
            Base.Cabecera.Titular.NIF = Tools.CheckNif(value, 9)
        End Set
    End Property
    Public Property NifRepresentante As String
        Get
            Return Base.Cabecera.Titular.NIFRepresentante
        End Get
        Set(value As String)
            Base.Cabecera.Titular.NIFRepresentante = Tools.CheckNif(value, 9)
        End Set
    End Property
    Private _Facturas As New List(Of BajaBienInv)
    ''' <summary>
    ''' Obtiene un arreglo con las facturas adjuntas.
    ''' </summary>
    ''' <value></value>
    ''' <returns>Arreglo de facturas</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ArrayFacturas As BajaBienInv()
        Get
            ' ToArray returns a snapshot, so changing the array does not alter the list.
            Return _Facturas.ToArray
        End Get
    End Property
    ''' <summary>
    ''' Obtiene la lista de facturas adjuntas.
    ''' </summary>
    ''' <value></value>
    ''' <returns>Lista de facturas</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Facturas As List(Of BajaBienInv)
        Get
            ' The live list is returned, so additions or removals by callers are included in the
            ' next Compilar.
            Return _Facturas
        End Get
    End Property
    ''' <summary>
    ''' Maps entry number to entry for the Respuesta. Every Compilar clears and rebuilds it.
    ''' </summary>
    Private DctFra As New Dictionary(Of String, BajaBienInv)
    Private Sub Compilar()
        DctFra.Clear()
        ' An empty list yields a zero-length array, and nothing here rejects an empty batch.
        Dim Datos() As SumBienInv.LRBajaBienesInversionType = Array.CreateInstance(GetType(SumBienInv.LRBajaBienesInversionType), Facturas.Count)
        For index = 0 To Facturas.Count - 1
            Datos(index) = Facturas(index).Compile
            ' Indexer assignment lets duplicate numbers overwrite each other, so the last entry
            ' wins. A Nothing number throws ArgumentNullException.
            DctFra(Facturas(index).Numero) = Facturas(index)
        Next

        Base.RegistroLRBajaBienesInversion = Datos
    End Sub
    Public Function GetCountFacturas() As Integer
        Return Facturas.Count
    End Function
    Public Function GetFactura(Index As Integer) As BajaBienInv
        ' An index outside 0 to Count - 1 throws ArgumentOutOfRangeException from the list.
        Return Facturas(Index)
    End Function
    ''' <summary>
    ''' Crea una nueva instancia de la clase <see cref="BajaBienInv">BajaBienInv</see> 
    ''' y la adjunta a la colección de facturas de baja
    ''' </summary>
    ''' <param name="Ejercicio">Ejercicio de la baja</param>
    Public Function CreateFactura(Ejercicio As Integer, Periodo As Byte) As BajaBienInv
        ' The entry receives this parent and the year. The Add runs only if its constructor
        ' returns normally.
        Dim ibi As New BajaBienInv(Me, Ejercicio)
        Facturas.Add(ibi)
        Return ibi
    End Function

    ''' <summary>
    ''' Envía la transmisión y devuelve la correspondiente respuesta
    ''' </summary>
    ''' <returns>Objeto <see cref="Respuesta">Respuesta</see></returns>
    ''' <remarks></remarks>
    Public Function Send() As Respuesta
        ' Uses the current user's personal store and needs an interactive session for the
        ' selection dialog.
        Dim store As New Security.Cryptography.X509Certificates.X509Store(Security.Cryptography.X509Certificates.StoreName.My)
        store.Open(Security.Cryptography.X509Certificates.OpenFlags.ReadOnly)
        Dim scollection As Security.Cryptography.X509Certificates.X509Certificate2Collection = Security.Cryptography.X509Certificates.X509Certificate2UI.SelectFromCollection(store.Certificates, "Test Certificate Select", "Select a certificate from the following list to get information on that certificate", Security.Cryptography.X509Certificates.X509SelectionFlag.SingleSelection)
        store.Close()
        ' Closing the dialog without a choice returns Respuesta.Cancelled without compiling or
        ' contacting the service.
        If scollection.Count = 0 Then
            Return Respuesta.Cancelled
        Else
            Return Send(scollection(0))
        End If
    End Function

    ''' <summary>
    ''' Envía la transmisión utilizando el <paramref name="Certificate">certificado</paramref> proporcionado y devuelve la correspondiente respuesta
    ''' </summary>
    ''' <param name="Certificate">Certificado X509 a utilizar</param>
    ''' <returns>Objeto <see cref="Respuesta">Respuesta</see></returns>
    ''' <remarks></remarks>
    Public Function Send(Certificate As Security.Cryptography.X509Certificates.X509Certificate2) As Respuesta
        ' Rebuilds Base and DctFra from the current list before sending. Exceptions from Compilar
        ' escape to the caller.
        Compilar()
        Dim eURL As ServiceModel.EndpointAddress
        ' The Byte is compared with EndPointList members through implicit conversion. Whichever of
        ' 0 to 2 matches neither named member selects the third address.
        Select Case ServiceEndPoint
            Case Common.EndPointList.CertificadoDigital : eURL = New ServiceModel.EndpointAddress(Tools.Tools.ServiceAddress("https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/bi/SiiFactBIV1SOAP"))
            Case Common.EndPointList.CertificadoSello : eURL = New ServiceModel.EndpointAddress(Tools.Tools.ServiceAddress("https://www10.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/bi/SiiFactBIV1SOAP"))
            Case Else : eURL = New ServiceModel.EndpointAddress(Tools.Tools.ServiceAddress("https://prewww1.aeat.es/wlpl/SSII-FACT/ws/bi/SiiFactBIV1SOAP"))
        End Select
        Dim Bnd As New ServiceModel.BasicHttpBinding(ServiceModel.BasicHttpSecurityMode.Transport)
        Bnd.Security.Transport.ClientCredentialType = ServiceModel.HttpClientCredentialType.Certificate

        Bnd.Security.Message.ClientCredentialType = ServiceModel.BasicHttpMessageCredentialType.Certificate
        Bnd.Name = "siiBinding"
        ' 64 * 1024 * 1024 is 67,108,864 bytes, far above the binding's 65,536 default.
        Bnd.MaxReceivedMessageSize = 64 * 1024 * 1024
        Dim Clnt As New SumBienInv.siiSOAPClient(Bnd, eURL)
        Clnt.ClientCredentials.ClientCertificate.Certificate = Certificate
        Dim Ret As Respuesta
        ' Any exception from the call becomes a Respuesta carrying its message, so service
        ' failures do not throw to the caller.
        Try
            Ret = New Respuesta(Clnt.AnulacionLRBienesInversion(Base), DctFra)
        Catch ex As Exception
            Ret = New Respuesta(ex.Message)
        Finally
            ' Abort tears the channel down immediately, whether the call succeeded or failed, with
            ' no graceful Close.
            Clnt.Abort()
        End Try
        Return Ret
    End Function

    Public Function Send(CertPath As String, Password As String) As Respuesta
        Dim Cert As Security.Cryptography.X509Certificates.X509Certificate2
        Try
            ' A missing file or a wrong password comes back as a Respuesta with the exception
            ' message.
            Cert = New Security.Cryptography.X509Certificates.X509Certificate2(CertPath, Password)
        Catch ex As Exception
            Return New Respuesta(ex.Message)
        End Try
        Return Send(Cert)
    End Function
    ''' <summary>
    ''' Envía la transmisión y devuelve la correspondiente respuesta
    ''' </summary>
    ''' <param name="CertPath">Ruta del archivo del certificado</param>
    ''' <param name="Password">Contraseña del certificado</param>
    ''' <returns>Objeto <see cref="Respuesta">Respuesta</see></returns>
    ''' <remarks>Este método se mantiene sólo por motivos de compatibilidad con versiones anteriores. Se recomienda utilizar Enviar en su lugar.</remarks>
    <Obsolete("Se mantiene sólo por motivos de compatibilidad con versiones anteriores. Se recomienda utilizar Enviar en su lugar.")>
    Public Function Send2(CertPath As String, Password As String) As Respuesta
        Return Send(CertPath, Password)
    End Function
    Public Sub Export()
        ' The Using block disposes the dialog. Choosing Cancel writes nothing.
        Using Dialog As New SaveFileDialog
            Dialog.Title = "Guardar archivo XML"
            Dialog.Filter = "Archivos XML|*.xml|Todos los archivos|*.*"
            Dialog.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            Dialog.OverwritePrompt = True
            Dialog.ValidateNames = True
            If Dialog.ShowDialog() = DialogResult.OK Then Export(Dialog.FileName)
        End Using
    End Sub
    Public Sub Export(Path As String)
        Compilar()
        ' FileMode.Create replaces any existing file at Path. Compilar runs first so the file
        ' reflects the current list.
        Using fs As New IO.FileStream(Path, IO.FileMode.Create)
            Dim Namespaces As New Xml.Serialization.XmlSerializerNamespaces()
            Namespaces.Add("sii", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")
            Namespaces.Add("siiLR", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")

            Dim Serializador As New Xml.Serialization.XmlSerializer(GetType(SumBienInv.BajaLRBienesInversion))
            Serializador.Serialize(fs, Base, Namespaces)
        End Using
    End Sub

End Class
