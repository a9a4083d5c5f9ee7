' Manages cancellation (Baja) submissions for issued invoices. Each BajaFactEmi wraps one
' LRBajaExpedidasType holding the settlement period, emitter NIF, invoice number and issue date,
' and SiiBajaEmitidas owns the batch header and the list of those records. Compilar copies every
' record into Base and indexes it by number in DctFra. Send and Export both call Compilar first,
' so edits made before either call are included. Send gets a certificate from a dialog, an object
' or a file, posts Base through AnulacionLRFacturasEmitidas and wraps the reply with DctFra in a
' Respuesta. NifTitular should be set before CreateFactura, because each new record copies the
' holder NIF when it is built.
Imports FENLEREN.SII.Tools
Imports System.Windows.Forms

Namespace Emitidas

    ''' <summary>
    ''' Represents one cancellation record. Its properties read and write the underlying
    ''' LRBajaExpedidasType directly, and the parent's Compilar collects that same object.
    ''' </summary>
    Public Class BajaFactEmi
        Private Factura As SumFactEmi.LRBajaExpedidasType
        Private Sii As SiiBajaEmitidas
        ''' <summary>
        ''' Crea una nueva instancia de la clase <see cref="BajaFactEmi">BajaFactEmi</see>
        ''' </summary>
        ''' <param name="Parent">Elemento <see cref="SiiBajaEmitidas">padre</see> de la clase BajaFactEmi al cual se debe adjuntar </param>
        ''' <param name="Ejercicio">Ejercicio al cual pertenece la transmisión</param>
        ''' <param name="Periodo">Periodo al cual pertenece a ransmisión</param>
        ''' <remarks></remarks>
        Public Sub New(Parent As SiiBajaEmitidas, Ejercicio As Integer, Periodo As Byte)
            ' The parent is stored first because the NIF is copied from Sii.NifTitular further
            ' down. Both range checks throw before any record object exists.
            Sii = Parent
            ' Accepts years 2017 through 2100 inclusive, the same bounds that the Ejercicio setter
            ' enforces.
            If Ejercicio < 2017 OrElse Ejercicio > 2100 Then Throw New ArgumentException("El Ejercicio no es válido. Se espera una cifra entre 2017 y 2099")
            If Periodo < 1 OrElse Periodo > 12 Then
                Throw New ArgumentException("El período no es válido. Se espera una cifra entre 1 y 12.")
            Else
                Factura = New SumFactEmi.LRBajaExpedidasType
                Factura.PeriodoLiquidacion = New SumFactEmi.RegistroSiiPeriodoLiquidacion
                ' The year is stored as text, and the Ejercicio getter converts it back to Integer
                ' implicitly.
                Factura.PeriodoLiquidacion.Ejercicio = Ejercicio.ToString
                ' The period is stored zero-based: month 1 becomes 0 and month 12 becomes 11. The
                ' Periodo getter adds the 1 back.
                Factura.PeriodoLiquidacion.Periodo = Periodo - 1

                Factura.IDFactura = New SumFactEmi.IDFacturaExpedidaBCType
                Factura.IDFactura.IDEmisorFactura = New SumFactEmi.IDFacturaExpedidaBCTypeIDEmisorFactura
                ' Copies the holder NIF as it is at creation time. Later changes reach this record
                ' only through the parent's NifTitular setter, which walks the list.
                Factura.IDFactura.IDEmisorFactura.NIF = Sii.NifTitular
                ' Runs last because the Fecha setter needs IDFactura, which is created just above.
                Fecha = Today
            End If
        End Sub
        Friend Function Compile() As SumFactEmi.LRBajaExpedidasType
            ' Returns the live object, so the array built in Compilar shares it with this
            ' instance.
            Return Factura
        End Function
        Public Property Periodo As Byte
            Get
                Return Factura.PeriodoLiquidacion.Periodo + 1
            End Get
            Set(value As Byte)
                ' An out-of-range value throws and leaves the stored period unchanged.
                If value < 1 OrElse value > 12 Then
                    Throw New ArgumentException("El período no es válido. Se espera una cifra entre 1 y 12.")
                Else
                    Factura.PeriodoLiquidacion.Periodo = value - 1
                End If
            End Set
        End Property
        Public Property Ejercicio As Integer
            Get
                Return Factura.PeriodoLiquidacion.Ejercicio
            End Get
            Set(value As Integer)
                If value < 2017 OrElse value > 2100 Then
                    Throw New ArgumentException("El Ejercicio no es válido. Se espera una cifra entre 2017 y 2099")
                Else
                    Factura.PeriodoLiquidacion.Ejercicio = value
                End If
            End Set
        End Property
        Public Property NIF As String
            Get
                Return Factura.IDFactura.IDEmisorFactura.NIF
            End Get
            Set(value As String)
                ' When the parent pushes its holder NIF here, this setter checks the value again
                ' with a limit of 9, separate from the 20 used for the holder.
                Factura.IDFactura.IDEmisorFactura.NIF = Tools.CheckNif(value, 9)
            End Set
        End Property
        Public Property Numero As String
            Get
                Return Factura.IDFactura.NumSerieFacturaEmisor
            End Get
            Set(value As String)
                ' Values over 60 characters keep their first 60. The resulting text also becomes
                ' this record's key in the parent's DctFra.
                If value.Length > 60 Then value = value.Substring(0, 60)
                Factura.IDFactura.NumSerieFacturaEmisor = value
            End Set
        End Property
        Public Property Fecha As Date
            Get
                ' Reads day, month and year back from the fixed positions of the dd-MM-yyyy text
                ' written by the setter.
                Dim Año As Integer = Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(6, 4)
                Dim Mes As Integer = Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(3, 2)
                Dim Dia As Integer = Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(0, 2)
                Return New Date(Año, Mes, Dia)
            End Get
            Set(value As Date)
                Factura.IDFactura.FechaExpedicionFacturaEmisor = $"{value:dd-MM-yyyy}"
            End Set
        End Property
        ''' <summary>
        ''' Status holder with no validation on assignment.
        ''' </summary>
        Public Property Estado As SumFactEmi.EstadoRegistroType
        Public Property ErrNumber As String
            Get
                Return _ErrNumber
            End Get
            Friend Set(value As String)
                ' Nothing becomes an empty string. Before the first set, the getter returns
                ' Nothing.
                If value Is Nothing Then value = String.Empty
                _ErrNumber = value
            End Set
        End Property
        Private _ErrNumber As String
        Public Property ErrMessage As String
            Get
                Return _ErrMessage
            End Get
            Friend Set(value As String)
                If value Is Nothing Then value = String.Empty
                _ErrMessage = value
            End Set
        End Property
        Private _ErrMessage As String
    End Class

    ''' <summary>
    ''' Holds a batch of cancellation records plus the shared header. One instance can be sent or
    ''' exported repeatedly, and each time the payload is rebuilt from Facturas.
    ''' </summary>
    Public Class SiiBajaEmitidas
        Private Base As SumFactEmi.BajaLRFacturasEmitidas
        ''' <summary>
        ''' Maps invoice number to record for the Respuesta built in Send. Every Compilar clears and
        ''' rebuilds it.
        ''' </summary>
        Private DctFra As New Dictionary(Of String, BajaFactEmi)
        ''' <summary>
        ''' Any value other than CertificadoDigital or CertificadoSello selects the third address in
        ''' Send.
        ''' </summary>
        Public Property ServiceEndPoint As Common.EndPointList
        Public Sub New()
            ' ServicePointManager applies this TLS 1.2 setting to the whole process, not only to
            ' this object's connections.
            Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
            Base = New SumFactEmi.BajaLRFacturasEmitidas
            Base.Cabecera = New SumFactEmi.CabeceraSiiBaja
            Base.Cabecera.IDVersionSii = SumFactEmi.VersionSiiType.Item11
            ' Titular is created here so that the NombreTitular, NifTitular and NifRepresentante
            ' setters have an object to write into.
            Base.Cabecera.Titular = New SumFactEmi.PersonaFisicaJuridicaESType
        End Sub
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
                ' The holder NIF is checked with a limit of 20. The original input is then passed
                ' to each existing record, whose own setter checks it again.
                Base.Cabecera.Titular.NIF = Tools.CheckNif(value, 20)
                For Each item As BajaFactEmi In Facturas
                    item.NIF = value
                Next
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
        Private _Facturas As New List(Of BajaFactEmi)
        Public ReadOnly Property Facturas As List(Of BajaFactEmi)
            Get
                Return _Facturas
            End Get
        End Property
        Private Sub Compilar()
            DctFra.Clear()
            ' An empty list yields a zero-length array, and nothing in Compilar rejects a batch
            ' with no records.
            Dim Datos() As SumFactEmi.LRBajaExpedidasType = Array.CreateInstance(GetType(SumFactEmi.LRBajaExpedidasType), Facturas.Count)
            For index = 0 To Facturas.Count - 1
                Datos(index) = Facturas(index).Compile
                ' Indexer assignment means duplicate numbers do not throw, and the last record
                ' with a given number wins in the map. A record whose Numero was never set gives a
                ' Nothing key, which Dictionary rejects with ArgumentNullException.
                DctFra(Facturas(index).Numero) = Facturas(index)
            Next
            Base.RegistroLRBajaExpedidas = Datos
        End Sub
        Public Function GetCountFacturas() As Integer
            Return Facturas.Count
        End Function
        Public Function GetFactura(Index As Integer) As BajaFactEmi
            ' An index outside 0 to Count - 1 throws ArgumentOutOfRangeException from the list.
            Return Facturas(Index)
        End Function
        ''' <summary>
        ''' Crea una nueva instancia de la clase <see cref="BajaFactEmi">BajaFactEmi</see> 
        ''' y la adjunta a la colección de facturas de baja
        ''' </summary>
        ''' <param name="Ejercicio">Ejercicio al cual pertenece la transmisión</param>
        ''' <param name="Periodo">Periodo al cual pertenece la transmisión</param>
        Public Function CreateFactura(Ejercicio As Integer, Periodo As Byte) As BajaFactEmi
            ' The constructor validates before the Add, so an invalid year or period throws and
            ' leaves the list unchanged.
            Dim FM As New BajaFactEmi(Me, Ejercicio, Periodo)
            Facturas.Add(FM)
            Return FM
        End Function

        ''' <summary>
        ''' Envía la transmisión y devuelve la correspondiente respuesta
        ''' </summary>
        ''' <returns>Objeto <see cref="Respuesta">Respuesta</see></returns>
        ''' <remarks></remarks>
        Public Function Send() As Respuesta
            ' Uses the current user's personal store. The selection dialog needs an interactive
            ' desktop session.
            Dim store As New Security.Cryptography.X509Certificates.X509Store(Security.Cryptography.X509Certificates.StoreName.My)
            store.Open(Security.Cryptography.X509Certificates.OpenFlags.ReadOnly)
            Dim scollection As Security.Cryptography.X509Certificates.X509Certificate2Collection = Security.Cryptography.X509Certificates.X509Certificate2UI.SelectFromCollection(store.Certificates, "Test Certificate Select", "Select a certificate from the following list to get information on that certificate", Security.Cryptography.X509Certificates.X509SelectionFlag.SingleSelection)
            ' The store is closed as soon as the choice is made, and the selected certificate
            ' object stays usable.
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
            ' Compiling here keeps Base and DctFra in step with the current list. Exceptions from
            ' Compilar escape to the caller, unlike the service errors caught below.
            Compilar()
            Dim eURL As ServiceModel.EndpointAddress
            Select Case ServiceEndPoint
                Case Common.EndPointList.CertificadoDigital : eURL = New ServiceModel.EndpointAddress(Tools.Tools.ServiceAddress("https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fe/SiiFactFEV1SOAP"))
                Case Common.EndPointList.CertificadoSello : eURL = New ServiceModel.EndpointAddress(Tools.Tools.ServiceAddress("https://www10.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fe/SiiFactFEV1SOAP"))
                Case Else : eURL = New ServiceModel.EndpointAddress(Tools.Tools.ServiceAddress("https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fe/SiiFactFEV1SOAP"))
            End Select
            ' Transport mode means HTTPS, with the client certificate presented during the TLS
            ' handshake.
            Dim Bnd As New ServiceModel.BasicHttpBinding(ServiceModel.BasicHttpSecurityMode.Transport)
            Bnd.Security.Transport.ClientCredentialType = ServiceModel.HttpClientCredentialType.Certificate

            Bnd.Security.Message.ClientCredentialType = ServiceModel.BasicHttpMessageCredentialType.Certificate
            Bnd.Name = "siiBinding"
            ' 64 * 1024 * 1024 is 67,108,864 bytes, well above the binding's 65,536 default, so
            ' large replies are accepted.
            Bnd.MaxReceivedMessageSize = 64 * 1024 * 1024
            Dim Clnt As New SumFactEmi.siiSOAPClient(Bnd, eURL)
            Clnt.ClientCredentials.ClientCertificate.Certificate = Certificate

            Dim Ret As Respuesta
            ' Any exception from the call, whether a SOAP fault or a transport error, becomes a
            ' Respuesta carrying its message. Callers therefore inspect the result instead of
            ' catching.
            Try
                Ret = New Respuesta(Clnt.AnulacionLRFacturasEmitidas(Base), DctFra)
            Catch ex As Exception
                Ret = New Respuesta(ex.Message)
            Finally
                ' A faulted channel cannot be closed cleanly, so it is aborted. If Close still
                ' throws, Abort is called to release the connection.
                If Clnt.State = ServiceModel.CommunicationState.Faulted Then
                    Clnt.Abort()
                Else
                    Try
                        Clnt.Close()
                    Catch
                        Clnt.Abort()
                    End Try
                End If
            End Try
            Return Ret
        End Function

        Public Function Send(CertPath As String, Password As String) As Respuesta
            Dim Cert As Security.Cryptography.X509Certificates.X509Certificate2
            Try
                ' A missing file or a wrong password comes back as a Respuesta holding the
                ' exception message instead of an exception.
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
            ' holds the current list.
            Using fs As New IO.FileStream(Path, IO.FileMode.Create)
                Dim Namespaces As New Xml.Serialization.XmlSerializerNamespaces()
                Namespaces.Add("sii", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")
                Namespaces.Add("siiLR", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")

                Dim Serializador As New Xml.Serialization.XmlSerializer(GetType(SumFactEmi.BajaLRFacturasEmitidas))
                ' The whole batch, header included, is written with the sii and siiLR prefixes
                ' declared just above.
                Serializador.Serialize(fs, Base, Namespaces)
            End Using
        End Sub

    End Class

End Namespace
