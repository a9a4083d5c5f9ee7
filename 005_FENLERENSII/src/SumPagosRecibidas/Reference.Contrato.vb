Option Strict Off
Option Explicit On

' Types of the SII web service reference SumPagosRecibidas (payments of received invoices, /ws/fr/SiiFactPAGV1SOAP), written from the calls the
' project makes: only the members it uses. XML names and namespaces follow the SII records
' (SuministroInformacion.xsd, SuministroLR.xsd, RespuestaSuministro.xsd). The message body members
' carry their namespace also in an XmlElementAttribute: Mono's WCF takes it from there, not from
' MessageBodyMemberAttribute.

Namespace SumPagosRecibidas

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum VersionSiiType
        ''' <summary>
        ''' Item11 is a legal VB name for the value "1.1", which can't be an identifier.
        ''' XmlSerializer writes and reads the attribute's text rather than the member name, so
        ''' without it the element would carry "Item11".
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("1.1")>  _
        Item11
    End Enum

    ''' <summary>
    ''' The members carry no XmlEnum, so XmlSerializer matches the response text to the member names
    ''' exactly. "Correcto" reads as Correcto, and a state not listed here makes deserialization
    ''' throw.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Public Enum EstadoEnvioType
        Correcto
        ParcialmenteCorrecto
        Incorrecto
    End Enum

    ''' <summary>
    ''' Same rule as the shipment state, one level down: each response line carries one of these
    ''' three texts, matched by member name.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Public Enum EstadoRegistroType
        Correcto
        AceptadoConErrores
        Incorrecto
    End Enum

    ''' <summary>
    ''' Each member name is the code written as the element's text. An incoming code that is not
    ''' listed here makes XmlSerializer throw while reading.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum CountryType2
        ''' <summary>
        ''' AF is value 0, so it is what CodigoPais holds in a new IDOtroType. It only reaches the
        ''' XML when CodigoPaisSpecified is set.
        ''' </summary>
        AF
        AL
        DE
        AD
        AO
        AI
        AQ
        AG
        SA
        DZ
        AR
        AM
        AW
        AU
        AT
        AZ
        BS
        BH
        BD
        BB
        BE
        BZ
        BJ
        BM
        BY
        BO
        BA
        BW
        BV
        BR
        BN
        BG
        BF
        BI
        BT
        CV
        KY
        KH
        CM
        CA
        CF
        CC
        CO
        KM
        CG
        CD
        CK
        KP
        KR
        CI
        CR
        HR
        CU
        TD
        CZ
        CL
        CN
        CY
        CW
        DK
        DM
        ''' <summary>
        ''' DO, IN, IS, ME, AS and TO are VB keywords, hence the brackets. The brackets are not part
        ''' of the name, so the XML text is the plain two letters.
        ''' </summary>
        [DO]
        EC
        EG
        AE
        ER
        SK
        SI
        ES
        US
        EE
        ET
        FO
        PH
        FI
        FJ
        FR
        GA
        GM
        GE
        GS
        GH
        GI
        GD
        GR
        GL
        GU
        GT
        GG
        GN
        GQ
        GW
        GY
        HT
        HM
        HN
        HK
        HU
        [IN]
        ID
        IR
        IQ
        IE
        IM
        [IS]
        IL
        IT
        JM
        JP
        JE
        JO
        KZ
        KE
        KG
        KI
        KW
        LA
        LS
        LV
        LB
        LR
        LY
        LI
        LT
        LU
        XG
        MO
        MK
        MG
        MY
        MW
        MV
        ML
        MT
        FK
        MP
        MA
        MH
        MU
        MR
        YT
        UM
        MX
        FM
        MD
        MC
        MN
        [ME]
        MS
        MZ
        MM
        NA
        NR
        CX
        NP
        NI
        NE
        NG
        NU
        NF
        NO
        NC
        NZ
        IO
        OM
        NL
        BQ
        PK
        PW
        PA
        PG
        PY
        PE
        PN
        PF
        PL
        PT
        PR
        QA
        GB
        RW
        RO
        RU
        SB
        SV
        WS
        [AS]
        KN
        SM
        SX
        PM
        VC
        SH
        LC
        ST
        SN
        RS
        SC
        SL
        SG
        SY
        SO
        LK
        SZ
        ZA
        SD
        SS
        SE
        CH
        SR
        TH
        TW
        TZ
        TJ
        PS
        TF
        TL
        TG
        TK
        [TO]
        TT
        TN
        TC
        TM
        TR
        TV
        UA
        UG
        UY
        UZ
        VU
        VA
        VE
        VN
        VG
        VI
        WF
        YE
        DJ
        ZM
        ZW
        QU
        XB
        XU
        XN
    End Enum

    ''' <summary>
    ''' The codes run from "02" to "07". There is no member for any other text, so such a value in a
    ''' document being read makes deserialization fail.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum PersonaFisicaJuridicaIDTypeType
        ''' <summary>
        ''' Item02 is value 0, so a new IDOtroType writes "02" for IDType unless the caller sets
        ''' another.
        ''' </summary>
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

    ''' <summary>
    ''' Same digit-text mapping as the ID types, here "01" to "05". Item01 is value 0 and is what
    ''' Medio holds until it is set.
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
    Partial Public Class CabeceraSiiCobrosPagos

        ''' <summary>
        ''' There is no Specified companion and the enum has one member, so every header written
        ''' carries IDVersionSii as "1.1". The Order values fix the element sequence. XmlSerializer
        ''' requires that once one member of a type has an Order, every serialized member of that
        ''' type has one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDVersionSii As VersionSiiType

        ''' <summary>
        ''' A Nothing Titular leaves the element out, because XmlSerializer omits null members that
        ''' are not marked IsNullable.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Titular As PersonaFisicaJuridicaESType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DatosPresentacionType

        ''' <summary>
        ''' Both members of this type stay strings, so the serializer hands over the element text
        ''' without parsing it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NIFPresentador As String

        ''' <summary>
        ''' Received as plain text too, so nothing here checks it against a date format. A caller
        ''' that needs a date must parse it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TimestampPresentacion As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class IDOtroType

        ''' <summary>
        ''' Written only when CodigoPaisSpecified is True. Otherwise the default AF could not be
        ''' told apart from a country left unset.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodigoPais As CountryType2

        ''' <summary>
        ''' XmlSerializer's naming convention pairs this flag with CodigoPais. When writing, False
        ''' omits that element. When reading, the flag turns True only if the element is present.
        ''' XmlIgnore keeps the flag itself out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CodigoPaisSpecified As Boolean

        ''' <summary>
        ''' There is no Specified flag, so the element is always written: Item02, that is "02", if
        ''' the caller never sets it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IDType As PersonaFisicaJuridicaIDTypeType

        ''' <summary>
        ''' A Nothing ID leaves the element out rather than writing an empty one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ID As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DatosPagoCobroType

        ''' <summary>
        ''' Fecha and Importe are strings, so the serializer writes exactly the text the caller
        ''' formatted. No date or decimal conversion, and so no culture, comes into play in this
        ''' type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Fecha As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Importe As String

        ''' <summary>
        ''' Always written, since there is no Specified flag; it defaults to Item01 ("01").
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Medio As MedioPagoType

        ''' <summary>
        ''' Last in the sequence, after Medio. A Nothing value drops the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Cuenta_O_Medio As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd", IsNullable:=False)>  _
    Partial Public Class SuministroLRPagosRecibidas
        Inherits SuministroInformacionCobrosPagos

        ''' <summary>
        ''' XmlElement on the array writes each item as a repeated RegistroLRPagos element directly
        ''' under the root, with no wrapping list element. XmlSerializer writes the members
        ''' inherited from SuministroInformacionCobrosPagos before these.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroLRPagos", Order:=0)>  _
        Public Property RegistroLRPagos As LRPagosEmitidasType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLRPagosRecibidasType

        ''' <summary>
        ''' CSV comes first in the response sequence. It is a String, so it is Nothing when the
        ''' service leaves it out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CSV As String

        ''' <summary>
        ''' This element is in RespuestaSuministro's namespace. Its children are in
        ''' SuministroInformacion's namespace, which DatosPresentacionType's XmlType sets.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DatosPresentacion As DatosPresentacionType

        ''' <summary>
        ''' This is the request header's type, so the same namespace split applies. The Cabecera
        ''' element belongs to this type's namespace, while IDVersionSii and Titular inside it are
        ''' read in SuministroInformacion's.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Cabecera As CabeceraSiiCobrosPagos

        ''' <summary>
        ''' A non-nullable enum. If the response has no EstadoEnvio element, the property keeps
        ''' value 0, Correcto.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property EstadoEnvio As EstadoEnvioType

        ''' <summary>
        ''' Read flat, one RespuestaRecibidaPagoType per RespuestaLinea element, the same way
        ''' RegistroLRPagos is written on the request.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea", Order:=4)>  _
        Public Property RespuestaLinea As RespuestaRecibidaPagoType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaRecibidaPagoType

        ''' <summary>
        ''' Order 0 to 3 keep a line's elements in schema sequence: IDFactura, EstadoRegistro, then
        ''' the two error fields.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDFactura As IDFacturaRecibidaNombreBCType

        ''' <summary>
        ''' Same default as EstadoEnvio: if the element is absent, the line's state reads as
        ''' Correcto.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property EstadoRegistro As EstadoRegistroType

        ''' <summary>
        ''' A String, not a number, so the code keeps its text as sent, leading zeros included. It
        ''' is Nothing when the line carries no error code.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CodigoErrorRegistro As String

        ''' <summary>
        ''' Read as sent, and Nothing when the line has no description.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DescripcionErrorRegistro As String

    End Class

    ''' <summary>
    ''' Not filled or read by the project; the operation that carries it is part of the service contract.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
    Partial Public Class ConsultaPagosType

    End Class

    ''' <summary>
    ''' Not filled or read by the project; the operation that carries it is part of the service contract.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaPagosType

    End Class

    ''' <summary>
    ''' ConfigurationName is the contract name WCF looks for in endpoint configuration, so an
    ''' endpoint set up in config must name "SumPagosRecibidas.siiSOAP". The Namespace is the WSDL's
    ''' target namespace.
    ''' </summary>
    <System.ServiceModel.ServiceContractAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroPagosRecibidas.wsdl", ConfigurationName:="SumPagosRecibidas.siiSOAP")>  _
    Public Interface siiSOAP

        ''' <summary>
        ''' An empty Action sends no SOAPAction value, and a ReplyAction of "*" accepts the reply
        ''' whatever its action. XmlSerializerFormat makes WCF use XmlSerializer, so the Xml
        ''' attributes on these types shape the body. SupportFaults lets fault details go through
        ''' XmlSerializer as well.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function SuministroLRPagosRecibidas(ByVal request As SuministroLRPagosRecibidasRequest) As SuministroLRPagosRecibidasResponse

        ''' <summary>
        ''' Same binding settings as the submission. Its request and response bodies are the two
        ''' memberless query types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function ConsultaLRPagosRecibidas(ByVal request As ConsultaLRPagosRecibidasRequest) As ConsultaLRPagosRecibidasResponse
    End Interface

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class SuministroLRPagosRecibidasRequest

        ''' <summary>
        ''' IsWrapped False puts this member straight into the SOAP body with no operation wrapper.
        ''' The body element is named after the field, SuministroLRPagosRecibidas, the same name and
        ''' namespace as that class's XmlRoot.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
        Public SuministroLRPagosRecibidas As SuministroLRPagosRecibidas
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class SuministroLRPagosRecibidasResponse

        ''' <summary>
        ''' The reply's body element is bound by this field's name, RespuestaLRPagosRecibidas, in
        ''' the namespace given on both attributes.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
        Public RespuestaLRPagosRecibidas As RespuestaLRPagosRecibidasType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class ConsultaLRPagosRecibidasRequest

        ''' <summary>
        ''' ConsultaPagosType has no members, so this writes a bare ConsultaPagos element in
        ''' ConsultaLR's namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
        Public ConsultaPagos As ConsultaPagosType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class ConsultaLRPagosRecibidasResponse

        ''' <summary>
        ''' The type has no members, so XmlSerializer skips any children of a received
        ''' RespuestaConsultaPagos as unknown elements.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>  _
        Public RespuestaConsultaPagos As RespuestaConsultaPagosType
    End Class

End Namespace
