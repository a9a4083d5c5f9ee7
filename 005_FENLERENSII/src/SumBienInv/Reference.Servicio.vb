Option Strict Off
Option Explicit On

' Types of the SII web service reference SumBienInv (investment goods, /ws/bi/SiiFactBIV1SOAP), written from the calls the
' project makes: only the members it uses. XML names and namespaces follow the SII records
' (SuministroInformacion.xsd, SuministroLR.xsd, RespuestaSuministro.xsd). The message body members
' carry their namespace also in an XmlElementAttribute: Mono's WCF takes it from there, not from
' MessageBodyMemberAttribute.

Namespace SumBienInv

    ''' <summary>
    ''' The member name cannot contain a dot, so XmlEnumAttribute supplies the text "1.1" that goes
    ''' into the XML; with one member, every header built on this type carries that version.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum VersionSiiType
        <System.Xml.Serialization.XmlEnumAttribute("1.1")>  _
        Item11
    End Enum

    ''' <summary>
    ''' These members have no XmlEnumAttribute, so XmlSerializer writes each one by its name: A0, A1
    ''' or A4.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum ClaveTipoComunicacionType
        A0
        A1
        A4
    End Enum

    ''' <summary>
    ''' Each member is written as the quoted text, for example Item0A as "0A". The zero value is
    ''' Item01, so a Periodo that is never assigned goes out as "01"; both record classes set Item0A
    ''' explicitly.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum TipoPeriodoType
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
        <System.Xml.Serialization.XmlEnumAttribute("06")>  _
        Item06
        <System.Xml.Serialization.XmlEnumAttribute("07")>  _
        Item07
        <System.Xml.Serialization.XmlEnumAttribute("08")>  _
        Item08
        <System.Xml.Serialization.XmlEnumAttribute("09")>  _
        Item09
        <System.Xml.Serialization.XmlEnumAttribute("10")>  _
        Item10
        <System.Xml.Serialization.XmlEnumAttribute("11")>  _
        Item11
        <System.Xml.Serialization.XmlEnumAttribute("12")>  _
        Item12
        <System.Xml.Serialization.XmlEnumAttribute("0A")>  _
        Item0A
    End Enum

    ''' <summary>
    ''' State of a whole submission, read from replies. A reply text outside these three names makes
    ''' XmlSerializer fail while reading the response.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Public Enum EstadoEnvioType
        Correcto
        ParcialmenteCorrecto
        Incorrecto
    End Enum

    ''' <summary>
    ''' State of one record in a reply; the same type backs the Estado property of the record
    ''' classes.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Public Enum EstadoRegistroType
        Correcto
        AceptadoConErrores
        Incorrecto
    End Enum

    ''' <summary>
    ''' Each member serializes as its two-digit text, for example Item05 as "05", because of
    ''' XmlEnumAttribute.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum PersonaFisicaJuridicaIDTypeType
        <System.Xml.Serialization.XmlEnumAttribute("02")>  _
        Item02
        <System.Xml.Serialization.XmlEnumAttribute("03")>  _
        Item03
        <System.Xml.Serialization.XmlEnumAttribute("04")>  _
        Item04
        <System.Xml.Serialization.XmlEnumAttribute("05")>  _
        Item05
        <System.Xml.Serialization.XmlEnumAttribute("06")>  _
        Item06
        <System.Xml.Serialization.XmlEnumAttribute("07")>  _
        Item07
    End Enum

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class PersonaFisicaJuridicaESType

        ''' <summary>
        ''' Order fixes the element sequence; XmlSerializer requires Order on every element member
        ''' of a class once any member has it, so a new property here needs one too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NombreRazon As String

        ''' <summary>
        ''' A string left as Nothing is left out of the XML rather than written empty, because the
        ''' element is not marked nullable.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NIFRepresentante As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property NIF As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class CabeceraSii

        ''' <summary>
        ''' As an enum, this is a value type and is always written, so every CabeceraSii carries
        ''' IDVersionSii even if never assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDVersionSii As VersionSiiType

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Titular As PersonaFisicaJuridicaESType

        ''' <summary>
        ''' Also a value type, always written; left unassigned it goes out as A0, the zero member.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property TipoComunicacion As ClaveTipoComunicacionType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class CabeceraSiiBaja

        ''' <summary>
        ''' Header for cancellations: the same first two elements as CabeceraSii with no
        ''' TipoComunicacion. The cancellation request and its reply both use this type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDVersionSii As VersionSiiType

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Titular As PersonaFisicaJuridicaESType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class RegistroSiiPeriodoLiquidacion

        ''' <summary>
        ''' Held as text; the record classes fill it from an Integer with ToString, so 2017 is sent
        ''' as "2017".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Ejercicio As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Periodo As TipoPeriodoType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DatosPresentacionType

        ''' <summary>
        ''' Filled only from replies; the timestamp is kept as the raw string, so any parsing is
        ''' left to the reader.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NIFPresentador As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TimestampPresentacion As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
    Partial Public Class LRBienesInversionType

        ''' <summary>
        ''' The class is in the SuministroLR namespace, but this element is placed in
        ''' SuministroInformacion through its own Namespace. IDFactura below has none, so it takes
        ''' the class namespace; changing either alters the XML the service receives.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd", Order:=0)>  _
        Public Property PeriodoLiquidacion As RegistroSiiPeriodoLiquidacion

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IDFactura As IDFacturaComunitariaType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd", IsNullable:=False)>  _
    Partial Public Class SuministroLRBienesInversion

        ''' <summary>
        ''' AnonymousType together with XmlRoot makes this class the document element in
        ''' SuministroLR, with no named schema type. Cabecera is moved into SuministroInformacion by
        ''' its own Namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd", Order:=0)>  _
        Public Property Cabecera As CabeceraSii

        ''' <summary>
        ''' XmlElementAttribute on an array writes each record as a repeated
        ''' RegistroLRBienesInversion sibling with no wrapper element; three records give three such
        ''' elements. A Nothing array writes none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroLRBienesInversion", Order:=1)>  _
        Public Property RegistroLRBienesInversion As LRBienesInversionType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
    Partial Public Class LRBajaBienesInversionType

        ''' <summary>
        ''' Same layout as LRBienesInversionType: the period goes into SuministroInformacion and
        ''' IDFactura stays in SuministroLR, the class namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd", Order:=0)>  _
        Public Property PeriodoLiquidacion As RegistroSiiPeriodoLiquidacion

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IDFactura As IDFacturaComunitariaType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd", IsNullable:=False)>  _
    Partial Public Class BajaLRBienesInversion

        ''' <summary>
        ''' Root of the cancellation message; it uses CabeceraSiiBaja, so no TipoComunicacion is
        ''' sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd", Order:=0)>  _
        Public Property Cabecera As CabeceraSiiBaja

        ''' <summary>
        ''' Cancelled records repeat as RegistroLRBajaBienesInversion siblings with no wrapper, in
        ''' the same way as the submission records.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroLRBajaBienesInversion", Order:=1)>  _
        Public Property RegistroLRBajaBienesInversion As LRBajaBienesInversionType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLRBienesInversionType

        ''' <summary>
        ''' Filled from the reply; a reply without this element leaves it Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CSV As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DatosPresentacion As DatosPresentacionType

        ''' <summary>
        ''' The reply carries a CabeceraSii back, the same header type that was sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Cabecera As CabeceraSii

        ''' <summary>
        ''' Outcome of the whole batch; each record has its own outcome in RespuestaLinea.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property EstadoEnvio As EstadoEnvioType

        ''' <summary>
        ''' Each RespuestaLinea element in the reply becomes one array entry; with no such elements
        ''' the array stays Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea", Order:=4)>  _
        Public Property RespuestaLinea As RespuestaBienType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaBienType

        ''' <summary>
        ''' Each line identifies its record by IDFactura and carries that record's state and, when
        ''' present, an error code and text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDFactura As IDFacturaComunitariaType

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property EstadoRegistro As EstadoRegistroType

        ''' <summary>
        ''' The error code is kept as a string, not a number, so it is stored exactly as the reply
        ''' wrote it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CodigoErrorRegistro As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DescripcionErrorRegistro As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLRBajaBienesInversionType

        ''' <summary>
        ''' Reply to a cancellation; same element order as the submission reply, with a
        ''' CabeceraSiiBaja header.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CSV As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DatosPresentacion As DatosPresentacionType

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Cabecera As CabeceraSiiBaja

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property EstadoEnvio As EstadoEnvioType

        ''' <summary>
        ''' One entry per RespuestaLinea element, typed as RespuestaBienBajaType instead of
        ''' RespuestaBienType.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea", Order:=4)>  _
        Public Property RespuestaLinea As RespuestaBienBajaType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaBienBajaType

        ''' <summary>
        ''' The per-line fields match RespuestaBienType in the same order; only the class differs.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDFactura As IDFacturaComunitariaType

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property EstadoRegistro As EstadoRegistroType

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CodigoErrorRegistro As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DescripcionErrorRegistro As String

    End Class

    ''' <summary>
    ''' ConfigurationName is the contract name WCF would look up in configuration; the only
    ''' constructor shown takes binding and address directly.
    ''' </summary>
    <System.ServiceModel.ServiceContractAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroBienesInversion.wsdl", ConfigurationName:="SumBienInv.siiSOAP")>  _
    Public Interface siiSOAP

        ''' <summary>
        ''' Action "" sends an empty SOAPAction, and ReplyAction "*" accepts a reply with any
        ''' action. XmlSerializerFormat makes WCF use XmlSerializer, so the Xml attributes on the
        ''' types above shape the message; SupportFaults lets SOAP faults be read with it as well.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function SuministroLRBienesInversion(ByVal request As SuministroLRBienesInversionRequest) As SuministroLRBienesInversionResponse

        ''' <summary>
        ''' Cancellation call, with the same action and serializer settings as the submission call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function AnulacionLRBienesInversion(ByVal request As AnulacionLRBienesInversionRequest) As AnulacionLRBienesInversionResponse
    End Interface

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class SuministroLRBienesInversionRequest

        ''' <summary>
        ''' With IsWrapped False on the class, this field is the body element itself, named after
        ''' the field; renaming the field renames the element on the wire.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
        Public SuministroLRBienesInversion As SuministroLRBienesInversion
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class SuministroLRBienesInversionResponse

        ''' <summary>
        ''' The reply body element is read into this field by its name and RespuestaSuministro
        ''' namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
        Public RespuestaLRBienesInversion As RespuestaLRBienesInversionType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class AnulacionLRBienesInversionRequest

        ''' <summary>
        ''' The body element of the cancellation request takes its name from this field.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
        Public BajaLRBienesInversion As BajaLRBienesInversion
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class AnulacionLRBienesInversionResponse

        ''' <summary>
        ''' Reply body element of the cancellation, matched by this name and namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
        Public RespuestaLRBajaBienesInversion As RespuestaLRBajaBienesInversionType
    End Class

    ''' <summary>
    ''' WCF proxy for the investment-goods book; binding and address come from the caller.
    ''' </summary>
    Partial Public Class siiSOAPClient
        Inherits System.ServiceModel.ClientBase(Of FENLEREN.SII.SumBienInv.siiSOAP)
        Implements FENLEREN.SII.SumBienInv.siiSOAP

        ''' <summary>
        ''' ClientBase built from an explicit binding and address does not read endpoint settings
        ''' from configuration.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Explicit implementation of the contract method; it only forwards the whole message to
        ''' the WCF channel.
        ''' </summary>
        Function SumBienInv_siiSOAP_SuministroLRBienesInversion(ByVal request As FENLEREN.SII.SumBienInv.SuministroLRBienesInversionRequest) As FENLEREN.SII.SumBienInv.SuministroLRBienesInversionResponse Implements FENLEREN.SII.SumBienInv.siiSOAP.SuministroLRBienesInversion
            Return MyBase.Channel.SuministroLRBienesInversion(request)
        End Function

        ''' <summary>
        ''' Public entry point: it wraps the payload in a request message and calls through the
        ''' interface cast, because the contract method is implemented under another name. Only the
        ''' body content of the reply is returned.
        ''' </summary>
        Public Function SuministroLRBienesInversion(ByVal SuministroLRBienesInversion1 As FENLEREN.SII.SumBienInv.SuministroLRBienesInversion) As FENLEREN.SII.SumBienInv.RespuestaLRBienesInversionType
            Dim inValue As New FENLEREN.SII.SumBienInv.SuministroLRBienesInversionRequest()
            inValue.SuministroLRBienesInversion = SuministroLRBienesInversion1
            Dim retVal As FENLEREN.SII.SumBienInv.SuministroLRBienesInversionResponse = CType(Me, FENLEREN.SII.SumBienInv.siiSOAP).SuministroLRBienesInversion(inValue)
            Return retVal.RespuestaLRBienesInversion
        End Function

        ''' <summary>
        ''' Forwards the cancellation message to the channel; a SOAP fault from the service surfaces
        ''' as a FaultException from this call.
        ''' </summary>
        Function SumBienInv_siiSOAP_AnulacionLRBienesInversion(ByVal request As FENLEREN.SII.SumBienInv.AnulacionLRBienesInversionRequest) As FENLEREN.SII.SumBienInv.AnulacionLRBienesInversionResponse Implements FENLEREN.SII.SumBienInv.siiSOAP.AnulacionLRBienesInversion
            Return MyBase.Channel.AnulacionLRBienesInversion(request)
        End Function

        ''' <summary>
        ''' Wraps BajaLRBienesInversion into the request, calls through the interface, and returns
        ''' just the reply body object.
        ''' </summary>
        Public Function AnulacionLRBienesInversion(ByVal BajaLRBienesInversion As FENLEREN.SII.SumBienInv.BajaLRBienesInversion) As FENLEREN.SII.SumBienInv.RespuestaLRBajaBienesInversionType
            Dim inValue As New FENLEREN.SII.SumBienInv.AnulacionLRBienesInversionRequest()
            inValue.BajaLRBienesInversion = BajaLRBienesInversion
            Dim retVal As FENLEREN.SII.SumBienInv.AnulacionLRBienesInversionResponse = CType(Me, FENLEREN.SII.SumBienInv.siiSOAP).AnulacionLRBienesInversion(inValue)
            Return retVal.RespuestaLRBajaBienesInversion
        End Function
    End Class

End Namespace
