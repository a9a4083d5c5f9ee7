Option Strict On
Option Explicit On


Namespace SumBienInv
    
    ''' <summary>
    ''' XmlSerializer writes these enums as the member name text and reads text back by exact name.
    ''' Renaming a member therefore changes what is sent, while reordering does not. Deserialization
    ''' throws InvalidOperationException if incoming text matches no member, and so does serializing
    ''' a number that has no member. Member order only fixes the Integer values, counted from 0. DE
    ''' is 0 here, but 0 is AF in CountryType2, so CType(CountryMiembroType.DE, CountryType2) yields
    ''' AF. Convert between these enums through the name instead, as in
    ''' [Enum].Parse(GetType(CountryType2), value.ToString()). In CountryType2, the bracketed
    ''' members [DO], [IN], [IS], [ME], [AS] and [TO] are escaped Visual Basic keywords, and the
    ''' written text has no brackets. EstadoCuadreType names cannot start with a digit, so
    ''' XmlEnumAttribute maps Item1 to Item5 onto the texts "1" to "5". The Integer behind Item1 is
    ''' still 0, not 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es"& _ 
        "/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum CountryMiembroType
        
        '''<remarks/>
        DE
        
        '''<remarks/>
        AT
        
        '''<remarks/>
        BE
        
        '''<remarks/>
        BG
        
        '''<remarks/>
        CZ
        
        '''<remarks/>
        CY
        
        '''<remarks/>
        HR
        
        '''<remarks/>
        DK
        
        '''<remarks/>
        SK
        
        '''<remarks/>
        SI
        
        '''<remarks/>
        EE
        
        '''<remarks/>
        FI
        
        '''<remarks/>
        FR
        
        '''<remarks/>
        GR
        
        '''<remarks/>
        HU
        
        '''<remarks/>
        IE
        
        '''<remarks/>
        IT
        
        '''<remarks/>
        LV
        
        '''<remarks/>
        LT
        
        '''<remarks/>
        LU
        
        '''<remarks/>
        MT
        
        '''<remarks/>
        NL
        
        '''<remarks/>
        PL
        
        '''<remarks/>
        PT
        
        '''<remarks/>
        GB
        
        '''<remarks/>
        RO
        
        '''<remarks/>
        SE
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es"& _ 
        "/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum CountryType2
        
        '''<remarks/>
        AF
        
        '''<remarks/>
        AL
        
        '''<remarks/>
        DE
        
        '''<remarks/>
        AD
        
        '''<remarks/>
        AO
        
        '''<remarks/>
        AI
        
        '''<remarks/>
        AQ
        
        '''<remarks/>
        AG
        
        '''<remarks/>
        SA
        
        '''<remarks/>
        DZ
        
        '''<remarks/>
        AR
        
        '''<remarks/>
        AM
        
        '''<remarks/>
        AW
        
        '''<remarks/>
        AU
        
        '''<remarks/>
        AT
        
        '''<remarks/>
        AZ
        
        '''<remarks/>
        BS
        
        '''<remarks/>
        BH
        
        '''<remarks/>
        BD
        
        '''<remarks/>
        BB
        
        '''<remarks/>
        BE
        
        '''<remarks/>
        BZ
        
        '''<remarks/>
        BJ
        
        '''<remarks/>
        BM
        
        '''<remarks/>
        BY
        
        '''<remarks/>
        BO
        
        '''<remarks/>
        BA
        
        '''<remarks/>
        BW
        
        '''<remarks/>
        BV
        
        '''<remarks/>
        BR
        
        '''<remarks/>
        BN
        
        '''<remarks/>
        BG
        
        '''<remarks/>
        BF
        
        '''<remarks/>
        BI
        
        '''<remarks/>
        BT
        
        '''<remarks/>
        CV
        
        '''<remarks/>
        KY
        
        '''<remarks/>
        KH
        
        '''<remarks/>
        CM
        
        '''<remarks/>
        CA
        
        '''<remarks/>
        CF
        
        '''<remarks/>
        CC
        
        '''<remarks/>
        CO
        
        '''<remarks/>
        KM
        
        '''<remarks/>
        CG
        
        '''<remarks/>
        CD
        
        '''<remarks/>
        CK
        
        '''<remarks/>
        KP
        
        '''<remarks/>
        KR
        
        '''<remarks/>
        CI
        
        '''<remarks/>
        CR
        
        '''<remarks/>
        HR
        
        '''<remarks/>
        CU
        
        '''<remarks/>
        TD
        
        '''<remarks/>
        CZ
        
        '''<remarks/>
        CL
        
        '''<remarks/>
        CN
        
        '''<remarks/>
        CY
        
        '''<remarks/>
        CW
        
        '''<remarks/>
        DK
        
        '''<remarks/>
        DM
        
        '''<remarks/>
        [DO]
        
        '''<remarks/>
        EC
        
        '''<remarks/>
        EG
        
        '''<remarks/>
        AE
        
        '''<remarks/>
        ER
        
        '''<remarks/>
        SK
        
        '''<remarks/>
        SI
        
        '''<remarks/>
        ES
        
        '''<remarks/>
        US
        
        '''<remarks/>
        EE
        
        '''<remarks/>
        ET
        
        '''<remarks/>
        FO
        
        '''<remarks/>
        PH
        
        '''<remarks/>
        FI
        
        '''<remarks/>
        FJ
        
        '''<remarks/>
        FR
        
        '''<remarks/>
        GA
        
        '''<remarks/>
        GM
        
        '''<remarks/>
        GE
        
        '''<remarks/>
        GS
        
        '''<remarks/>
        GH
        
        '''<remarks/>
        GI
        
        '''<remarks/>
        GD
        
        '''<remarks/>
        GR
        
        '''<remarks/>
        GL
        
        '''<remarks/>
        GU
        
        '''<remarks/>
        GT
        
        '''<remarks/>
        GG
        
        '''<remarks/>
        GN
        
        '''<remarks/>
        GQ
        
        '''<remarks/>
        GW
        
        '''<remarks/>
        GY
        
        '''<remarks/>
        HT
        
        '''<remarks/>
        HM
        
        '''<remarks/>
        HN
        
        '''<remarks/>
        HK
        
        '''<remarks/>
        HU
        
        '''<remarks/>
        [IN]
        
        '''<remarks/>
        ID
        
        '''<remarks/>
        IR
        
        '''<remarks/>
        IQ
        
        '''<remarks/>
        IE
        
        '''<remarks/>
        IM
        
        '''<remarks/>
        [IS]
        
        '''<remarks/>
        IL
        
        '''<remarks/>
        IT
        
        '''<remarks/>
        JM
        
        '''<remarks/>
        JP
        
        '''<remarks/>
        JE
        
        '''<remarks/>
        JO
        
        '''<remarks/>
        KZ
        
        '''<remarks/>
        KE
        
        '''<remarks/>
        KG
        
        '''<remarks/>
        KI
        
        '''<remarks/>
        KW
        
        '''<remarks/>
        LA
        
        '''<remarks/>
        LS
        
        '''<remarks/>
        LV
        
        '''<remarks/>
        LB
        
        '''<remarks/>
        LR
        
        '''<remarks/>
        LY
        
        '''<remarks/>
        LI
        
        '''<remarks/>
        LT
        
        '''<remarks/>
        LU
        
        '''<remarks/>
        XG
        
        '''<remarks/>
        MO
        
        '''<remarks/>
        MK
        
        '''<remarks/>
        MG
        
        '''<remarks/>
        MY
        
        '''<remarks/>
        MW
        
        '''<remarks/>
        MV
        
        '''<remarks/>
        ML
        
        '''<remarks/>
        MT
        
        '''<remarks/>
        FK
        
        '''<remarks/>
        MP
        
        '''<remarks/>
        MA
        
        '''<remarks/>
        MH
        
        '''<remarks/>
        MU
        
        '''<remarks/>
        MR
        
        '''<remarks/>
        YT
        
        '''<remarks/>
        UM
        
        '''<remarks/>
        MX
        
        '''<remarks/>
        FM
        
        '''<remarks/>
        MD
        
        '''<remarks/>
        MC
        
        '''<remarks/>
        MN
        
        '''<remarks/>
        [ME]
        
        '''<remarks/>
        MS
        
        '''<remarks/>
        MZ
        
        '''<remarks/>
        MM
        
        '''<remarks/>
        NA
        
        '''<remarks/>
        NR
        
        '''<remarks/>
        CX
        
        '''<remarks/>
        NP
        
        '''<remarks/>
        NI
        
        '''<remarks/>
        NE
        
        '''<remarks/>
        NG
        
        '''<remarks/>
        NU
        
        '''<remarks/>
        NF
        
        '''<remarks/>
        NO
        
        '''<remarks/>
        NC
        
        '''<remarks/>
        NZ
        
        '''<remarks/>
        IO
        
        '''<remarks/>
        OM
        
        '''<remarks/>
        NL
        
        '''<remarks/>
        BQ
        
        '''<remarks/>
        PK
        
        '''<remarks/>
        PW
        
        '''<remarks/>
        PA
        
        '''<remarks/>
        PG
        
        '''<remarks/>
        PY
        
        '''<remarks/>
        PE
        
        '''<remarks/>
        PN
        
        '''<remarks/>
        PF
        
        '''<remarks/>
        PL
        
        '''<remarks/>
        PT
        
        '''<remarks/>
        PR
        
        '''<remarks/>
        QA
        
        '''<remarks/>
        GB
        
        '''<remarks/>
        RW
        
        '''<remarks/>
        RO
        
        '''<remarks/>
        RU
        
        '''<remarks/>
        SB
        
        '''<remarks/>
        SV
        
        '''<remarks/>
        WS
        
        '''<remarks/>
        [AS]
        
        '''<remarks/>
        KN
        
        '''<remarks/>
        SM
        
        '''<remarks/>
        SX
        
        '''<remarks/>
        PM
        
        '''<remarks/>
        VC
        
        '''<remarks/>
        SH
        
        '''<remarks/>
        LC
        
        '''<remarks/>
        ST
        
        '''<remarks/>
        SN
        
        '''<remarks/>
        RS
        
        '''<remarks/>
        SC
        
        '''<remarks/>
        SL
        
        '''<remarks/>
        SG
        
        '''<remarks/>
        SY
        
        '''<remarks/>
        SO
        
        '''<remarks/>
        LK
        
        '''<remarks/>
        SZ
        
        '''<remarks/>
        ZA
        
        '''<remarks/>
        SD
        
        '''<remarks/>
        SS
        
        '''<remarks/>
        SE
        
        '''<remarks/>
        CH
        
        '''<remarks/>
        SR
        
        '''<remarks/>
        TH
        
        '''<remarks/>
        TW
        
        '''<remarks/>
        TZ
        
        '''<remarks/>
        TJ
        
        '''<remarks/>
        PS
        
        '''<remarks/>
        TF
        
        '''<remarks/>
        TL
        
        '''<remarks/>
        TG
        
        '''<remarks/>
        TK
        
        '''<remarks/>
        [TO]
        
        '''<remarks/>
        TT
        
        '''<remarks/>
        TN
        
        '''<remarks/>
        TC
        
        '''<remarks/>
        TM
        
        '''<remarks/>
        TR
        
        '''<remarks/>
        TV
        
        '''<remarks/>
        UA
        
        '''<remarks/>
        UG
        
        '''<remarks/>
        UY
        
        '''<remarks/>
        UZ
        
        '''<remarks/>
        VU
        
        '''<remarks/>
        VA
        
        '''<remarks/>
        VE
        
        '''<remarks/>
        VN
        
        '''<remarks/>
        VG
        
        '''<remarks/>
        VI
        
        '''<remarks/>
        WF
        
        '''<remarks/>
        YE
        
        '''<remarks/>
        DJ
        
        '''<remarks/>
        ZM
        
        '''<remarks/>
        ZW
        
        '''<remarks/>
        QU
        
        '''<remarks/>
        XB
        
        '''<remarks/>
        XU
        
        '''<remarks/>
        XN
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es"& _ 
        "/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum ClaveTipoFacturaType
        
        '''<remarks/>
        F1
        
        '''<remarks/>
        F2
        
        '''<remarks/>
        R1
        
        '''<remarks/>
        R2
        
        '''<remarks/>
        R3
        
        '''<remarks/>
        R4
        
        '''<remarks/>
        R5
        
        '''<remarks/>
        F3
        
        '''<remarks/>
        F4
        
        '''<remarks/>
        F5
        
        '''<remarks/>
        F6
        
        '''<remarks/>
        LC
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es"& _ 
        "/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Enum EstadoCuadreType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("1")>  _
        Item1
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("2")>  _
        Item2
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("3")>  _
        Item3
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("4")>  _
        Item4
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("5")>  _
        Item5
    End Enum
    
End Namespace
