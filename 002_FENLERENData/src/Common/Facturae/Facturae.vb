' Builds a Facturae 3.2 electronic invoice XML file from one stored sales invoice, and signs it
' when the current company has a certificate. ExportFactura checks the company and invoice data,
' then reads the customer, country, delegation and administrative centres. It writes the header,
' parties, tax bases, totals, lines and payment instalments into an XmlDocument, returning False
' (with an optional message box) on the first missing value or failed read. With a certificate,
' the document is saved to a temporary file, which SignXmlFile loads through LoadXML and signs
' with the key from LoadCertificate; without one, the XML is saved as it is.
Imports Pribeza
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Maestros.Clientes
Imports GlobalCompoments
Imports System.Xml
Imports System.Globalization
Imports System.Windows.Forms

Namespace Common.Facturae
Public Module Facturae

#Region "JAVA FACTURAE"

    ''' <summary>
    ''' Carga un archivo xml y lo devuelve como objeto Document
    ''' </summary>
    ''' <param name="path">path del archivo que se desea cargar</param>
    ''' <returns>Objeto de tipo Document</returns>
    ''' <remarks></remarks>
    Private Function LoadXML(ByVal path As String) As org.w3c.dom.Document
        ' Parses a file into a Java DOM document for the signing library. Namespace awareness is
        ' set on the factory before the builder is created, because the builder takes its settings
        ' from the factory when it is made; without it the prefixed root element would not be
        ' bound to its namespace.
        Dim dbf As javax.xml.parsers.DocumentBuilderFactory
        dbf = javax.xml.parsers.DocumentBuilderFactory.newInstance()
        dbf.setNamespaceAware(True)
        Dim db As javax.xml.parsers.DocumentBuilder
        db = dbf.newDocumentBuilder()
        Dim doc As org.w3c.dom.Document
        ' The file is read through a buffered stream opened on the given path; a missing file or
        ' malformed XML raises an exception from parse, which goes on to the caller.
        doc = db.parse(New java.io.BufferedInputStream(New java.io.FileInputStream(path)))
        ' Within this module only SignXmlFile calls this, passing the result to
        ' DataToSign.setDocument.
        Return doc
    End Function

    ''' <summary>
    ''' Carga el certificado que utilizará la librería de firma digital y su clave privada.
    ''' </summary>
    ''' <param name="Content">Contenido del certificado digital pkcs12.</param>
    ''' <param name="password">Contraseña necesaria para poder extraer la clave privada.</param>
    ''' <param name="privateKey">Parámetro devuelto. Clave privada extraida del pkcs12.</param>
    ''' <returns>Certificado digital XADES a utilizar para las firmas.</returns>
    ''' <remarks>El archivo facturaE_additional.jar y IKVM.OpenJDK.XML.API.dll e IKVM.OpenJDK.Core.dll se proporcionan como archivos adicionales al 
    ''' proyecto para poder firmar digitalmente archivos xml.</remarks>
    Private Function LoadCertificate(ByVal Content As Byte(), ByVal password As String, ByRef privateKey As java.security.PrivateKey,
                                     ByRef provider As java.security.Provider) As java.security.cert.X509Certificate
        'keystore del certificado
        Dim ks As java.security.KeyStore

        'implementacion de IPKStoreManager para la keystore en formato pkcs12
        Dim pksm As es.solrorix.javasign.pkstore.IPKStoreManager

        'cargamos el keystore, del certificado pkcs12
        ks = java.security.KeyStore.getInstance("PKCS12")
        ' The PKCS#12 bytes are opened with the same password that later unlocks the private key.
        ' A wrong password makes load throw, and the Try around SignXmlFile in ExportFactura turns
        ' that into a message and a False result.
        ks.load(New java.io.ByteArrayInputStream(Content), password.ToCharArray())
        ' The store manager wraps the loaded keystore together with a password holder built from
        ' the same password, so later key lookups through pksm can use it.
        pksm = New es.solrorix.javasign.pkstore.keystore.KSStore(ks, New belsanix.blogspot.com.PassStoreKS(password))

        'recuperamos el certificado de firma
        Dim aliases As java.util.List
        aliases = pksm.getSignCertificates()
        'certificado que utilizará la libreria de firma digital
        Dim cert As java.security.cert.X509Certificate
        cert = Nothing
        'por simplicidad, cogemos el primero
        If aliases.size() > 0 Then
            ' When there are several signing certificates, the first in list order is used. Its
            ' private key and provider are looked up with that same certificate object, so the
            ' three values handed back always belong together.
            cert = CType(aliases.get(0), java.security.cert.X509Certificate)
            privateKey = pksm.getPrivateKey(cert)
            'Set the security provider
            provider = pksm.getProvider(cert)
        End If
        Return cert
    End Function


#End Region

    ''' <summary>
    ''' Crea un nodo AdministrativeCenter a partir de la información de un centro administrativo
    ''' </summary>
    ''' <param name="doc">Xmldocument que está generando el archivo</param>
    ''' <param name="CentrosAdmin">Raíz de la que colgará el nodo</param>
    ''' <param name="TAdmin">Instancia situada sobre un centro administrativo ya inicializada</param>
    ''' <param name="ID">Código de cliente</param>
    ''' <param name="Number">Código de centro Admin. en el tipo de objeto</param>
    ''' <remarks></remarks>
    Private Sub AppendAdministrativeCenter(ByVal doc As XmlDocument, ByVal CentrosAdmin As XmlNode, ByVal TAdmin As CentrosAdministrativos,
                                           ByVal ID As String, ByVal Number As String)
        ' Read positions the shared TAdmin on the centre whose code is ID. The node is appended
        ' only when the read succeeds and finds a record, so a code with no record leaves that
        ' role out of AdministrativeCentres instead of failing the export.
        If TAdmin.Read(ID) AndAlso TAdmin.Found Then
            ' ExportFactura reuses the same TAdmin instance for all four role calls, so every
            ' value below must be taken right after this Read, before the next call repositions
            ' it.
            Dim Node As XmlNode = CentrosAdmin.AppendChild(doc.CreateElement("AdministrativeCentre"))
            Node.AppendChild(doc.CreateElement("CentreCode")).InnerText = TAdmin.ID
            ' Number is the role code the caller passes for each lookup ("01" to "04"), written
            ' beside the centre's own code.
            Node.AppendChild(doc.CreateElement("RoleTypeCode")).InnerText = Number
            Node.AppendChild(doc.CreateElement("Name")).InnerText = TAdmin.Responsable
            Node.AppendChild(doc.CreateElement("FirstSurname")).InnerText = TAdmin.Apellido1
            Node.AppendChild(doc.CreateElement("SecondSurname")).InnerText = TAdmin.Apellido2
            Dim Address As XmlNode = Node.AppendChild(doc.CreateElement("AddressInSpain"))
            Address.AppendChild(doc.CreateElement("Address")).InnerText = TAdmin.Domicilio
            Address.AppendChild(doc.CreateElement("PostCode")).InnerText = TAdmin.CP
            Address.AppendChild(doc.CreateElement("Town")).InnerText = TAdmin.Poblacion
            Address.AppendChild(doc.CreateElement("Province")).InnerText = TAdmin.Provincia
            ' The centre address is always written as AddressInSpain with country ESP, whatever
            ' the centre record's province holds.
            Address.AppendChild(doc.CreateElement("CountryCode")).InnerText = "ESP"
        End If
    End Sub

    ''' <summary>
    ''' Formatea un número decimal con el formato XML adecuado (punto como separador decimal)
    ''' </summary>
    ''' <param name="Number">Número que queremos formatear</param>
    ''' <param name="Decimals">Número de decimales que queremos</param>
    ''' <returns>Un string con el número formateado</returns>
    ''' <remarks></remarks>
    Private Function XmlFormatNumber(ByVal Number As Decimal, ByVal Decimals As Byte) As String
        ' FormatNumber is called with a leading zero forced, no parentheses for negatives and no
        ' digit grouping, and then the current culture's decimal separator is replaced by a dot.
        ' Under a comma culture, 1234.5 with 2 decimals becomes "1234,50" and then "1234.50", 0.5
        ' becomes "0.50", and -3 becomes "-3.00". With grouping off, no thousands separator can be
        ' mistaken for the decimal one. Decimals is a Byte, so 0 to 255 places.
        Return FormatNumber(Number, Decimals, TriState.True, TriState.False, TriState.False).Replace(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator, ".")
    End Function

    ''' <summary>
    ''' Recorta una cadena de caracteres de texto, para que no supere un determinado numero de caracteres
    ''' </summary>
    ''' <param name="Text">Texto original</param>
    ''' <param name="MaxLenght">Longitud que no puede superar</param>
    ''' <returns>Cadena de caracteres, de máximo la logitud especificada</returns>
    Private Function XmlFormatString(ByVal Text As String, ByVal MaxLenght As Byte) As String

        ' Text must not be Nothing, since its Length is read first. Text up to MaxLenght
        ' characters passes through unchanged, and longer text keeps its first MaxLenght
        ' characters, so "ABCDEFGHIJ" with 4 gives "ABCD". MaxLenght is a Byte, which caps the
        ' limit at 255; ExportFactura uses 40 for names.
        If Text.Length <= MaxLenght Then
            Return Text
        Else
            Return Text.Substring(0, MaxLenght)
        End If

    End Function

    ''' <summary>
    ''' Firma un archivo XML con un certificado electrónico.
    ''' </summary>
    ''' <param name="InputFile">Ruta del archivo a firmar.</param>
    ''' <param name="OutputFile">Ruta del archivo con la firma digital.</param>
    ''' <param name="CertFile">Byte Array del certificado digital en formato pkcs12.</param>
    ''' <param name="Password">Password a utilizar sobre el TrustStore, que contiene el certificado digital y su clave privada.</param>
    Private Sub SignXmlFile(ByVal InputFile As String, ByVal OutputFile As String, ByVal CertFile() As Byte, ByVal Password As String)
        'Clave privada del certificado.
        Dim PrivateKey As java.security.PrivateKey
        ' These start as Nothing because LoadCertificate assigns them only when it finds a
        ' certificate.
        PrivateKey = Nothing

        'Security provider
        Dim Provider As java.security.Provider
        Provider = Nothing

        'antes de firmar, cargamos el certificado y su clave privada
        Dim SignCertificate As java.security.cert.X509Certificate
        ' LoadCertificate returns Nothing when the keystore holds no signing
        ' certificate. In that case this method returns without writing OutputFile and without
        ' raising an error.
        SignCertificate = LoadCertificate(CertFile, Password, PrivateKey, Provider)

        'comprobamos que no se ha producido ningún error en la lectura del certificado válido
        If SignCertificate IsNot Nothing Then
            'Cargamos el gestor de confianza
            es.solrorix.javasign.trust.TrustFactory.instance = es.solrorix.javasign.trust.TrustFactory.newInstance
            ' The trust factory and the sign and validation policies are static fields of the
            ' signing library, set again on every call. They are shared by the whole process, so
            ' any other signing code in the same process sees these same settings.
            es.solrorix.javasign.trust.TrustFactory.truster = es.solrorix.javasign.trust.PropsTruster.getInstance

            'ponemos en la libreria las politicas de firma y validación
            es.solrorix.javasign.xml.xades.policy.PoliciesManager.POLICY_SIGN = New es.solrorix.javasign.xml.xades.policy.facturae.Facturae31Manager()
            es.solrorix.javasign.xml.xades.policy.PoliciesManager.POLICY_VALIDATION = New es.solrorix.javasign.xml.xades.policy.facturae.Facturae31Manager()
            'previamente cargaríamos con el gestor de confianza los certificados raiz necesarios por si esta firma tiene embebida la cadena de confianza,
            'si no la tuviera embebida no haría falta, la librería de validación y firma se bajaría los certificados necesarios el cualquier caso.
            Dim sif As es.solrorix.firmaJava.libreria.xades.DataToSign
            ' The request asks for an enveloped XAdES-BES signature in the XAdES 1.3.2 schema,
            ' under the policy keyed "facturae31". This matches the Facturae31Manager policies
            ' installed just above.
            sif = New es.solrorix.firmaJava.libreria.xades.DataToSign()
            sif.setXadesFormat(es.solrorix.firmaJava.libreria.xades.EnumFormatoFirma.XAdES_BES)
            sif.setEsquema(es.solrorix.firmaJava.libreria.xades.XAdESSchemas.XAdES_132)
            sif.setPolicyKey("facturae31")
            Dim factory As com.sun.org.apache.xerces.internal.jaxp.SAXParserFactoryImpl
            factory = New com.sun.org.apache.xerces.internal.jaxp.SAXParserFactoryImpl()

            'Aquí le podriamos pasar el factory para activar la validación y poder verificar los offset y el esquema del documento.
            sif.setAddPolicy(True)

            'Codificación del documento
            sif.setXMLEncoding("UTF-8")

            'Las posibilidades son Enveloped, Enveloping y Detached.
            sif.setEnveloped(True)

            ' The single object to sign covers the whole XML document (AllXMLToSign), with MIME
            ' type text/xml and a fixed description. No other references are added, so the whole
            ' document is the signed content.
            sif.addObject(New es.solrorix.javasign.xml.refs.ObjectToSign(New es.solrorix.javasign.xml.refs.AllXMLToSign(), "Descripcion del documento", Nothing, "text/xml", Nothing))


            'indicamos el documento a firmar.
            sif.setDocument(LoadXML(InputFile))

            'firmamos el documento
            'Los datos requeridos para firmar son:
            '1.- Certificado usado para firmar.
            '2.- Clave privada usada para firmar.
            '3.- El provider usado por el KeyStore, almacén que guarda los certificados y claves privadas.
            '4.- Los datos a firmar.

            Dim res As Object()
            ' signFile receives the certificate, the request, and the private key and keystore
            ' provider found by LoadCertificate. Element 0 of the returned array is the signed
            ' document written out below; the other elements are not used.
            res = (New es.solrorix.firmaJava.libreria.xades.FirmaXML()).signFile(SignCertificate,
            sif, PrivateKey, Provider)

            ' The Using block closes the output stream even if saving throws. Any exception then
            ' goes to ExportFactura, which reports it and still deletes the temporary input file.
            Using Fi As New java.io.FileOutputStream(OutputFile)
                'guardamos el documento firmado en el lugar indicado
                es.solrorix.firmaJava.libreria.utilidades.UtilidadTratarNodo.saveDocumentToOutputStream(res(0), Fi, True)
            End Using


        End If
    End Sub

    ''' <summary>
    ''' Funcion para exportar el documento de factura de venta a un archivo Electrónico en formato XML
    ''' </summary>
    ''' <param name="IDFactura">Numero de factura</param>
    ''' <param name="ShowMessages">Mostrar mensajes de error de forma emergente</param>
    ''' <param name="DestinationPath">Ruta donde se guardará el archivo.</param>
    ''' <returns>Falso en caso de error, verdadero si no se ha producido ninguna incidencia</returns>
    ''' <remarks></remarks>
    Public Function ExportFactura(ByVal IDFactura As String, ByVal ShowMessages As Boolean, ByVal DestinationPath As String) As Boolean
        ' The company NIF is checked first because it is written both as the seller's tax number
        ' and as the prefix of BatchIdentifier.
        If String.IsNullOrEmpty(Preferences.CurrentEmpresa.NIF) Then
            If ShowMessages Then MessageBox.Show("La empresa actual no tiene un NIF/DNI válido asignado a la misma", "NIF No válido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' The five table objects are nested in Using blocks, so every early Return False below
        ' disposes all of them.
        Using Factura As New FacturasVenta
            Using TCL As New Clientes
                Using TDel As New Delegaciones
                    Using Tpais As New Paises
                        Using TAdmin As New CentrosAdministrativos

                            ' Read returning False means a database error, and the connection's
                            ' last error message is shown. Read succeeding with Found False means
                            ' no invoice has that number. The two cases give different messages,
                            ' but both return False.
                            If Not Factura.Read(IDFactura) Then
                                If ShowMessages Then MessageBox.Show("Error al leer en la base de datos:" & vbCrLf &
                                                                         Preferences.CurrentConection.LastErrorMsg.Message, "Error en la BBDD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return False
                            ElseIf Not Factura.Found Then
                                If ShowMessages Then MessageBox.Show("No se ha podido leer el registro de factura número: " & IDFactura, "Factura no existe", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return False
                            ElseIf String.IsNullOrEmpty(Factura.ClNif) Then
                                If ShowMessages Then MessageBox.Show(String.Format("La factura número: {0} no tiene un NIF/DNI válido asignado a la misma", IDFactura), "NIF No válido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return False
                            ElseIf Not TCL.Read(Factura.Cliente) Then
                                If ShowMessages Then MessageBox.Show("Error al leer en la base de datos:" & vbCrLf &
                                                                         Preferences.CurrentConection.LastErrorMsg.Message, "Error en la BBDD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return False
                            End If

                            ' The result of the country read is not checked: whenever Tpais.Found
                            ' is False, the buyer is later written as resident ("R").
                            Tpais.Read(Factura.Pais)

                            ' The delegation object gets the customer ID before it reads
                            ' Factura.Delegacion. The same positioned TDel is then passed to each
                            ' centre lookup on TCL, so this order must be kept.
                            TDel.Cliente = TCL.ID
                            If Not TDel.Read(Factura.Delegacion) Then
                                If ShowMessages Then MessageBox.Show("Error al leer en la base de datos:" & vbCrLf &
                                                                         Preferences.CurrentConection.LastErrorMsg.Message, "Error en la BBDD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return False
                            End If

                            'Creamos el documento XML
                            Dim xml As New XmlDocument
                            'Añadimos el nodo principal.
                            Dim Root As XmlNode = xml.AppendChild(xml.CreateElement("fe", "Facturae", "http://www.facturae.es/Facturae/2009/v3.2/Facturae"))
                            'Añadimos el resto de namespaces que debe tener el archivo.
                            xml.DocumentElement.SetAttribute("xmlns:ds", "http://www.w3.org/2000/09/xmldsig#")

                            'Creamos el primer elemento hijo
                            Dim header As XmlNode = Root.AppendChild(xml.CreateElement("FileHeader"))
                            'Añadimos la información del esquema
                            header.AppendChild(xml.CreateElement("SchemaVersion")).InnerText = "3.2"
                            ' The batch always holds exactly one invoice, so InvoicesCount is "1"
                            ' and the three batch amounts below all repeat the invoice's Liquido.
                            header.AppendChild(xml.CreateElement("Modality")).InnerText = "I"
                            header.AppendChild(xml.CreateElement("InvoiceIssuerType")).InnerText = "EM"
                            'Creamos el subnodo con la información de importes
                            Dim Batch As XmlNode = header.AppendChild(xml.CreateElement("Batch"))
                            ' BatchIdentifier is the company NIF followed directly by the invoice
                            ' number, with no separator: NIF "X1" and invoice "F7" give "X1F7".
                            Batch.AppendChild(xml.CreateElement("BatchIdentifier")).InnerText = Preferences.CurrentEmpresa.NIF & IDFactura
                            Batch.AppendChild(xml.CreateElement("InvoicesCount")).InnerText = "1"
                            Batch.AppendChild(xml.CreateElement("TotalInvoicesAmount")).AppendChild(xml.CreateElement("TotalAmount")).InnerText = XmlFormatNumber(Factura.Liquido, 2)
                            Batch.AppendChild(xml.CreateElement("TotalOutstandingAmount")).AppendChild(xml.CreateElement("TotalAmount")).InnerText = XmlFormatNumber(Factura.Liquido, 2)
                            ' Liquido already has the IRPF withheld taken off, so it is the executable amount.
                            Batch.AppendChild(xml.CreateElement("TotalExecutableAmount")).AppendChild(xml.CreateElement("TotalAmount")).InnerText = XmlFormatNumber(Factura.Liquido, 2)
                            ' The currency is fixed to euros, both here and for invoice and tax
                            ' currency in InvoiceIssueData below.
                            Batch.AppendChild(xml.CreateElement("InvoiceCurrencyCode")).InnerText = "EUR"

                            'Creamos el nodo con los datos de la empresa
                            Dim Parties As XmlNode = Root.AppendChild(xml.CreateElement("Parties"))
                            Dim Seller As XmlNode = Parties.AppendChild(xml.CreateElement("SellerParty"))
                            'aunque tienen diferent subnodo según el tipo de persona, coinciden en la definición del tipo de identificación.
                            Dim TaxIdentification As XmlNode = Seller.AppendChild(xml.CreateElement("TaxIdentification"))
                            ' The company's TipoPersona decides both PersonTypeCode (J for
                            ' Juridica, F otherwise) and, further down, whether the seller is
                            ' written as LegalEntity or Individual. Both tests use the same
                            ' condition, so they stay in step.
                            If Preferences.CurrentEmpresa.TipoPersona = MainTables.TiposDeEntidades.Juridica Then
                                TaxIdentification.AppendChild(xml.CreateElement("PersonTypeCode")).InnerText = "J"
                            Else
                                TaxIdentification.AppendChild(xml.CreateElement("PersonTypeCode")).InnerText = "F"
                            End If
                            ' The seller is always written as resident ("R") with a Spanish
                            ' address and country ESP.
                            TaxIdentification.AppendChild(xml.CreateElement("ResidenceTypeCode")).InnerText = "R"
                            TaxIdentification.AppendChild(xml.CreateElement("TaxIdentificationNumber")).InnerText = Preferences.CurrentEmpresa.NIF

                            'Creamos la identificación del como Individuo o Corporación
                            Dim SellerData As XmlNode
                            If Preferences.CurrentEmpresa.TipoPersona = MainTables.TiposDeEntidades.Juridica Then
                                SellerData = Seller.AppendChild(xml.CreateElement("LegalEntity"))
                                ' Legal-entity names are cut to 40 characters by XmlFormatString;
                                ' an individual's name and surnames are written without
                                ' truncation.
                                SellerData.AppendChild(xml.CreateElement("CorporateName")).InnerText = XmlFormatString(Preferences.CurrentEmpresa.NombreFiscal, 40)
                                SellerData.AppendChild(xml.CreateElement("TradeName")).InnerText = XmlFormatString(Preferences.CurrentEmpresa.NombreComercial, 40)
                            Else
                                SellerData = Seller.AppendChild(xml.CreateElement("Individual"))
                                SellerData.AppendChild(xml.CreateElement("Name")).InnerText = Preferences.CurrentEmpresa.Nombre
                                SellerData.AppendChild(xml.CreateElement("FirstSurname")).InnerText = Preferences.CurrentEmpresa.Apellido1
                                SellerData.AppendChild(xml.CreateElement("SecondSurname")).InnerText = Preferences.CurrentEmpresa.Apellido2
                            End If
                            ' SellerData is whichever of LegalEntity or Individual was created
                            ' above, so the address lands inside the chosen branch.
                            Dim SellerAddress As XmlNode = SellerData.AppendChild(xml.CreateElement("AddressInSpain"))
                            SellerAddress.AppendChild(xml.CreateElement("Address")).InnerText = Preferences.CurrentEmpresa.Domicilio
                            SellerAddress.AppendChild(xml.CreateElement("PostCode")).InnerText = Preferences.CurrentEmpresa.CP
                            SellerAddress.AppendChild(xml.CreateElement("Town")).InnerText = Preferences.CurrentEmpresa.Poblacion
                            SellerAddress.AppendChild(xml.CreateElement("Province")).InnerText = Preferences.CurrentEmpresa.Provincia
                            SellerAddress.AppendChild(xml.CreateElement("CountryCode")).InnerText = "ESP"
                            'Creamos el comprador
                            Dim Buyer As XmlNode = Parties.AppendChild(xml.CreateElement("BuyerParty"))
                            TaxIdentification = Buyer.AppendChild(xml.CreateElement("TaxIdentification"))
                            Dim tp As Char
                            ' The buyer's person type comes only from the first character of its
                            ' NIF: a digit gives "F" and anything else gives "J". So "12345678A"
                            ' maps to F and "B1234567" maps to J.
                            tp = If(Char.IsDigit(Factura.ClNif(0)), "F", "J")
                            TaxIdentification.AppendChild(xml.CreateElement("PersonTypeCode")).InnerText = tp
                            Dim ResidenceType As Char = "R"
                            ' Residence defaults to "R". Only a found country whose ID is not "ES"
                            ' changes it: to "U" when Tpais.Europa is set, otherwise to "E". For
                            ' example, "FR" with Europa True gives "U", and a country that was not
                            ' found stays "R".
                            If Tpais.Found AndAlso Tpais.ID <> "ES" Then
                                If Tpais.Europa Then
                                    ResidenceType = "U"
                                Else
                                    ResidenceType = "E"
                                End If
                            End If
                            TaxIdentification.AppendChild(xml.CreateElement("ResidenceTypeCode")).InnerText = ResidenceType
                            TaxIdentification.AppendChild(xml.CreateElement("TaxIdentificationNumber")).InnerText = Factura.ClNif
                            'Datos del Cliente Comprador
                            Dim node As XmlNode
                            ' TD, TAB and TAD are scratch decimals reused for several amounts
                            ' below: first the invoice-level discount total, then each line's
                            ' base, discount amounts and taxes.
                            Dim TD,
                                TAB,
                                TAD As Decimal

                            'Agregamos los centros de Cobro
                            If TCL.HayCentrosAdmin(TDel) Then
                                ' AdministrativeCentres is written only when HayCentrosAdmin
                                ' reports centres for this delegation. Each of the four role
                                ' lookups then adds a centre only if its code reads and is found,
                                ' so the element can hold fewer than four children, or none.
                                Dim CentrosAdmin As XmlNode = Buyer.AppendChild(xml.CreateElement("AdministrativeCentres"))
                                AppendAdministrativeCenter(xml, CentrosAdmin, TAdmin, TCL.GetOficinaContable(TDel), "01")
                                AppendAdministrativeCenter(xml, CentrosAdmin, TAdmin, TCL.GetOrganoGestor(TDel), "02")
                                AppendAdministrativeCenter(xml, CentrosAdmin, TAdmin, TCL.GetUnidadTramitadora(TDel), "03")
                                AppendAdministrativeCenter(xml, CentrosAdmin, TAdmin, TCL.GetOrganoProponente(TDel), "04")
                            End If
                            ' The buyer is always written as LegalEntity. Its corporate and trade
                            ' names are cut to 40 characters, and the customer address stored on
                            ' the invoice is written as AddressInSpain with ESP.
                            SellerData = Buyer.AppendChild(xml.CreateElement("LegalEntity"))
                            SellerData.AppendChild(xml.CreateElement("CorporateName")).InnerText = XmlFormatString(Factura.ClNombreFiscal, 40)
                            SellerData.AppendChild(xml.CreateElement("TradeName")).InnerText = XmlFormatString(Factura.ClNombreComercial, 40)

                            SellerAddress = SellerData.AppendChild(xml.CreateElement("AddressInSpain"))
                            SellerAddress.AppendChild(xml.CreateElement("Address")).InnerText = Factura.ClDomicilio
                            SellerAddress.AppendChild(xml.CreateElement("PostCode")).InnerText = Factura.ClCp
                            SellerAddress.AppendChild(xml.CreateElement("Town")).InnerText = Factura.ClPoblacion
                            SellerAddress.AppendChild(xml.CreateElement("Province")).InnerText = Factura.ClProvincia
                            SellerAddress.AppendChild(xml.CreateElement("CountryCode")).InnerText = "ESP"

                            'Creamos el vinculo a las facturas
                            Dim Invoice As XmlNode = Root.AppendChild(xml.CreateElement("Invoices")).AppendChild(xml.CreateElement("Invoice"))

                            'Generamos la cabecera o metadatos de la factura.
                            Dim InvHeader As XmlNode = Invoice.AppendChild(xml.CreateElement("InvoiceHeader"))
                            ' The Invoices element holds this single Invoice, in line with
                            ' InvoicesCount "1" in the batch header.
                            InvHeader.AppendChild(xml.CreateElement("InvoiceNumber")).InnerText = Factura.ID
                            InvHeader.AppendChild(xml.CreateElement("InvoiceDocumentType")).InnerText = "FC" 'Factura Comercial
                            InvHeader.AppendChild(xml.CreateElement("InvoiceClass")).InnerText = "OO" 'Factura Original.
                            Dim InvoiceIssueData As XmlNode = Invoice.AppendChild(xml.CreateElement("InvoiceIssueData"))
                            ' Dates are written in yyyy-MM-dd form, with the month and day always
                            ' two digits.
                            InvoiceIssueData.AppendChild(xml.CreateElement("IssueDate")).InnerText = Format(Factura.Fecha, "yyyy-MM-dd")
                            InvoiceIssueData.AppendChild(xml.CreateElement("InvoiceCurrencyCode")).InnerText = "EUR"
                            InvoiceIssueData.AppendChild(xml.CreateElement("TaxCurrencyCode")).InnerText = "EUR"
                            InvoiceIssueData.AppendChild(xml.CreateElement("LanguageName")).InnerText = "es"

                            'Grabamos las bases imponibles
                            Dim TaxesOutputs As XmlNode = Invoice.AppendChild(xml.CreateElement("TaxesOutputs"))
                            ' A GetBases result of Nothing signals a database failure. Otherwise
                            ' each reader row becomes one Tax element carrying its IVA rate, net
                            ' base and tax amount.
                            Using REC As SqlClient.SqlDataReader = Factura.GetBases
                                If REC Is Nothing Then
                                    If ShowMessages Then MessageBox.Show("Error al leer en la base de datos:" & vbCrLf &
                                                                         Preferences.CurrentConection.LastErrorMsg.Message, "Error en la BBDD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return False
                                End If

                                Do While REC.Read
                                    'Código de IVA
                                    Dim Tax As XmlNode = TaxesOutputs.AppendChild(xml.CreateElement("Tax"))
                                    Tax.AppendChild(xml.CreateElement("TaxTypeCode")).InnerText = "01" 'IVA
                                    ' The reader values IVA, Neto, ImpIva, Req and ImpReq come
                                    ' back as Object and are passed to XmlFormatNumber through
                                    ' late-bound conversion to Decimal, each with two decimals.
                                    Tax.AppendChild(xml.CreateElement("TaxRate")).InnerText = XmlFormatNumber(REC.Item("IVA"), 2)
                                    Tax.AppendChild(xml.CreateElement("TaxableBase")).AppendChild(xml.CreateElement("TotalAmount")).InnerText = XmlFormatNumber(REC.Item("Neto"), 2)
                                    Tax.AppendChild(xml.CreateElement("TaxAmount")).AppendChild(xml.CreateElement("TotalAmount")).InnerText = XmlFormatNumber(REC.Item("ImpIva"), 2)
                                    'Si lleva recargo de equivalencia, incluimos el recargo.
                                    If REC.Item("Req") <> 0 Then
                                        ' The equivalence surcharge rate and amount are added only
                                        ' for rows whose Req rate is non-zero; other bases carry
                                        ' just the IVA elements.
                                        Tax.AppendChild(xml.CreateElement("EquivalenceSurcharge")).InnerText = XmlFormatNumber(REC.Item("Req"), 2)
                                        Tax.AppendChild(xml.CreateElement("EquivalenceSurchargeAmount")).AppendChild(xml.CreateElement("TotalAmount")).InnerText = XmlFormatNumber(REC.Item("ImpReq"), 2)
                                    End If
                                Loop

                            End Using
                            'Calculos finales
                            Dim FTot As XmlNode = Invoice.AppendChild(xml.CreateElement("InvoiceTotals"))
                            ' The gross amount is Bruto plus ImpuestosEspeciales.
                            FTot.AppendChild(xml.CreateElement("TotalGrossAmount")).InnerText = XmlFormatNumber(Factura.Bruto + Factura.ImpuestosEspeciales, 2)
                            Dim Lista As XmlNode = Nothing
                            ' GeneralDiscounts is created only when at least one of the three
                            ' discount conditions below holds. Each Discount branch tests its own
                            ' condition again, so Lista is never used while it is Nothing. Freight
                            ' counts as a discount only when TipoPortes is Descontados and Portes
                            ' is positive.
                            If Factura.TotalDtoGen <> 0 OrElse Factura.TotalDtoPp <> 0 OrElse (Factura.TipoPortes = TiposDePortes.Descontados AndAlso Factura.Portes > 0) Then
                                Lista = FTot.AppendChild(xml.CreateElement("GeneralDiscounts"))
                            End If
                            If Factura.TotalDtoGen <> 0 Then
                                Dim Discount As XmlNode = Lista.AppendChild(xml.CreateElement("Discount"))
                                Discount.AppendChild(xml.CreateElement("DiscountReason")).InnerText = "Descuento General"
                                ' Discount amounts in this list are written with six decimals,
                                ' while the totals further down use two.
                                Discount.AppendChild(xml.CreateElement("DiscountAmount")).InnerText = XmlFormatNumber(Factura.TotalDtoGen, 6)
                            End If
                            If Factura.TotalDtoPp <> 0 Then
                                Dim Discount As XmlNode = Lista.AppendChild(xml.CreateElement("Discount"))
                                Discount.AppendChild(xml.CreateElement("DiscountReason")).InnerText = "Descuento por Pronto Pago"
                                Discount.AppendChild(xml.CreateElement("DiscountAmount")).InnerText = XmlFormatNumber(Factura.TotalDtoPp, 6)
                            End If
                            If Factura.TipoPortes = TiposDePortes.Descontados And Factura.Portes > 0 Then
                                Dim Discount As XmlNode = Lista.AppendChild(xml.CreateElement("Discount"))
                                Discount.AppendChild(xml.CreateElement("DiscountReason")).InnerText = "Abono de Portes"
                                Discount.AppendChild(xml.CreateElement("DiscountAmount")).InnerText = XmlFormatNumber(Factura.Portes, 6)
                            End If
                            ' Freight of type Cargados with a positive amount is instead written
                            ' as a single GeneralSurcharges Charge, and repeated below as
                            ' TotalGeneralSurcharges.
                            If Factura.TipoPortes = TiposDePortes.Cargados And Factura.Portes > 0 Then
                                Dim Charge As XmlNode = FTot.AppendChild(xml.CreateElement("GeneralSurcharges")).AppendChild(xml.CreateElement("Charge"))
                                Charge.AppendChild(xml.CreateElement("ChargeReason")).InnerText = "Portes"
                                Charge.AppendChild(xml.CreateElement("ChargeAmount")).InnerText = XmlFormatNumber(Factura.Portes, 6)
                            End If
                            ' TD adds the general discount, the prompt-payment discount and, when
                            ' freight is Descontados, the freight amount; it is written only if
                            ' positive. For example, DtoGen 5, DtoPp 2 and discounted Portes 10
                            ' give TD 17, written as "17.00".
                            TD = Factura.TotalDtoGen + Factura.TotalDtoPp + If(Factura.TipoPortes = TiposDePortes.Descontados, Factura.Portes, 0)
                            If TD > 0 Then
                                FTot.AppendChild(xml.CreateElement("TotalGeneralDiscounts")).InnerText = XmlFormatNumber(TD, 2)
                            End If
                            If Factura.TipoPortes = TiposDePortes.Cargados AndAlso Factura.Portes > 0 Then
                                FTot.AppendChild(xml.CreateElement("TotalGeneralSurcharges")).InnerText = XmlFormatNumber(Factura.Portes, 2)
                            End If
                            ' The remaining totals come straight from the invoice record: Neto
                            ' before taxes, Impuestos as tax outputs, TotalIRPF as withheld, and
                            ' Liquido repeated as the invoice total, the outstanding amount and
                            ' the executable amount.
                            FTot.AppendChild(xml.CreateElement("TotalGrossAmountBeforeTaxes")).InnerText = XmlFormatNumber(Factura.Neto, 2)
                            FTot.AppendChild(xml.CreateElement("TotalTaxOutputs")).InnerText = XmlFormatNumber(Factura.Impuestos, 2)
                            FTot.AppendChild(xml.CreateElement("TotalTaxesWithheld")).InnerText = XmlFormatNumber(Factura.TotalIRPF, 2)
                            FTot.AppendChild(xml.CreateElement("InvoiceTotal")).InnerText = XmlFormatNumber(Factura.Liquido, 2)
                            FTot.AppendChild(xml.CreateElement("TotalOutstandingAmount")).InnerText = XmlFormatNumber(Factura.Liquido, 2)
                            FTot.AppendChild(xml.CreateElement("TotalExecutableAmount")).InnerText = XmlFormatNumber(Factura.Liquido, 2)

                            'Añadimos las líneas de la factura
                            Dim Lineas As XmlNode = Invoice.AppendChild(xml.CreateElement("Items"))
                            Dim Linea As XmlNode
                            ' A GetLineas result of Nothing is treated as a database error;
                            ' otherwise one InvoiceLine is written per row.
                            Using Rec As SqlClient.SqlDataReader = Factura.GetLineas
                                If Rec Is Nothing Then
                                    If ShowMessages Then MessageBox.Show("Error al leer en la base de datos:" & vbCrLf &
                                                                         Preferences.CurrentConection.LastErrorMsg.Message, "Error en la BBDD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return False
                                End If
                                Do While Rec.Read
                                    Linea = Lineas.AppendChild(xml.CreateElement("InvoiceLine"))
                                    ' The invoice reference, cut to 20 characters, is repeated on
                                    ' every line as both ReceiverTransactionReference and
                                    ' FileReference. An empty reference leaves out both.
                                    If Not String.IsNullOrEmpty(Factura.Referencia) Then
                                        Dim SRef As String = Factura.Referencia
                                        If SRef.Length > 20 Then SRef = SRef.Substring(0, 20)
                                        Linea.AppendChild(xml.CreateElement("ReceiverTransactionReference")).InnerText = SRef
                                        Linea.AppendChild(xml.CreateElement("FileReference")).InnerText = SRef
                                    End If
                                    ' A delivery-note reference is written only when the line's
                                    ' Fecha is not DBNull, and the Albaran value is used as its
                                    ' number.
                                    If Not IsDBNull(Rec.Item("Fecha")) Then
                                        Dim DeliveryNote As XmlNode = Linea.AppendChild(xml.CreateElement("DeliveryNotesReferences")).AppendChild(xml.CreateElement("DeliveryNote"))
                                        DeliveryNote.AppendChild(xml.CreateElement("DeliveryNoteNumber")).InnerText = Rec.Item("Albaran")
                                        DeliveryNote.AppendChild(xml.CreateElement("DeliveryNoteDate")).InnerText = Format(Rec.Item("Fecha"), "yyyy-MM-dd")
                                    End If
                                    Linea.AppendChild(xml.CreateElement("ItemDescription")).InnerText = Rec.Item("Descripcion")
                                    ' Quantity uses the company's configured number of unit
                                    ' decimals; the unit price uses six.
                                    Linea.AppendChild(xml.CreateElement("Quantity")).InnerText = XmlFormatNumber(Rec.Item("Unidades"), Preferences.CurrentEmpresa.DecimalesUnidades)
                                    Linea.AppendChild(xml.CreateElement("UnitPriceWithoutTax")).InnerText = XmlFormatNumber(Rec.Item("Precio"), 6)
                                    ' TAB is the line's undiscounted amount, units × price rounded
                                    ' to two decimals. A line whose Importe differs from TAB gets
                                    ' a DiscountsAndRebates list.
                                    Linea.AppendChild(xml.CreateElement("TotalCost")).InnerText = XmlFormatNumber(Math.Math.Round(Rec.Item("Unidades") * Rec.Item("Precio"), 2), 6)
                                    TAB = Math.Math.Round(Rec.Item("Unidades") * Rec.Item("Precio"), 2)
                                    If Not Rec.Item("Importe") = TAB Then
                                        Lista = Linea.AppendChild(xml.CreateElement("DiscountsAndRebates"))
                                        ' The discount amounts are worked out so they add up
                                        ' exactly to TAB − Importe. TD and TAD start as their
                                        ' rates applied to the full TAB. With no Dto2 and no Dto3,
                                        ' the whole difference goes to TD; with no Dto3, the
                                        ' remainder after TD goes to TAD; with Dto3, the remainder
                                        ' after TD and TAD becomes tot3. Example: 100.00 with Dto1
                                        ' 10, Dto2 5 and Importe 85.50 gives TD 10.00 and TAD 100
                                        ' − 85.50 − 10 = 4.50.
                                        TD = If(Rec.Item("dto1") = 0, 0, Math.Math.Round(TAB * Rec.Item("Dto1") / 100, 2))
                                        TAD = If(Rec.Item("Dto2") = 0, 0, Math.Math.Round(TAB * Rec.Item("Dto2") / 100, 2))
                                        Dim tot3 As Decimal = If(Rec.Item("Dto3") = 0, 0, Math.Math.Round(TAB - Rec.Item("Importe") - TD - TAD, 2))
                                        If Rec.Item("Dto2") = 0 AndAlso Rec.Item("Dto3") = 0 Then
                                            TD = TAB - Rec.Item("Importe")
                                        End If
                                        If Rec.Item("Dto3") = 0 Then
                                            TAD = TAB - Rec.Item("importe") - TD
                                        End If

                                        ' Each non-zero rate gets its own Discount element, with
                                        ' the rate written to four decimals and the amount
                                        ' computed above written to six.
                                        If Not Rec.Item("Dto1") = 0 Then
                                            node = Lista.AppendChild(xml.CreateElement("Discount"))
                                            node.AppendChild(xml.CreateElement("DiscountReason")).InnerText = "Descuento"
                                            node.AppendChild(xml.CreateElement("DiscountRate")).InnerText = XmlFormatNumber(Rec.Item("Dto1"), 4)
                                            node.AppendChild(xml.CreateElement("DiscountAmount")).InnerText = XmlFormatNumber(TD, 6)
                                            TAB = TAB - (TAB * Rec.Item("Dto1") / 100)
                                        End If
                                        If Not Rec.Item("Dto2") = 0 Then
                                            node = Lista.AppendChild(xml.CreateElement("Discount"))
                                            node.AppendChild(xml.CreateElement("DiscountReason")).InnerText = "Descuento"
                                            node.AppendChild(xml.CreateElement("DiscountRate")).InnerText = XmlFormatNumber(Rec.Item("Dto2"), 4)
                                            node.AppendChild(xml.CreateElement("DiscountAmount")).InnerText = XmlFormatNumber(TAD, 6)
                                            TAB = TAB - (TAB * Rec.Item("Dto2") / 100)
                                        End If
                                        If Not Rec.Item("Dto3") = 0 Then
                                            node = Lista.AppendChild(xml.CreateElement("Discount"))
                                            node.AppendChild(xml.CreateElement("DiscountReason")).InnerText = "Descuento"
                                            node.AppendChild(xml.CreateElement("DiscountRate")).InnerText = XmlFormatNumber(Rec.Item("Dto3"), 4)
                                            node.AppendChild(xml.CreateElement("DiscountAmount")).InnerText = XmlFormatNumber(tot3, 6)
                                            TAB = TAB - (TAB * Rec.Item("Dto3") / 100)
                                        End If
                                    End If
                                    ' GrossAmount is the line's stored Importe, which is TAB less
                                    ' the discount amounts listed above.
                                    Linea.AppendChild(xml.CreateElement("GrossAmount")).InnerText = XmlFormatNumber(Rec.Item("Importe"), 6)
                                    ' TAB and TAD are now reused for the line's IVA and surcharge
                                    ' amounts, each Importe × rate / 100 rounded to two decimals;
                                    ' Importe 100.00 at IVA 21 gives 21.00. These per-line taxes
                                    ' are computed on their own, separately from the invoice-level
                                    ' bases written earlier.
                                    TAB = Math.Math.Round(Rec.Item("Importe") * Rec.Item("IVA") / 100, 2)
                                    TAD = Math.Math.Round(Rec.Item("Importe") * Rec.Item("req") / 100, 2)
                                    Dim totreq As Decimal = TAD
                                    ' TaxesOutputs is reassigned to the line's own element; the
                                    ' invoice-level node is not used again after this point.
                                    TaxesOutputs = Linea.AppendChild(xml.CreateElement("TaxesOutputs"))
                                    node = TaxesOutputs.AppendChild(xml.CreateElement("Tax"))
                                    node.AppendChild(xml.CreateElement("TaxTypeCode")).InnerText = "01" 'IVA
                                    node.AppendChild(xml.CreateElement("TaxRate")).InnerText = XmlFormatNumber(Rec.Item("IVA"), 2)
                                    node.AppendChild(xml.CreateElement("TaxableBase")).AppendChild(xml.CreateElement("TotalAmount")).InnerText = XmlFormatNumber(Rec.Item("Importe"), 2)
                                    node.AppendChild(xml.CreateElement("TaxAmount")).AppendChild(xml.CreateElement("TotalAmount")).InnerText = XmlFormatNumber(TAB, 2)
                                    ' The surcharge elements appear only for lines with a non-zero
                                    ' REQ rate, the same rule used for the invoice-level bases.
                                    If Not Rec.Item("REQ") = 0 Then
                                        node.AppendChild(xml.CreateElement("EquivalenceSurcharge")).InnerText = XmlFormatNumber(Rec.Item("REQ"), 2)
                                        node.AppendChild(xml.CreateElement("EquivalenceSurchargeAmount")).AppendChild(xml.CreateElement("TotalAmount")).InnerText = XmlFormatNumber(totreq, 2)
                                    End If

                                Loop
                            End Using

                            ' A GetRecibos result of Nothing means a database error. An empty
                            ' table is accepted, and then no PaymentDetails element is written at
                            ' all.
                            Using DT As System.Data.DataTable = Factura.GetRecibos
                                If DT Is Nothing Then
                                    If ShowMessages Then MessageBox.Show("Error al leer en la base de datos:" & vbCrLf &
                                                                         Preferences.CurrentConection.LastErrorMsg.Message, "Error en la BBDD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return False
                                End If

                                Dim Pagos As XmlNode = Nothing
                                Dim Credito As XmlNode

                                If DT.Rows.Count > 0 Then
                                    'Vamos a escribir las formas de pago, el acreedor
                                    Pagos = Invoice.AppendChild(xml.CreateElement("PaymentDetails"))
                                End If

                                ' Each receipt becomes one Installment. Pagos is set whenever this
                                ' loop body runs, because the loop only runs when rows exist. A
                                ' receipt whose TipoFacturae is empty stops the whole export, and
                                ' the message names the invoice.
                                For Each Reg As DataRow In DT.Rows
                                    If String.IsNullOrEmpty(Reg("TipoFacturae")) Then
                                        If ShowMessages Then MessageBox.Show(String.Format("Error de configuración: La forma de pago asignada a la factura {0} no tiene definido un tipo de pago para la factura electrónica.", Factura.ID),
                                                                             "Error de configuración", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Return False
                                    End If
                                    Dim Installment As XmlNode = Pagos.AppendChild(xml.CreateElement("Installment"))
                                    Credito = Nothing
                                    ' Each instalment gets its due date, its amount to two
                                    ' decimals, and PaymentMeans, which is the type padded to two
                                    ' digits, so type 4 is written as "04".
                                    Installment.AppendChild(xml.CreateElement("InstallmentDueDate")).InnerText = Format(Reg("FechaVcto"), "yyyy-MM-dd")
                                    Installment.AppendChild(xml.CreateElement("InstallmentAmount")).InnerText = XmlFormatNumber(Reg("Importe"), 2)
                                    Installment.AppendChild(xml.CreateElement("PaymentMeans")).InnerText = Reg("TipoFacturae").ToString.PadLeft(2, "0")
                                    ' Type 4 writes the account as AccountToBeCredited. Other
                                    ' types write it as AccountToBeDebited when the receipt has an IBAN.
                                    If Reg("TipoFacturae") = 4 Then
                                        Credito = Installment.AppendChild(xml.CreateElement("AccountToBeCredited"))
                                    ElseIf Reg("IBAN").ToString.Trim <> "" Then
                                        Credito = Installment.AppendChild(xml.CreateElement("AccountToBeDebited"))
                                    End If
                                    ' The IBAN has its spaces removed and must then be exactly 24
                                    ' characters, or the export fails. Bank and branch codes are
                                    ' taken from positions 5–8 and 9–12, so "ES00 1111 2222 …"
                                    ' gives BankCode "1111" and BranchCode "2222".
                                    If Credito IsNot Nothing Then
                                        Dim IBAN As String = Reg("IBAN").ToString.Replace(" ", "")
                                        If IBAN.Length <> 24 Then
                                            If ShowMessages Then MessageBox.Show("Error al procesar la factura: Alguno de los recibos vinculados a la factura no tiene el código IBAN indicado, O no tiene la lóngitud correcta (24 Caracteres).",
                                                                                    "Error de configuración", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Return False
                                        End If
                                        Credito.AppendChild(xml.CreateElement("IBAN")).InnerText = IBAN
                                        Credito.AppendChild(xml.CreateElement("BankCode")).InnerText = IBAN.Substring(4, 4)
                                        Credito.AppendChild(xml.CreateElement("BranchCode")).InnerText = IBAN.Substring(8, 4)
                                    End If
                                Next
                            End Using

                            'Creamos el archivo
                            Try
                                ' With a certificate, the XML is saved to a temporary file and
                                ' signed into DestinationPath, and the temporary file is deleted
                                ' in Finally whether signing succeeds or not. A signing failure
                                ' shows its message and returns False. Without a certificate, the
                                ' unsigned XML goes straight to DestinationPath.
                                If Preferences.CurrentEmpresa.Certificado IsNot Nothing Then

                                    'Archivo Temporal
                                    Dim temp As String = Pribeza.IO.Path.Path.GetTempFileName("Facturae.xml")
                                    xml.Save(temp)
                                    'Firmamos el archivo y lo guardamos
                                    Try
                                        SignXmlFile(temp, DestinationPath, Preferences.CurrentEmpresa.Certificado, Preferences.CurrentEmpresa.CertPassword)
                                    Catch ex As Exception
                                        If ShowMessages Then MessageBox.Show("Se ha producido un error guardando el archivo:" & vbCrLf & ex.Message, "ERROR Facturae", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Return False
                                    Finally
                                        System.IO.File.Delete(temp)
                                    End Try

                                Else
                                    'Guardamos el archivo.
                                    xml.Save(DestinationPath)
                                End If
                                Return True
                            Catch ex As Exception
                                ' Any other exception while saving, such as from creating the
                                ' temporary file or writing the unsigned file, returns False with
                                ' no message, even when ShowMessages is True.
                                Return False
                            End Try

                        End Using
                    End Using
                End Using
            End Using
        End Using

    End Function

End Module
End Namespace
