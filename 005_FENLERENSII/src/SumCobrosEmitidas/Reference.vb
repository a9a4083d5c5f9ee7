Option Strict Off
Option Explicit On

' Types of the SII web service reference SumCobrosEmitidas (collections of issued invoices, /ws/fe/SiiFactCOBV1SOAP), written from the calls the
' project makes: only the members it uses. XML names and namespaces follow the SII records
' (SuministroInformacion.xsd, SuministroLR.xsd, RespuestaSuministro.xsd). The message body members
' carry their namespace also in an XmlElementAttribute: Mono's WCF takes it from there, not from
' MessageBodyMemberAttribute.

Namespace SumCobrosEmitidas

    ''' <summary>
    ''' Same XML as the enum of that name in SumBienInv but a separate CLR type; values from one
    ''' reference namespace cannot be assigned to the other without conversion.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum VersionSiiType
        <System.Xml.Serialization.XmlEnumAttribute("1.1")>  _
        Item11
    End Enum

    ''' <summary>
    ''' Batch outcome read from the reply; a text other than these three names stops XmlSerializer
    ''' from reading the reply.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Public Enum EstadoEnvioType
        Correcto
        ParcialmenteCorrecto
        Incorrecto
    End Enum

    ''' <summary>
    ''' Per-line outcome, separate from the SumBienInv enum of the same name.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Public Enum EstadoRegistroType
        Correcto
        AceptadoConErrores
        Incorrecto
    End Enum

    ''' <summary>
    ''' Written as the quoted two-digit text; the zero value is Item01, so a Medio never assigned
    ''' goes out as "01".
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum MedioPagoType
        <System.Xml.Serialization.XmlEnumAttribute("01")>  _
        Item01
        <System.Xml.Serialization.XmlEnumAttribute("02")>  _
        Item02
        <System.Xml.Serialization.XmlEnumAttribute("03")>  _
        Item03
        <System.Xml.Serialization.XmlEnumAttribute("04")>  _
        Item04
        <System.Xml.Serialization.XmlEnumAttribute("05")>  _
        Item05
    End Enum

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class PersonaFisicaJuridicaESType

        ''' <summary>
        ''' Element order follows Order; a property added here needs an Order value, because the
        ''' other members already have one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NombreRazon As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NIFRepresentante As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property NIF As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class CabeceraSiiCobrosPagos

        ''' <summary>
        ''' Header for collections: version and holder only. Unlike CabeceraSii, it has no
        ''' communication type to set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDVersionSii As VersionSiiType

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Titular As PersonaFisicaJuridicaESType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DatosPresentacionType

        ''' <summary>
        ''' Filled only from replies; both values stay as the raw strings the service sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NIFPresentador As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TimestampPresentacion As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaExpedidaBCType

        ''' <summary>
        ''' Identifies one issued invoice as issuer, number and issue date, written in that order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDEmisorFactura As IDFacturaExpedidaBCTypeIDEmisorFactura

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NumSerieFacturaEmisor As String

        ''' <summary>
        ''' A plain string, written as given, so the caller chooses the date layout; the record
        ''' classes in this project use day-month-year with hyphens.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property FechaExpedicionFacturaEmisor As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaExpedidaBCTypeIDEmisorFactura

        ''' <summary>
        ''' Anonymous nested type whose only content is the issuer NIF, in SuministroInformacion.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NIF As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DatosPagoCobroType

        ''' <summary>
        ''' Fecha and Importe are strings, so XmlSerializer writes them verbatim; date layout and
        ''' decimal separator are set by whoever fills them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Fecha As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Importe As String

        ''' <summary>
        ''' A value-type enum, so it is always written even when never assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Medio As MedioPagoType

        ''' <summary>
        ''' No element name is given, so the XML element is named exactly Cuenta_O_Medio.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Cuenta_O_Medio As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
    Partial Public Class LRCobrosEmitidasType

        ''' <summary>
        ''' IDFactura has no Namespace of its own, so it is written in SuministroLR, the namespace
        ''' of this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDFactura As IDFacturaExpedidaBCType

        ''' <summary>
        ''' XmlArray gives a wrapper element Cobros holding one Cobro per entry, in
        ''' SuministroInformacion; two payments become a Cobros element with two Cobro children.
        ''' IsNullable False means a Nothing entry is not written as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Cobro", [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd", IsNullable:=False)>  _
        Public Property Cobros As DatosPagoCobroType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd", IsNullable:=False)>  _
    Partial Public Class SuministroLRCobrosEmitidas

        ''' <summary>
        ''' The root element is in SuministroLR, but its header is placed in SuministroInformacion
        ''' by this Namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd", Order:=0)>  _
        Public Property Cabecera As CabeceraSiiCobrosPagos

        ''' <summary>
        ''' Unlike Cobros, the records repeat as RegistroLRCobros siblings with no wrapper element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroLRCobros", Order:=1)>  _
        Public Property RegistroLRCobros As LRCobrosEmitidasType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLRCobrosEmitidasType

        ''' <summary>
        ''' Filled from the reply; an absent CSV leaves Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CSV As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DatosPresentacion As DatosPresentacionType

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Cabecera As CabeceraSiiCobrosPagos

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property EstadoEnvio As EstadoEnvioType

        ''' <summary>
        ''' One entry per RespuestaLinea element; the array stays Nothing when the reply has none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea", Order:=4)>  _
        Public Property RespuestaLinea As RespuestaExpedidaCobroType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaExpedidaCobroType

        ''' <summary>
        ''' IDFactura uses the same identifier type as the request, so a reply line can be compared
        ''' field by field with what was sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDFactura As IDFacturaExpedidaBCType

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property EstadoRegistro As EstadoRegistroType

        ''' <summary>
        ''' Kept as text, exactly as the reply wrote it; Nothing when absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CodigoErrorRegistro As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DescripcionErrorRegistro As String

    End Class

    ''' <summary>
    ''' This contract has only the submission call; no cancellation operation is declared for
    ''' collections.
    ''' </summary>
    <System.ServiceModel.ServiceContractAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroCobrosEmitidas.wsdl", ConfigurationName:="SumCobrosEmitidas.siiSOAP")>  _
    Public Interface siiSOAP

        ''' <summary>
        ''' The empty SOAPAction, the reply accepted under any action and the XmlSerializer use work
        ''' as in the SumBienInv contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function SuministroLRCobrosEmitidas(ByVal request As SuministroLRCobrosEmitidasRequest) As SuministroLRCobrosEmitidasResponse
    End Interface

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class SuministroLRCobrosEmitidasRequest

        ''' <summary>
        ''' IsWrapped False makes this field the body element itself, named after the field and
        ''' placed in SuministroLR.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
        Public SuministroLRCobrosEmitidas As SuministroLRCobrosEmitidas
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class SuministroLRCobrosEmitidasResponse

        ''' <summary>
        ''' The reply element is matched by this field's name and the RespuestaSuministro namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
        Public RespuestaLRCobrosEmitidas As RespuestaLRCobrosEmitidasType
    End Class

    ''' <summary>
    ''' WCF proxy for the collections of issued invoices; binding and address come from the caller.
    ''' </summary>
    Partial Public Class siiSOAPClient
        Inherits System.ServiceModel.ClientBase(Of FENLEREN.SII.SumCobrosEmitidas.siiSOAP)
        Implements FENLEREN.SII.SumCobrosEmitidas.siiSOAP

        ''' <summary>
        ''' The endpoint comes only from these arguments; no configuration lookup takes place.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Forwards the complete request message to the WCF channel; the message contract's
        ''' attributes shape what is sent.
        ''' </summary>
        Function SumCobrosEmitidas_siiSOAP_SuministroLRCobrosEmitidas(ByVal request As FENLEREN.SII.SumCobrosEmitidas.SuministroLRCobrosEmitidasRequest) As FENLEREN.SII.SumCobrosEmitidas.SuministroLRCobrosEmitidasResponse Implements FENLEREN.SII.SumCobrosEmitidas.siiSOAP.SuministroLRCobrosEmitidas
            Return MyBase.Channel.SuministroLRCobrosEmitidas(request)
        End Function

        ''' <summary>
        ''' Wraps the payload in a request, calls the contract method through the interface cast
        ''' because it is implemented under another name, and returns just the reply body; faults
        ''' surface as exceptions from this call.
        ''' </summary>
        Public Function SuministroLRCobrosEmitidas(ByVal SuministroLRCobrosEmitidas1 As FENLEREN.SII.SumCobrosEmitidas.SuministroLRCobrosEmitidas) As FENLEREN.SII.SumCobrosEmitidas.RespuestaLRCobrosEmitidasType
            Dim inValue As New FENLEREN.SII.SumCobrosEmitidas.SuministroLRCobrosEmitidasRequest()
            inValue.SuministroLRCobrosEmitidas = SuministroLRCobrosEmitidas1
            Dim retVal As FENLEREN.SII.SumCobrosEmitidas.SuministroLRCobrosEmitidasResponse = CType(Me, FENLEREN.SII.SumCobrosEmitidas.siiSOAP).SuministroLRCobrosEmitidas(inValue)
            Return retVal.RespuestaLRCobrosEmitidas
        End Function
    End Class

End Namespace
