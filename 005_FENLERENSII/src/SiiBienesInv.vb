' Builds a batch of investment-goods records for the SII SOAP service, then either submits it or
' writes it to an XML file. Header data (titular, communication type) lives in the Base request
' object. Records are created through CreateFactura and kept in a list. Just before sending or
' exporting, Compilar copies every record's compiled form into Base and indexes the records by
' number, so edits made up to that moment are included. The Send overloads differ only in how the
' client certificate is obtained. All of them end in the certificate overload, which picks the
' endpoint from ServiceEndPoint and turns any failure into a Respuesta.
Option Explicit On
Option Strict On
Imports System.ServiceModel

Imports System.Security.Cryptography.X509Certificates

Imports System.IO
Imports System.Xml.Serialization
Imports FENLEREN.SII.Tools

Public Class SiiBienesInv
    Public Const SrvLocationCert As String = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/bi/SiiFactBIV1SOAP"
    Public Const SrvLocationSelo As String = "https://www10.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/bi/SiiFactBIV1SOAP"
    Public Const SrvLocationDemo As String = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/bi/SiiFactBIV1SOAP"

    ''' <summary>
    ''' Request object that is sent or serialized; the constructor and header properties fill its
    ''' header, and each Compilar call replaces its record array.
    ''' </summary>
    Dim Base As Sii.SumBienInv.SuministroLRBienesInversion
    Dim _Facturas As New List(Of FENLEREN.SII.BienInv)
    ''' <summary>
    ''' Maps each invoice number to its record; Compilar rebuilds it and Send hands it to Respuesta
    ''' with the reply. If two records share a number, the later one in the list wins.
    ''' </summary>
    Dim DctFra As New Dictionary(Of String, BienInv)

    ''' <summary>
    ''' Holds the value checked by ServiceEndPoint; Send maps it to one of the three addresses.
    ''' </summary>
    Dim _ServiceEndPoint As Byte = 0

    Public Sub New()
        ' SecurityProtocol is a static setting, so this assignment applies to every connection the
        ' process makes, not only to this batch.
        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
        Base = New Sii.SumBienInv.SuministroLRBienesInversion
        Base.Cabecera = New Sii.SumBienInv.CabeceraSii
        ' The header starts with version Item11 and communication type A0; the TipoComunicacion
        ' property can change the latter later.
        Base.Cabecera.IDVersionSii = Sii.SumBienInv.VersionSiiType.Item11
        Base.Cabecera.TipoComunicacion = Sii.SumBienInv.ClaveTipoComunicacionType.A0
        Base.Cabecera.Titular = New Sii.SumBienInv.PersonaFisicaJuridicaESType
    End Sub

    ''' <summary>
    ''' 0 - Con certificado
    ''' 1 - Con selo
    ''' 2 - Por defecto, demo
    ''' </summary>
    Public Property ServiceEndPoint As Byte
        Get
            Return _ServiceEndPoint
        End Get
        Set(value As Byte)
            ' A Byte cannot be negative, so only the upper bound is checked: 2 is accepted, 3
            ' throws.
            If value > 2 Then
                Throw New ArgumentException("La propiedad ServiceEndPoint requiere un valor entre 0 y 2.")
            Else
                _ServiceEndPoint = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Por defecto, Alta. 
    ''' 0-Alta; 1-Modificacion; 2-Anulacion
    ''' </summary>
    Public Property TipoComunicacion As Byte
        Get
            ' Returns the enum's underlying number, so a value written through the setter reads
            ' back unchanged.
            Return CByte(Base.Cabecera.TipoComunicacion)
        End Get
        Set(value As Byte)
            If value > 2 Then
                Throw New ArgumentException("El valor para TipoComunicación debe estar entre 0 y 2. Por favor, revise la documentación.")
            Else
                Base.Cabecera.TipoComunicacion = CType(value, Sii.SumBienInv.ClaveTipoComunicacionType)
            End If
        End Set
    End Property

    Public Property NombreTitular As String
        Get
            Return Base.Cabecera.Titular.NombreRazon
        End Get
        Set(value As String)
            ' Longer names are cut rather than rejected: a 130-character name keeps its first 120
            ' characters.
            If value.Length > 120 Then
                value = value.Substring(0, 120)
            End If
            Base.Cabecera.Titular.NombreRazon = value
        End Set
    End Property
    Public Property NifTitular As String
        Get
            Return Base.Cabecera.Titular.NIF
        End Get
        Set(value As String)
            Base.Cabecera.Titular.NIF = CheckNif(value, 9)
        End Set
    End Property
    Public Property NifRepresentante As String
        Get
            Return Base.Cabecera.Titular.NIFRepresentante
        End Get
        Set(value As String)
            Base.Cabecera.Titular.NIFRepresentante = CheckNif(value, 9)
        End Set
    End Property


    Public ReadOnly Property ArrayFacturas As BienInv()
        Get
            ' ToArray returns a new array, so changing it leaves the list alone. Facturas below
            ' returns the live list itself, which callers may modify and which Compilar reads.
            Return _Facturas.ToArray
        End Get
    End Property
    Public ReadOnly Property Facturas As List(Of FENLEREN.SII.BienInv)
        Get
            Return _Facturas
        End Get
    End Property

    Private Sub Compilar()
        Dim i As Integer

        DctFra.Clear()
        ' With an empty list the upper bound is -1, giving a zero-length array, so an empty batch
        ' still compiles.
        Dim ar(_Facturas.Count - 1) As Sii.SumBienInv.LRBienesInversionType

        For i = 0 To _Facturas.Count - 1
            ' Compile runs on every record each time, so a record edited after an earlier send or
            ' export is recompiled.
            ar(i) = _Facturas(i).Compile
            'Agregar los numeros de factura al diccionario.
            DctFra.Item(_Facturas(i).Numero) = _Facturas(i)
        Next
        Base.RegistroLRBienesInversion = ar
    End Sub

    Public Function GetCountFacturas() As Integer
        Return _Facturas.Count
    End Function
    Public Function GetFactura(Index As Integer) As BienInv
        Return _Facturas.Item(Index)
    End Function
    Public Function CreateFactura(Ejercicio As Integer) As BienInv
        ' The new record receives a reference to this batch and is added to the list at once.
        Dim fv As New BienInv(Me, Ejercicio)
        _Facturas.Add(fv)
        Return fv
    End Function

    Public Function Send() As Respuesta
        ' StoreName.My without a location opens the current user's personal store.
        Dim xStore = New X509Store(StoreName.My)
        xStore.Open(OpenFlags.ReadOnly)

        Dim xColl = X509Certificate2UI.SelectFromCollection(xStore.Certificates, "Test Certificate Select", "Select a certificate from the following list to get information on that certificate", X509SelectionFlag.SingleSelection)
        xStore.Close()
        ' An empty selection means the dialog was closed without choosing a certificate, so the
        ' service is never called.
        If xColl.Count = 0 Then
            Return Respuesta.Cancelled
        Else
            Return Send(xColl.Item(0))
        End If
    End Function



    Public Function Send(Certificate As X509Certificate2) As Respuesta
        ' Compiles first so Base holds the current records before any connection is made.
        Compilar()

        Dim epa As EndpointAddress
        Select Case Me.ServiceEndPoint
            Case Common.EndPointList.CertificadoDigital
                epa = New EndpointAddress(Tools.Tools.ServiceAddress(SrvLocationCert))
            Case Common.EndPointList.CertificadoSello
                epa = New EndpointAddress(Tools.Tools.ServiceAddress(SrvLocationSelo))
            ' Any value that matches neither case above falls through to the demo address.
            Case Else
                epa = New EndpointAddress(Tools.Tools.ServiceAddress(SrvLocationDemo))
        End Select

        Dim httpb As New BasicHttpBinding(BasicHttpSecurityMode.Transport)
        httpb.Security.Transport.ClientCredentialType = HttpClientCredentialType.Certificate
        httpb.Security.Message.ClientCredentialType = BasicHttpMessageCredentialType.Certificate
        httpb.Name = "siiBinding"
        ' 64 * 1024 * 1024 = 67,108,864 bytes is the largest reply the client accepts.
        httpb.MaxReceivedMessageSize = 64 * 1024 * 1024



        Dim scli As New Sii.SumBienInv.siiSOAPClient(httpb, epa)
        scli.ClientCredentials.ClientCertificate.Certificate = Certificate

        Try
            ' Any exception from the call, whether transport or service fault, becomes a Respuesta
            ' carrying only its message.
            Return New Respuesta(scli.SuministroLRBienesInversion(Base), DctFra)

        Catch ex As Exception
            Return New Respuesta(ex.Message)
        Finally
            ' Runs on both success and failure, tearing down the channel without a graceful close.
            scli.Abort()
        End Try
    End Function

    Public Function Send(CertPath As String, Password As String) As Respuesta
        Dim Certificate As X509Certificate2

        Try
            ' Load errors such as a wrong password or a missing file are returned as a Respuesta,
            ' the same way service errors are, instead of being thrown.
            Certificate = New X509Certificate2(CertPath, Password)
        Catch ex As Exception
            Return New Respuesta(ex.Message)
        End Try

        Return Send(Certificate)
    End Function

    ''' <summary>
    ''' Gives the same result as Send(CertPath, Password) under a name that differs from the
    ''' overloads.
    ''' </summary>
    Public Function Send2(CertPath As String, Password As String) As Respuesta
        Return Send(CertPath, Password)
    End Function

    Public Sub Export()
        Using dg As New Windows.Forms.SaveFileDialog
            dg.Title = "Guardar archivo XML"
            dg.Filter = "Archivos XML|*.xml|Todos los archivos|*.*"
            dg.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            dg.OverwritePrompt = True
            dg.ValidateNames = True

            ' If the dialog is cancelled, nothing is written.
            If dg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Export(dg.FileName)
            End If
        End Using
    End Sub
    Public Sub Export(Path As String)
        ' Compiles here too, so the file matches what Send would submit at this moment.
        Compilar()

        ' FileMode.Create replaces any existing file at Path.
        Using fs As New FileStream(Path, FileMode.Create)
            Dim vXml As New XmlSerializerNamespaces
            ' Binds the sii and siiLR prefixes to the two schema namespaces used in the output.
            vXml.Add("sii", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")
            vXml.Add("siiLR", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")
            Dim xXml As New XmlSerializer(GetType(Sii.SumBienInv.SuministroLRBienesInversion))
            xXml.Serialize(fs, Base, vXml)
        End Using
    End Sub
End Class
