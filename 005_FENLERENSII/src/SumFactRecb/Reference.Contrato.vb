Option Strict Off
Option Explicit On

' Types of the SII web service reference SumFactRecb (received invoices, /ws/fr/SiiFactFRV1SOAP), written from the calls the
' project makes: only the members it uses. XML names and namespaces follow the SII records
' (SuministroInformacion.xsd, SuministroLR.xsd, RespuestaSuministro.xsd). The message body members
' carry their namespace also in an XmlElementAttribute: Mono's WCF takes it from there, not from
' MessageBodyMemberAttribute.

Namespace SumFactRecb

    ''' <summary>
    ''' Single-member enum for the version element. Item11 is both the only member and the zero
    ''' value, so every CabeceraSii or CabeceraSiiBaja created with New already serializes
    ''' IDVersionSii as "1.1" before the caller sets anything. A reply carrying any other version
    ''' text cannot be read into this type.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum VersionSiiType
        ''' <summary>
        ''' XmlEnumAttribute replaces the member name in the XML, so XmlSerializer writes and
        ''' expects the text "1.1", not "Item11". The Item prefix is needed because a VB identifier
        ''' cannot start with a digit or contain a dot.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("1.1")>  _
        Item11
    End Enum

    ''' <summary>
    ''' Member names are written verbatim as the XML text, so TipoComunicacion = A1 produces the
    ''' content "A1". The underlying integers follow declaration order (A0 = 0, A1 = 1, A4 = 2),
    ''' which matters only where the value is stored or compared as a number.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum ClaveTipoComunicacionType
        ''' <summary>
        ''' A0 is the zero value, so a CabeceraSii whose TipoComunicacion is never assigned is still
        ''' sent, carrying A0.
        ''' </summary>
        A0
        A1
        A4
    End Enum

    ''' <summary>
    ''' Period codes need XmlEnumAttribute because their text starts with a digit; XmlSerializer
    ''' maps each member to the text in its attribute, e.g. Periodo = TipoPeriodoType.Item03 writes
    ''' "03".
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum TipoPeriodoType
        ''' <summary>
        ''' Item01 is the zero value, so a RegistroSiiPeriodoLiquidacion whose Periodo is left unset
        ''' serializes as "01".
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("01")>  _
        Item01
        ''' <summary>
        ''' Integers start at 0, so Item01 is 0 and Item12 is 11; converting a month number by a
        ''' plain cast is off by one, e.g. CType(3, TipoPeriodoType) gives Item04, which writes
        ''' "04".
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
        ''' Item0A has integer value 12, right after Item12 at 11. XmlSerializer compares enum text
        ''' exactly, so a reply carrying "0a" would not match this member.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("0A")>  _
        Item0A
    End Enum

    ''' <summary>
    ''' Overall status of a submission reply. XmlSerializer maps the element text onto these names
    ''' and throws InvalidOperationException for any text not listed, so an unlisted status makes
    ''' the whole reply unreadable rather than yielding an unknown value.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Public Enum EstadoEnvioType
        ''' <summary>
        ''' Correcto is the zero value: if a reply omits EstadoEnvio, the property keeps this
        ''' default, so a missing status reads the same as a successful one.
        ''' </summary>
        Correcto
        ParcialmenteCorrecto
        Incorrecto
    End Enum

    ''' <summary>
    ''' Per-record status in each reply line. The same rules hold as for EstadoEnvioType: unlisted
    ''' text fails deserialization, and an absent element reads as Correcto, the zero member.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Public Enum EstadoRegistroType
        Correcto
        ''' <summary>
        ''' AceptadoConErrores has integer value 1. A test such as EstadoRegistro &lt;&gt; Correcto
        ''' counts it among the failures unless it is checked by name.
        ''' </summary>
        AceptadoConErrores
        Incorrecto
    End Enum

    ''' <summary>
    ''' Two-letter country codes, written verbatim as the element text. With no XmlEnumAttribute,
    ''' each member name must equal the XML text exactly. A value of this type left unset serializes
    ''' as AF, the zero member.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum CountryType2
        ''' <summary>
        ''' Integer values follow this declaration order (AF = 0, AL = 1, DE = 2), which is not
        ''' alphabetical by code, so numeric order says nothing about code order.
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
        ''' DO is a VB keyword, so the member is escaped with brackets; the brackets are not part of
        ''' the name and the XML text stays "DO".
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
        ''' Bracketed because IN is a VB keyword; it serializes as "IN".
        ''' </summary>
        [IN]
        ID
        IR
        IQ
        IE
        IM
        ''' <summary>
        ''' IS is a VB keyword, hence the brackets; the text written is "IS".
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
        ''' ME clashes with the VB keyword Me (VB is case-insensitive), so it is bracketed;
        ''' XmlSerializer still writes "ME".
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
        ''' AS is a VB keyword; the brackets only escape the identifier and the text stays "AS".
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
        ''' TO is a VB keyword, escaped the same way; it serializes as "TO".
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
    ''' Identification-type codes, written through XmlEnumAttribute as the two-digit texts "02" to
    ''' "07". Item02 is the zero value, so an unset value of this type is sent as "02".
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
    ''' Invoice type keys, written by member name. TipoFactura has no Specified companion, so it is
    ''' always emitted, as F1 (the zero member) if never assigned.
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
        ''' <summary>
        ''' F3 to F6 and LC follow R5 in declaration order, so their integers (7 to 11) are higher
        ''' than every R key (2 to 6). Sorting by enum value therefore does not group the codes
        ''' alphabetically.
        ''' </summary>
        F3
        F4
        F5
        F6
        LC
    End Enum

    ''' <summary>
    ''' Written as "S" or "I". FacturaRecibidaType.TipoRectificativa is sent only when
    ''' TipoRectificativaSpecified is True, so the zero member S is never sent merely by default.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum ClaveTipoRectificativaType
        S
        I
    End Enum

    ''' <summary>
    ''' Regime keys "01" to "17", written through XmlEnumAttribute.
    ''' ClaveRegimenEspecialOTrascendencia has no Specified flag, so it is always present in the
    ''' record and writes "01" (Item01, zero) when not assigned.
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
    ''' This and the next two S/N enums each write their member name as the text. S is the zero
    ''' value in each, and no other letter can be represented.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum BienInversionType
        S
        N
    End Enum

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum DeducirEnPeriodoPosteriorType
        S
        N
    End Enum

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum FacturaModificadaType
        S
        N
    End Enum

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class PersonaFisicaJuridicaESType

        ''' <summary>
        ''' Elements are written in Order sequence: NombreRazon, then NIFRepresentante, then NIF.
        ''' XmlSerializer requires Order on every serialized member once any member uses it, so a
        ''' property added here without its own Order makes building the serializer fail.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NombreRazon As String

        ''' <summary>
        ''' A Nothing string is omitted from the output, so leaving NIFRepresentante unset drops the
        ''' element entirely; an empty string writes an empty element instead.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NIFRepresentante As String

        ''' <summary>
        ''' NIF comes last even though it identifies the party. Changing the Order values would
        ''' change the element sequence sent in the message.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property NIF As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class CabeceraSii

        ''' <summary>
        ''' With Item11 the only VersionSiiType member, this always serializes as "1.1".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDVersionSii As VersionSiiType

        ''' <summary>
        ''' Titular is a reference property. If it is left Nothing, the element is silently omitted
        ''' from the header instead of raising an error on the client.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Titular As PersonaFisicaJuridicaESType

        ''' <summary>
        ''' Only the submission header has this member. CabeceraSiiBaja has the same first two
        ''' members but no TipoComunicacion, so cancellation messages never carry it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property TipoComunicacion As ClaveTipoComunicacionType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class CabeceraSiiBaja

        ''' <summary>
        ''' Same Order positions as CabeceraSii, so both headers write identical XML for version and
        ''' holder.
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
        ''' Ejercicio is a String, so the value goes out exactly as given; nothing here checks its
        ''' length or that it is numeric.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Ejercicio As String

        ''' <summary>
        ''' Periodo is a value-type enum with no Specified flag, so it is always written, as "01"
        ''' when unset.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Periodo As TipoPeriodoType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DatosPresentacionType

        ''' <summary>
        ''' Filled only from replies. Both members stay Nothing if the service sends no
        ''' DatosPresentacion.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NIFPresentador As String

        ''' <summary>
        ''' Kept as the raw text of the reply and not parsed into a DateTime, so any date handling
        ''' is left to the caller.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TimestampPresentacion As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaExpedidaBCType

        ''' <summary>
        ''' Issuer block holding just a NIF; the element is omitted when this is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDEmisorFactura As IDFacturaExpedidaBCTypeIDEmisorFactura

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NumSerieFacturaEmisor As String

        ''' <summary>
        ''' Dates travel as plain strings: whatever text the caller puts here is sent unchanged,
        ''' with no conversion in this layer.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property FechaExpedicionFacturaEmisor As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaExpedidaBCTypeIDEmisorFactura

        ''' <summary>
        ''' AnonymousType:=True on the class makes it describe the inline content of IDEmisorFactura
        ''' rather than a named schema type. Its NIF element is qualified with the same
        ''' SuministroInformacion namespace as its parent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NIF As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaARType

        ''' <summary>
        ''' Identifies one grouped or rectified invoice by number and date only, with no issuer. It
        ''' is the item type of both arrays in FacturaRecibidaType.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NumSerieFacturaEmisor As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property FechaExpedicionFacturaEmisor As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaRecibidaNombreBCType

        ''' <summary>
        ''' Identifier used by cancellation records and their reply lines. Unlike
        ''' IDFacturaExpedidaBCType, its issuer block carries a name plus either a NIF or an IDOtro.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDEmisorFactura As IDFacturaRecibidaNombreBCTypeIDEmisorFactura

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NumSerieFacturaEmisor As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property FechaExpedicionFacturaEmisor As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaRecibidaNombreBCTypeIDEmisorFactura

        ''' <summary>
        ''' NombreRazon is written first, before the NIF/IDOtro choice at Order 1.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NombreRazon As String

        ''' <summary>
        ''' The two XmlElementAttribute entries make Item a choice. When writing, XmlSerializer
        ''' picks the element name from the value's runtime type: a String becomes NIF and an
        ''' IDOtroType becomes IDOtro, while any other type makes serialization throw. When reading,
        ''' the element name found decides which type is created. Both share Order 1 because only
        ''' one of them appears.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType), Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String), Order:=1)>  _
        Public Property Item As Object

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class FacturaRecibidaType

        ''' <summary>
        ''' Order 0 to 13 on the members below fixes the element order of the record. TipoFactura is
        ''' always emitted because it is a value type with no Specified flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TipoFactura As ClaveTipoFacturaType

        ''' <summary>
        ''' A value type cannot be Nothing, so whether this element appears is governed by
        ''' TipoRectificativaSpecified instead.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TipoRectificativa As ClaveTipoRectificativaType

        ''' <summary>
        ''' XmlSerializer pairs this flag with TipoRectificativa by the Specified name suffix. When
        ''' it is False, TipoRectificativa is not written, whatever its value; when a reply is read,
        ''' the serializer sets the flag according to whether the element was present. XmlIgnore
        ''' keeps the flag itself out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TipoRectificativaSpecified As Boolean

        ''' <summary>
        ''' XmlArrayAttribute wraps the items in a FacturasAgrupadas element with one
        ''' IDFacturaAgrupada child per entry. A Nothing array omits the wrapper, while an empty
        ''' array writes an empty FacturasAgrupadas element. IsNullable False keeps Nothing entries
        ''' from being written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
         System.Xml.Serialization.XmlArrayItemAttribute("IDFacturaAgrupada", IsNullable:=False)>  _
        Public Property FacturasAgrupadas As IDFacturaARType()

        ''' <summary>
        ''' Wrapped the same way as FacturasAgrupadas, with IDFacturaRectificada items; both lists
        ''' reuse IDFacturaARType.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
         System.Xml.Serialization.XmlArrayItemAttribute("IDFacturaRectificada", IsNullable:=False)>  _
        Public Property FacturasRectificadas As IDFacturaARType()

        ''' <summary>
        ''' Reference property, omitted from the record when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ImporteRectificacion As DesgloseRectificacionType

        ''' <summary>
        ''' Omitted when Nothing, so an unset operation date simply does not appear in the record.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property FechaOperacion As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property ClaveRegimenEspecialOTrascendencia As IdOperacionesTrascendenciaTributariaType

        ''' <summary>
        ''' Amounts are strings, so decimal separator and precision are exactly what the caller
        ''' formatted. For example, a value formatted with a comma is sent with the comma; no
        ''' numeric check happens here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property ImporteTotal As String

        ''' <summary>
        ''' Same string handling as ImporteTotal; Nothing drops the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property BaseImponibleACoste As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property DescripcionOperacion As String

        ''' <summary>
        ''' Breakdown block at Order 10; like the other reference members, it is left out when
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property DesgloseFactura As DesgloseFacturaRecibidasType

        ''' <summary>
        ''' Counterparty at Order 11, between the breakdown and the accounting date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property Contraparte As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Date kept as text and omitted when Nothing, like FechaOperacion.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property FechaRegContable As String

        ''' <summary>
        ''' Last element at Order 13; a string amount subject to the same formatting rule as
        ''' ImporteTotal.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property CuotaDeducible As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
    Partial Public Class LRFacturasRecibidasType

        ''' <summary>
        ''' Namespace override: the record type belongs to SuministroLR, but PeriodoLiquidacion is
        ''' written in the SuministroInformacion namespace. Without the override, it would take
        ''' SuministroLR from the containing type and carry a different qualified name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd", Order:=0)>  _
        Public Property PeriodoLiquidacion As RegistroSiiPeriodoLiquidacion

        ''' <summary>
        ''' No Namespace is given, so IDFactura and FacturaRecibida take the containing type's
        ''' SuministroLR namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IDFactura As IDFacturaRecibidaType

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property FacturaRecibida As FacturaRecibidaType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd", IsNullable:=False)>  _
    Partial Public Class SuministroLRFacturasRecibidas

        ''' <summary>
        ''' The header is written in the SuministroInformacion namespace inside the SuministroLR
        ''' root element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd", Order:=0)>  _
        Public Property Cabecera As CabeceraSii

        ''' <summary>
        ''' XmlElementAttribute on an array property means no wrapper: each record becomes its own
        ''' RegistroLRFacturasRecibidas element directly under the root, so three entries produce
        ''' three sibling elements. A Nothing array writes none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroLRFacturasRecibidas", Order:=1)>  _
        Public Property RegistroLRFacturasRecibidas As LRFacturasRecibidasType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
    Partial Public Class LRBajaRecibidasType

        ''' <summary>
        ''' Same namespace override as in LRFacturasRecibidasType.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd", Order:=0)>  _
        Public Property PeriodoLiquidacion As RegistroSiiPeriodoLiquidacion

        ''' <summary>
        ''' Uses the identifier type that carries a name; the reply line for a cancelled record uses
        ''' the same type (see RespuestaRecibidaBajaType).
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IDFactura As IDFacturaRecibidaNombreBCType

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd", IsNullable:=False)>  _
    Partial Public Class BajaLRFacturasRecibidas

        ''' <summary>
        ''' Cancellation header, which has no TipoComunicacion.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd", Order:=0)>  _
        Public Property Cabecera As CabeceraSiiBaja

        ''' <summary>
        ''' Repeated without a wrapper, like RegistroLRFacturasRecibidas.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroLRBajaRecibidas", Order:=1)>  _
        Public Property RegistroLRBajaRecibidas As LRBajaRecibidasType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLRFRecibidasType

        ''' <summary>
        ''' Read as text; Nothing when the reply has no CSV element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CSV As String

        ''' <summary>
        ''' Nothing when the reply carries no DatosPresentacion block.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DatosPresentacion As DatosPresentacionType

        ''' <summary>
        ''' The reply's header is read with the same CabeceraSii class as the request, so its
        ''' TipoComunicacion follows the same enum rule: an unlisted code makes the reply
        ''' unreadable.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Cabecera As CabeceraSii

        ''' <summary>
        ''' Always holds a value on the object; see EstadoEnvioType for the default when the element
        ''' is missing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property EstadoEnvio As EstadoEnvioType

        ''' <summary>
        ''' One element per record, with no wrapper. The array is Nothing when the reply has no
        ''' RespuestaLinea at all, so code that iterates it must allow for that.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea", Order:=4)>  _
        Public Property RespuestaLinea As RespuestaRecibidaType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaRecibidaType

        ''' <summary>
        ''' Identifies which submitted record the line answers, using the same type as
        ''' LRFacturasRecibidasType.IDFactura.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDFactura As IDFacturaRecibidaType

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property EstadoRegistro As EstadoRegistroType

        ''' <summary>
        ''' The error code and description are strings and stay Nothing on lines whose XML lacks
        ''' these elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CodigoErrorRegistro As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DescripcionErrorRegistro As String

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLRBajaFRecibidasType

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CSV As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DatosPresentacion As DatosPresentacionType

        ''' <summary>
        ''' Mirrors the cancellation request header, with no TipoComunicacion.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Cabecera As CabeceraSiiBaja

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property EstadoEnvio As EstadoEnvioType

        ''' <summary>
        ''' Lines use RespuestaRecibidaBajaType, whose IDFactura matches the cancellation record's
        ''' identifier type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea", Order:=4)>  _
        Public Property RespuestaLinea As RespuestaRecibidaBajaType()

    End Class

    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaRecibidaBajaType

        ''' <summary>
        ''' Same identifier type as LRBajaRecibidasType.IDFactura.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDFactura As IDFacturaRecibidaNombreBCType

        ''' <summary>
        ''' The same EstadoRegistroType rules apply as on submission lines.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property EstadoRegistro As EstadoRegistroType

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CodigoErrorRegistro As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DescripcionErrorRegistro As String

    End Class

    ''' <summary>
    ''' Base of the consultation reply types in Reference.2.vb, which raise PropertyChanged through it.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class FacturaRespuestaType

        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' RaiseEvent in VB does nothing when no handler is attached, so derived types can raise
        ''' without checking for subscribers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so only derived types can raise the event; the name passed tells listeners
        ''' which property changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is allocated on every call, even when nobody is
            ' listening.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Part of the consultation replies; the project neither fills nor reads it.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class FacturaARType

    End Class

    ''' <summary>
    ''' Part of the consultation replies; the project neither fills nor reads it.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class FacturaRespuestaExpedidaType

    End Class

    ''' <summary>
    ''' Part of the consultation replies; the project neither fills nor reads it.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DatosPresentacion2Type

    End Class

    ''' <summary>
    ''' Part of the consultation replies; the project neither fills nor reads it.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class EstadoFacturaType

    End Class

    ''' <summary>
    ''' Part of the consultation replies; the project neither fills nor reads it.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DatosDescuadreContraparteType

    End Class

    ''' <summary>
    ''' Not filled or read by the project; the operation that carries it is part of the service contract.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
    Partial Public Class LRConsultaRecibidasType

    End Class

    ''' <summary>
    ''' Not filled or read by the project; the operation that carries it is part of the service contract.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
    Partial Public Class ConsultaLRFactInformadasProveedorType

    End Class

    ''' <summary>
    ''' Not filled or read by the project; the operation that carries it is part of the service contract.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
    Partial Public Class ConsultaLRFactInformadasAgrupadasProveedorType

    End Class

    ''' <summary>
    ''' Not filled or read by the project; the operation that carries it is part of the service contract.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRFacturasRecibidasType

    End Class

    ''' <summary>
    ''' Not filled or read by the project; the operation that carries it is part of the service contract.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRFactInformadasProveedorType

    End Class

    ''' <summary>
    ''' Not filled or read by the project; the operation that carries it is part of the service contract.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRFactInformadasAgrupadasProveedorType

    End Class

    ''' <summary>
    ''' ConfigurationName ties this contract to client endpoints declared with the contract
    ''' "SumFactRecb.siiSOAP" in configuration, so renaming it breaks that match. Namespace
    ''' qualifies the contract's names.
    ''' </summary>
    <System.ServiceModel.ServiceContractAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroFactRecibidas.wsdl", ConfigurationName:="SumFactRecb.siiSOAP")>  _
    Public Interface siiSOAP

        ''' <summary>
        ''' Action:="" sends an empty SOAPAction, and ReplyAction:="*" accepts a reply with any
        ''' action. XmlSerializerFormat makes WCF use XmlSerializer, so the Xml attributes in this
        ''' file shape the body; SupportFaults lets fault details be read with XmlSerializer too.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function SuministroLRFacturasRecibidas(ByVal request As SuministroLRFacturasRecibidasRequest) As SuministroLRFacturasRecibidasResponse

        ''' <summary>
        ''' Cancellation call: sends a BajaLRFacturasRecibidas body and returns the
        ''' RespuestaLRBajaFacturasRecibidas reply, with the same action and serializer settings as
        ''' submission.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function AnulacionLRFacturasRecibidas(ByVal request As AnulacionLRFacturasRecibidasRequest) As AnulacionLRFacturasRecibidasResponse

        ''' <summary>
        ''' Consultation calls share these settings; their bodies use the ConsultaLR and
        ''' RespuestaConsultaLR namespaces.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function ConsultaLRFacturasRecibidas(ByVal request As ConsultaLRFacturasRecibidasRequest) As ConsultaLRFacturasRecibidasResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function ConsultaLRFactInformadasProveedor(ByVal request As ConsultaLRFactInformadasProveedorRequest) As ConsultaLRFactInformadasProveedorResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function ConsultaLRFactInformadasAgrupadasProveedor(ByVal request As ConsultaLRFactInformadasAgrupadasProveedorRequest) As ConsultaLRFactInformadasAgrupadasProveedorResponse
    End Interface

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class SuministroLRFacturasRecibidasRequest

        ''' <summary>
        ''' IsWrapped False puts this member directly in the SOAP body, with the field name as the
        ''' element name. The namespace appears in both attributes, and the two must stay equal so
        ''' that both attributes describe the same element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
        Public SuministroLRFacturasRecibidas As SuministroLRFacturasRecibidas
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class SuministroLRFacturasRecibidasResponse

        ''' <summary>
        ''' The reply body element is identified by this field name, RespuestaLRFacturasRecibidas,
        ''' in the RespuestaSuministro namespace; renaming the field changes the element name
        ''' expected.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
        Public RespuestaLRFacturasRecibidas As RespuestaLRFRecibidasType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class AnulacionLRFacturasRecibidasRequest

        ''' <summary>
        ''' The field name BajaLRFacturasRecibidas becomes the body element name, in the
        ''' SuministroLR namespace like the submission root.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
        Public BajaLRFacturasRecibidas As BajaLRFacturasRecibidas
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class AnulacionLRFacturasRecibidasResponse

        ''' <summary>
        ''' Reply element RespuestaLRBajaFacturasRecibidas, in the same RespuestaSuministro
        ''' namespace as the submission reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
        Public RespuestaLRBajaFacturasRecibidas As RespuestaLRBajaFRecibidasType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class ConsultaLRFacturasRecibidasRequest

        ''' <summary>
        ''' Body element named after this field, in the ConsultaLR namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
        Public ConsultaLRFacturasRecibidas As LRConsultaRecibidasType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class ConsultaLRFacturasRecibidasResponse

        ''' <summary>
        ''' Reply element in the RespuestaConsultaLR namespace, named after the field.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>  _
        Public RespuestaConsultaLRFacturasRecibidas As RespuestaConsultaLRFacturasRecibidasType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class ConsultaLRFactInformadasProveedorRequest

        ''' <summary>
        ''' Same pattern: the field name is the body element name, in ConsultaLR.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
        Public ConsultaLRFactInformadasProveedor As ConsultaLRFactInformadasProveedorType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class ConsultaLRFactInformadasProveedorResponse

        ''' <summary>
        ''' Reply element named after the field, in RespuestaConsultaLR.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>  _
        Public RespuestaConsultaLRFactInformadasProveedor As RespuestaConsultaLRFactInformadasProveedorType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class ConsultaLRFactInformadasAgrupadasProveedorRequest

        ''' <summary>
        ''' Body element named after the field, in ConsultaLR.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
        Public ConsultaLRFactInformadasAgrupadasProveedor As ConsultaLRFactInformadasAgrupadasProveedorType
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class ConsultaLRFactInformadasAgrupadasProveedorResponse

        ''' <summary>
        ''' Reply element named after the field, in RespuestaConsultaLR.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>  _
        Public RespuestaConsultaLRFactInformadasAgrupadasProveedor As RespuestaConsultaLRFactInformadasAgrupadasProveedorType
    End Class

End Namespace
