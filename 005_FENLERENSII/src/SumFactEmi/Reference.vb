Option Strict Off
Option Explicit On

' Types of the SII web service reference SumFactEmi (issued invoices, /ws/fe/SiiFactFEV1SOAP), written from the calls the
' project makes: only the members it uses. XML names and namespaces follow the SII records
' (SuministroInformacion.xsd, SuministroLR.xsd, RespuestaSuministro.xsd). The message body members
' carry their namespace also in an XmlElementAttribute: Mono's WCF takes it from there, not from
' MessageBodyMemberAttribute.

Namespace SumFactEmi

    ''' <summary>
    ''' VersionSiiType has a single member, so an unassigned IDVersionSii already holds Item11, the
    ''' zero value. It serializes as 1.1 without the caller setting it.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum VersionSiiType
        ''' <summary>
        ''' XmlEnumAttribute replaces the member name in the XML in both directions. Item11 is
        ''' written as 1.1, and a response header holding any other text fails to deserialize into
        ''' this enum.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("1.1")>  _
        Item11
    End Enum

    ''' <summary>
    ''' With no XmlEnumAttribute, the member name itself is the XML text, so A0, A1 and A4 are
    ''' written as they stand. A0 is the zero member and is what an unassigned TipoComunicacion
    ''' sends.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum ClaveTipoComunicacionType
        A0
        A1
        A4
    End Enum

    ''' <summary>
    ''' A member name cannot start with a digit, so each code is an ItemNN member whose
    ''' XmlEnumAttribute holds the text: Item03 is written as 03. Periodo has no Specified
    ''' companion, so an unset period sends 01, the text of the zero member.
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
        ''' <summary>
        ''' This is the only code that is not two digits: Item0A maps to the text 0A both when
        ''' writing and when reading.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("0A")>  _
        Item0A
    End Enum

    ''' <summary>
    ''' This enum is filled from responses. The serializer matches the element text against the
    ''' member names, so a status text outside these three makes deserialization of the whole
    ''' response throw.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Public Enum EstadoEnvioType
        Correcto
        ParcialmenteCorrecto
        Incorrecto
    End Enum

    ''' <summary>
    ''' This is the per-line status, read the same way as EstadoEnvioType. The two enums are
    ''' distinct types with the same integer layout, so an integer cast maps ParcialmenteCorrecto
    ''' (1) onto AceptadoConErrores (1).
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Public Enum EstadoRegistroType
        Correcto
        AceptadoConErrores
        Incorrecto
    End Enum

    ''' <summary>
    ''' There is no XmlEnumAttribute here, so each member name is the XML text in both directions.
    ''' Only IDOtroType.CodigoPais uses this enum, and it is written only when CodigoPaisSpecified
    ''' is True; an unset value is AF, the zero member.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum CountryType2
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
        ''' Brackets escape a Visual Basic keyword only in source. The serializer sees the name DO
        ''' and writes that text, and code refers to the member as CountryType2.[DO].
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
        ''' <summary>
        ''' This is escaped as a keyword like [DO]; the XML text is IN.
        ''' </summary>
        [IN]
        ID
        IR
        IQ
        IE
        IM
        ''' <summary>
        ''' This is escaped as a keyword; the XML text is IS.
        ''' </summary>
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
        ''' <summary>
        ''' This is escaped as a keyword; the XML text is ME.
        ''' </summary>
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
        ''' <summary>
        ''' This is escaped as a keyword; the XML text is AS.
        ''' </summary>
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
        ''' <summary>
        ''' This is escaped as a keyword; the XML text is TO.
        ''' </summary>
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
    ''' The codes run from 02 to 07 with no 01 member. IDOtroType.IDType has no Specified flag, so
    ''' it is always written, and an unassigned value sends 02.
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

    ''' <summary>
    ''' The names are written verbatim. TipoFactura is always serialized, so leaving it unassigned
    ''' sends F1. Because F3 to F6 and LC follow R5 in declaration order, F3 has the integer value 7
    ''' if values are ever stored as numbers.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum ClaveTipoFacturaType
        F1
        F2
        R1
        R2
        R3
        R4
        R5
        F3
        F4
        F5
        F6
        LC
    End Enum

    ''' <summary>
    ''' This is written only when FacturaExpedidaType.TipoRectificativaSpecified is True. Otherwise
    ''' the element is left out, even though the field still holds S, its zero value.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum ClaveTipoRectificativaType
        S
        I
    End Enum

    ''' <summary>
    ''' The codes 01 to 17 are ItemNN members with the code in XmlEnumAttribute. This enum backs
    ''' three FacturaExpedidaType fields: the main key, which is always written and sends 01 when
    ''' unset, and two additional keys, each gated by its own Specified flag.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum IdOperacionesTrascendenciaTributariaType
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
        <System.Xml.Serialization.XmlEnumAttribute("13")>  _
        Item13
        <System.Xml.Serialization.XmlEnumAttribute("14")>  _
        Item14
        <System.Xml.Serialization.XmlEnumAttribute("15")>  _
        Item15
        <System.Xml.Serialization.XmlEnumAttribute("16")>  _
        Item16
        <System.Xml.Serialization.XmlEnumAttribute("17")>  _
        Item17
    End Enum

    ''' <summary>
    ''' Here and in VariosDestinatariosType, S is the zero member, so an unassigned field reads S.
    ''' The paired Specified property, not the value, decides whether the element appears.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum EmitidaPorTercerosType
        S
        N
    End Enum

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum VariosDestinatariosType
        S
        N
    End Enum

    ''' <summary>
    ''' The digit codes 1 to 4 travel through Item1 to Item4. DatosInmuebleType.SituacionInmueble
    ''' has no Specified flag, so every DetalleInmueble item writes this element, sending 1 when it
    ''' is unassigned.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum SituacionInmuebleType
        <System.Xml.Serialization.XmlEnumAttribute("1")>  _
        Item1
        <System.Xml.Serialization.XmlEnumAttribute("2")>  _
        Item2
        <System.Xml.Serialization.XmlEnumAttribute("3")>  _
        Item3
        <System.Xml.Serialization.XmlEnumAttribute("4")>  _
        Item4
    End Enum

    ''' <summary>
    ''' The names E1 to E6 are the XML text; the value reaches the XML only through
    ''' DetalleExentaType with its Specified flag set.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum CausaExencionType
        E1
        E2
        E3
        E4
        E5
        E6
    End Enum

    ''' <summary>
    ''' The names S1 to S3 are the XML text. Both NoExenta variants write TipoNoExenta
    ''' unconditionally, so an unassigned value sends S1.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum TipoOperacionSujetaNoExentaType
        S1
        S2
        S3
    End Enum

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class PersonaFisicaJuridicaESType

        ''' <summary>
        ''' Elements are written in ascending Order. XmlSerializer requires Order on every
        ''' serialized member of a type once any member uses it, which is why each property carries
        ''' one. String members left as Nothing produce no element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NombreRazon As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NIFRepresentante As String

        ''' <summary>
        ''' Unlike PersonaFisicaJuridicaType, the NIF here is a plain element with no IDOtro
        ''' alternative.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property NIF As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class CabeceraSii

        ''' <summary>
        ''' This header is used by SuministroLRFacturasEmitidas and its response. IDVersionSii is a
        ''' value type with no Specified flag, so it is always sent, as 1.1.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDVersionSii As VersionSiiType

        ''' <summary>
        ''' If Titular is left as Nothing, its element is omitted, and the header then carries only
        ''' the version and TipoComunicacion.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Titular As PersonaFisicaJuridicaESType

        ''' <summary>
        ''' This is always written; an unassigned field sends A0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property TipoComunicacion As ClaveTipoComunicacionType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class CabeceraSiiBaja

        ''' <summary>
        ''' This header is used by BajaLRFacturasEmitidas and RespuestaLRBajaFEmitidasType. It has
        ''' the first two members of CabeceraSii but no TipoComunicacion, and the two classes are
        ''' not interchangeable.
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
        ''' Ejercicio is a String, so it is written exactly as given. Periodo always follows it.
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
        ''' This type is read from responses. TimestampPresentacion stays a String, so no date
        ''' parsing happens and the text is kept as returned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NIFPresentador As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TimestampPresentacion As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class IDOtroType

        ''' <summary>
        ''' CodigoPais is emitted only when CodigoPaisSpecified is True. With the flag False the
        ''' element is skipped and the enum value is ignored.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodigoPais As CountryType2

        ''' <summary>
        ''' XmlIgnoreAttribute keeps the flag itself out of the XML. The serializer pairs it with
        ''' CodigoPais by the Specified suffix, so renaming either property breaks the pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CodigoPaisSpecified As Boolean

        ''' <summary>
        ''' This is always written; it sends 02 when unassigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IDType As PersonaFisicaJuridicaIDTypeType

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ID As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaExpedidaBCType

        ''' <summary>
        ''' This invoice identifier is used in cancellation records and their response lines. The
        ''' issuer NIF lives in its own nested class, so the XML nests NIF inside IDEmisorFactura.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDEmisorFactura As IDFacturaExpedidaBCTypeIDEmisorFactura

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NumSerieFacturaEmisor As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property FechaExpedicionFacturaEmisor As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaExpedidaBCTypeIDEmisorFactura

        ''' <summary>
        ''' This class has the same shape as IDFacturaExpedidaTypeIDEmisorFactura but is a separate
        ''' class, so an instance of one cannot be assigned where the other is expected.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NIF As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaARType

        ''' <summary>
        ''' This is the item type of FacturasAgrupadas and FacturasRectificadas. Each item is
        ''' written under the name from that array's XmlArrayItemAttribute, not under this type's
        ''' name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NumSerieFacturaEmisor As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property FechaExpedicionFacturaEmisor As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class PersonaFisicaJuridicaType

        ''' <summary>
        ''' This is the counterparty. NombreRazon and NIFRepresentante are plain strings, and the
        ''' identity is the choice held by Item.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NombreRazon As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NIFRepresentante As String

        ''' <summary>
        ''' Both attributes share Order 2 because they are alternatives for one slot. The serializer
        ''' names the element from Item's runtime type: a String becomes NIF and an IDOtroType
        ''' becomes IDOtro. Any other type makes serialization throw, and Nothing writes neither.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType), Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String), Order:=2)>  _
        Public Property Item As Object

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaExpedidaType

        ''' <summary>
        ''' This invoice identifier is used by submitted records and their response lines. Compared
        ''' with IDFacturaExpedidaBCType, it adds NumSerieFacturaEmisorResumenFin between the number
        ''' and the date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDEmisorFactura As IDFacturaExpedidaTypeIDEmisorFactura

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NumSerieFacturaEmisor As String

        ''' <summary>
        ''' This is a String, so records that leave it Nothing send only NumSerieFacturaEmisor and
        ''' the date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property NumSerieFacturaEmisorResumenFin As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property FechaExpedicionFacturaEmisor As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaExpedidaTypeIDEmisorFactura

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NIF As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DesgloseRectificacionType

        ''' <summary>
        ''' All three amounts are Strings written as the caller formats them. Any left as Nothing is
        ''' omitted, so ImporteRectificacion can carry one, two or all three.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property BaseRectificada As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property CuotaRectificada As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CuotaRecargoRectificado As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DatosInmuebleType

        ''' <summary>
        ''' This is always written; it sends 1 when unassigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property SituacionInmueble As SituacionInmuebleType

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ReferenciaCatastral As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DetalleExentaType

        ''' <summary>
        ''' Because CausaExencion is a value type, keeping it out of the XML relies on
        ''' CausaExencionSpecified. That flag is False by default, so a DetalleExentaType built
        ''' without setting it sends only BaseImponible.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CausaExencion As CausaExencionType

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CausaExencionSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property BaseImponible As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DetalleIVAEmitidaType

        ''' <summary>
        ''' This is the IVA line under Entrega and DesgloseFactura. The rate, base and quota come
        ''' first, then the two equivalence surcharge fields, each omitted when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TipoImpositivo As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property BaseImponible As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CuotaRepercutida As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property TipoRecargoEquivalencia As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property CuotaRecargoEquivalencia As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DetalleIVAEmitidaPrestacionType

        ''' <summary>
        ''' This is the line type for PrestacionServicios. It has the first three elements of
        ''' DetalleIVAEmitidaType without the surcharge pair, so surcharge figures cannot be sent
        ''' through this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TipoImpositivo As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property BaseImponible As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CuotaRepercutida As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class NoSujetaType

        ''' <summary>
        ''' Both amounts are optional Strings. A NoSujeta instance with both left Nothing is still
        ''' written, as an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ImportePorArticulos7_14_Otros As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ImporteTAIReglasLocalizacion As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class SujetaTypeNoExenta

        ''' <summary>
        ''' This is always written before the DesgloseIVA wrapper; it sends S1 when unassigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TipoNoExenta As TipoOperacionSujetaNoExentaType

        ''' <summary>
        ''' XmlArrayAttribute writes a DesgloseIVA wrapper holding one DetalleIVA element per array
        ''' item. A Nothing array omits the wrapper, while an empty array writes an empty wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute("DetalleIVA", IsNullable:=False)>  _
        Public Property DesgloseIVA As DetalleIVAEmitidaType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class SujetaType

        ''' <summary>
        ''' Exenta is a wrapper of DetalleExenta items, and NoExenta is a single element. Either can
        ''' be Nothing, and when both are set they appear in that order.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("DetalleExenta", IsNullable:=False)>  _
        Public Property Exenta As DetalleExentaType()

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NoExenta As SujetaTypeNoExenta

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class SujetaPrestacionTypeNoExenta

        ''' <summary>
        ''' This is the services counterpart of SujetaTypeNoExenta; it differs only in its item
        ''' type, DetalleIVAEmitidaPrestacionType.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TipoNoExenta As TipoOperacionSujetaNoExentaType

        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute("DetalleIVA", IsNullable:=False)>  _
        Public Property DesgloseIVA As DetalleIVAEmitidaPrestacionType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class SujetaPrestacionType

        ''' <summary>
        ''' This type shares DetalleExentaType with SujetaType; only the NoExenta branch differs
        ''' between the two.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("DetalleExenta", IsNullable:=False)>  _
        Public Property Exenta As DetalleExentaType()

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NoExenta As SujetaPrestacionTypeNoExenta

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class TipoSinDesgloseType

        ''' <summary>
        ''' Sujeta and NoSujeta form a sequence, not a choice: setting both writes both, with Sujeta
        ''' first.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Sujeta As SujetaType

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NoSujeta As NoSujetaType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class TipoSinDesglosePrestacionType

        ''' <summary>
        ''' This has the same layout as TipoSinDesgloseType but with the services variant of Sujeta;
        ''' NoSujetaType is shared.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Sujeta As SujetaPrestacionType

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NoSujeta As NoSujetaType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class TipoConDesgloseType

        ''' <summary>
        ''' PrestacionServicios is written before Entrega, and each is written only when it is not
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property PrestacionServicios As TipoSinDesglosePrestacionType

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Entrega As TipoSinDesgloseType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class FacturaExpedidaTypeTipoDesglose

        ''' <summary>
        ''' This is a choice between two breakdown shapes, resolved by Item's runtime type. A
        ''' TipoSinDesgloseType is written as DesgloseFactura and a TipoConDesgloseType as
        ''' DesgloseTipoOperacion. Assigning a TipoSinDesglosePrestacionType or any other type makes
        ''' serialization throw.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("DesgloseFactura", GetType(TipoSinDesgloseType), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("DesgloseTipoOperacion", GetType(TipoConDesgloseType), Order:=0)>  _
        Public Property Item As Object

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class FacturaExpedidaType

        ''' <summary>
        ''' This is the invoice body, written in Order 0 to 16. TipoFactura has no Specified flag,
        ''' so it always appears.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TipoFactura As ClaveTipoFacturaType

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TipoRectificativa As ClaveTipoRectificativaType

        ''' <summary>
        ''' Set this to True together with TipoRectificativa, because assigning the enum alone
        ''' leaves the element out.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TipoRectificativaSpecified As Boolean

        ''' <summary>
        ''' This writes a FacturasAgrupadas wrapper with IDFacturaAgrupada items; Nothing omits the
        ''' whole group.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
         System.Xml.Serialization.XmlArrayItemAttribute("IDFacturaAgrupada", IsNullable:=False)>  _
        Public Property FacturasAgrupadas As IDFacturaARType()

        ''' <summary>
        ''' This uses the same IDFacturaARType as FacturasAgrupadas but writes IDFacturaRectificada
        ''' items. The two arrays are independent, and both can be written.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
         System.Xml.Serialization.XmlArrayItemAttribute("IDFacturaRectificada", IsNullable:=False)>  _
        Public Property FacturasRectificadas As IDFacturaARType()

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ImporteRectificacion As DesgloseRectificacionType

        ''' <summary>
        ''' This is kept as a String, so the operation date goes out exactly as formatted by the
        ''' caller and is omitted when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property FechaOperacion As String

        ''' <summary>
        ''' This has no Specified flag, so it is always written; an unassigned field sends 01.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property ClaveRegimenEspecialOTrascendencia As IdOperacionesTrascendenciaTributariaType

        ''' <summary>
        ''' This first additional key is sent only when
        ''' ClaveRegimenEspecialOTrascendenciaAdicional1Specified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property ClaveRegimenEspecialOTrascendenciaAdicional1 As IdOperacionesTrascendenciaTributariaType

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ClaveRegimenEspecialOTrascendenciaAdicional1Specified As Boolean

        ''' <summary>
        ''' The second additional key is independent of the first. Setting only its Specified flag
        ''' writes Adicional2 without Adicional1.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property ClaveRegimenEspecialOTrascendenciaAdicional2 As IdOperacionesTrascendenciaTributariaType

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ClaveRegimenEspecialOTrascendenciaAdicional2Specified As Boolean

        ''' <summary>
        ''' ImporteTotal and DescripcionOperacion are sent as given. No total is computed here from
        ''' the breakdown amounts.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property ImporteTotal As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property DescripcionOperacion As String

        ''' <summary>
        ''' This writes a DatosInmueble wrapper holding one DetalleInmueble per item; Nothing omits
        ''' it.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=11),  _
         System.Xml.Serialization.XmlArrayItemAttribute("DetalleInmueble", IsNullable:=False)>  _
        Public Property DatosInmueble As DatosInmuebleType()

        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property ImporteTransmisionInmueblesSujetoAIVA As String

        ''' <summary>
        ''' This is written only when EmitidaPorTercerosODestinatarioSpecified is True, and
        ''' VariosDestinatarios likewise needs its own flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property EmitidaPorTercerosODestinatario As EmitidaPorTercerosType

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EmitidaPorTercerosODestinatarioSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property VariosDestinatarios As VariosDestinatariosType

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property VariosDestinatariosSpecified As Boolean

        ''' <summary>
        ''' The identity slot of PersonaFisicaJuridicaType is the NIF or IDOtro choice. Leaving
        ''' Contraparte as Nothing omits the counterparty.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property Contraparte As PersonaFisicaJuridicaType

        ''' <summary>
        ''' This is the last element of the record; its single Item decides which breakdown shape is
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property TipoDesglose As FacturaExpedidaTypeTipoDesglose

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
    Partial Public Class LRfacturasEmitidasType

        ''' <summary>
        ''' The namespace given here overrides this type's own namespace for this element only.
        ''' PeriodoLiquidacion goes out in the SuministroInformacion.xsd namespace, while IDFactura
        ''' and FacturaExpedida take this type's SuministroLR.xsd namespace, and the children of
        ''' each follow their own class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd", Order:=0)>  _
        Public Property PeriodoLiquidacion As RegistroSiiPeriodoLiquidacion

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IDFactura As IDFacturaExpedidaType

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property FacturaExpedida As FacturaExpedidaType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd", IsNullable:=False)>  _
    Partial Public Class SuministroLRFacturasEmitidas

        ''' <summary>
        ''' This is the root of the submit request body. Cabecera is placed in the
        ''' SuministroInformacion.xsd namespace even though this class belongs to SuministroLR.xsd.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd", Order:=0)>  _
        Public Property Cabecera As CabeceraSii

        ''' <summary>
        ''' XmlElementAttribute on an array writes the items as repeated sibling elements with no
        ''' wrapper. For example, three records give three RegistroLRFacturasEmitidas elements after
        ''' Cabecera, and Nothing or an empty array gives none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroLRFacturasEmitidas", Order:=1)>  _
        Public Property RegistroLRFacturasEmitidas As LRfacturasEmitidasType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
    Partial Public Class LRBajaExpedidasType

        ''' <summary>
        ''' This is a cancellation record: the period and the invoice identifier only, with no
        ''' invoice body.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd", Order:=0)>  _
        Public Property PeriodoLiquidacion As RegistroSiiPeriodoLiquidacion

        ''' <summary>
        ''' This uses IDFacturaExpedidaBCType, which has no NumSerieFacturaEmisorResumenFin.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IDFactura As IDFacturaExpedidaBCType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd", IsNullable:=False)>  _
    Partial Public Class BajaLRFacturasEmitidas

        ''' <summary>
        ''' This is the root of the cancellation request body, paired with CabeceraSiiBaja because
        ''' that message has no TipoComunicacion.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd", Order:=0)>  _
        Public Property Cabecera As CabeceraSiiBaja

        ''' <summary>
        ''' These are repeated RegistroLRBajaExpedidas elements with no wrapper, laid out as in
        ''' SuministroLRFacturasEmitidas.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroLRBajaExpedidas", Order:=1)>  _
        Public Property RegistroLRBajaExpedidas As LRBajaExpedidasType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLRFEmitidasType

        ''' <summary>
        ''' This is the submission response, filled by deserialization. CSV and DatosPresentacion
        ''' are reference types and stay Nothing when the response leaves them out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CSV As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DatosPresentacion As DatosPresentacionType

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Cabecera As CabeceraSii

        ''' <summary>
        ''' EstadoEnvio is a value type, so an absent element would read as Correcto, the zero
        ''' member. Through this property alone, an absent element cannot be told apart from a
        ''' Correcto status.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property EstadoEnvio As EstadoEnvioType

        ''' <summary>
        ''' Each RespuestaLinea element in the reply becomes one array item; the lines are collected
        ''' from siblings without a wrapper element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea", Order:=4)>  _
        Public Property RespuestaLinea As RespuestaExpedidaType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaExpedidaType

        ''' <summary>
        ''' The invoice identifier comes back as the same IDFacturaExpedidaType used when
        ''' submitting, so NIF, number and date can be compared with what was sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDFactura As IDFacturaExpedidaType

        ''' <summary>
        ''' This is the per-line status; as a value type, it reads Correcto when the element is
        ''' absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property EstadoRegistro As EstadoRegistroType

        ''' <summary>
        ''' The error code and its description stay Nothing when a line carries no error elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CodigoErrorRegistro As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DescripcionErrorRegistro As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLRBajaFEmitidasType

        ''' <summary>
        ''' This is the cancellation response, with the same layout as RespuestaLRFEmitidasType
        ''' except that the header is CabeceraSiiBaja and the lines are RespuestaExpedidaBajaType.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CSV As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DatosPresentacion As DatosPresentacionType

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Cabecera As CabeceraSiiBaja

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property EstadoEnvio As EstadoEnvioType

        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea", Order:=4)>  _
        Public Property RespuestaLinea As RespuestaExpedidaBajaType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaExpedidaBajaType

        ''' <summary>
        ''' The invoice is identified with IDFacturaExpedidaBCType, the same identifier type sent in
        ''' LRBajaExpedidasType.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDFactura As IDFacturaExpedidaBCType

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property EstadoRegistro As EstadoRegistroType

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CodigoErrorRegistro As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DescripcionErrorRegistro As String

    End Class

    ''' <summary>
    ''' Not filled or read by the project; the operation that carries it is part of the service contract.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
    Partial Public Class LRConsultaEmitidasType

    End Class

    ''' <summary>
    ''' Not filled or read by the project; the operation that carries it is part of the service contract.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
    Partial Public Class ConsultaLRFactInformadasClienteType

    End Class

    ''' <summary>
    ''' Not filled or read by the project; the operation that carries it is part of the service contract.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
    Partial Public Class ConsultaLRFactInformadasAgrupadasClienteType

    End Class

    ''' <summary>
    ''' Not filled or read by the project; the operation that carries it is part of the service contract.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRFacturasEmitidasType

    End Class

    ''' <summary>
    ''' Not filled or read by the project; the operation that carries it is part of the service contract.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRFactInformadasClienteType

    End Class

    ''' <summary>
    ''' Not filled or read by the project; the operation that carries it is part of the service contract.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRFactInformadasAgrupadasClienteType

    End Class

    ''' <summary>
    ''' ConfigurationName is the contract name a client endpoint in configuration must give to bind
    ''' to this interface.
    ''' </summary>
    <System.ServiceModel.ServiceContractAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroFactEmitidas.wsdl", ConfigurationName:="SumFactEmi.siiSOAP")>  _
    Public Interface siiSOAP

        ''' <summary>
        ''' An empty Action sends no SOAP action for the operation, and ReplyAction "*" accepts a
        ''' reply with any action. XmlSerializerFormat makes the message types use the XmlSerializer
        ''' attributes above, and SupportFaults reads faults with the same serializer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function SuministroLRFacturasEmitidas(ByVal request As SuministroLRFacturasEmitidasRequest) As SuministroLRFacturasEmitidasResponse

        ''' <summary>
        ''' This sends BajaLRFacturasEmitidas and returns RespuestaLRBajaFEmitidasType through the
        ''' message contracts below, with the same action settings as the submit operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function AnulacionLRFacturasEmitidas(ByVal request As AnulacionLRFacturasEmitidasRequest) As AnulacionLRFacturasEmitidasResponse

        ''' <summary>
        ''' This and the next two operations exchange message types whose body classes have no
        ''' members, so their elements carry no content.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function ConsultaLRFacturasEmitidas(ByVal request As ConsultaLRFacturasEmitidasRequest) As ConsultaLRFacturasEmitidasResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function ConsultaLRFactInformadasCliente(ByVal request As ConsultaLRFactInformadasClienteRequest) As ConsultaLRFactInformadasClienteResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function ConsultaLRFactInformadasAgrupadasCliente(ByVal request As ConsultaLRFactInformadasAgrupadasClienteRequest) As ConsultaLRFactInformadasAgrupadasClienteResponse
    End Interface

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class SuministroLRFacturasEmitidasRequest

        ''' <summary>
        ''' IsWrapped False places this field's element directly in the SOAP body with no operation
        ''' wrapper. The two namespace arguments are kept equal so the element is the same whichever
        ''' attribute the runtime reads.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
        Public SuministroLRFacturasEmitidas As SuministroLRFacturasEmitidas
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class SuministroLRFacturasEmitidasResponse

        ''' <summary>
        ''' The reply body is read as a single RespuestaLRFacturasEmitidas element into this field.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
        Public RespuestaLRFacturasEmitidas As RespuestaLRFEmitidasType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class AnulacionLRFacturasEmitidasRequest

        ''' <summary>
        ''' This is the body of the cancellation request: one unwrapped BajaLRFacturasEmitidas
        ''' element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
        Public BajaLRFacturasEmitidas As BajaLRFacturasEmitidas
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class AnulacionLRFacturasEmitidasResponse

        ''' <summary>
        ''' With no name in either attribute, the element name comes from the field,
        ''' RespuestaLRBajaFacturasEmitidas, while its type is RespuestaLRBajaFEmitidasType.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
        Public RespuestaLRBajaFacturasEmitidas As RespuestaLRBajaFEmitidasType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class ConsultaLRFacturasEmitidasRequest

        ''' <summary>
        ''' The field name becomes the body element name, in the ConsultaLR.xsd namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
        Public ConsultaLRFacturasEmitidas As LRConsultaEmitidasType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class ConsultaLRFacturasEmitidasResponse

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>  _
        Public RespuestaConsultaLRFacturasEmitidas As RespuestaConsultaLRFacturasEmitidasType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class ConsultaLRFactInformadasClienteRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
        Public ConsultaLRFactInformadasCliente As ConsultaLRFactInformadasClienteType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class ConsultaLRFactInformadasClienteResponse

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>  _
        Public RespuestaConsultaLRFactInformadasCliente As RespuestaConsultaLRFactInformadasClienteType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class ConsultaLRFactInformadasAgrupadasClienteRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
        Public ConsultaLRFactInformadasAgrupadasCliente As ConsultaLRFactInformadasAgrupadasClienteType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class ConsultaLRFactInformadasAgrupadasClienteResponse

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>  _
        Public RespuestaConsultaLRFactInformadasAgrupadasCliente As RespuestaConsultaLRFactInformadasAgrupadasClienteType
    End Class

End Namespace
