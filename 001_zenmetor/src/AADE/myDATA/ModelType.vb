' Defines the fixed code lists that XmlSerializer uses when myDATA documents are turned into XML
' and read back: income and expense classification categories and types, currencies, invoice types
' and countries. Each enum carries an XmlType namespace that ties it to a schema namespace. Each
' member is written as its own name unless an XmlEnum attribute supplies other text. No member
' sets an explicit value, so values run from 0 in declaration order, and an unset field of any of
' these types holds its first member. Reading XML whose text matches no member makes
' deserialization fail.
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler

Namespace ΑΑΔΕ.myDATA

    ''' <summary>
    ''' Members are written to XML exactly as named, so category1_3 becomes the text category1_3,
    ''' and renaming a member changes both what is produced and what can be read back.
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.0.30319.17929")> _
    <SerializableAttribute()> _
    <XmlTypeAttribute([Namespace]:="https://www.aade.gr/myDATA/incomeClassificaton/v1.0")> _
    Public Enum IncomeClassificationCategoryType
        category1_1
        category1_2
        category1_3
        category1_4
        category1_5
        category1_6
        category1_7
        category1_8
        category1_9
        category1_10
        ''' <summary>
        ''' category1_95 has the underlying value 10, not 95, because the digits in a name have no
        ''' bearing on the integer, which only counts position; inserting a member above it shifts
        ''' its value and every later one.
        ''' </summary>
        category1_95
    End Enum

    ''' <summary>
    ''' Member names are sent verbatim as the XML text, underscores included, e.g. E3_561_001;
    ''' E3_106 is value 0, so it is what an unset field of this type serializes as.
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.0.30319.17929")> _
    <SerializableAttribute()> _
    <XmlTypeAttribute([Namespace]:="https://www.aade.gr/myDATA/incomeClassificaton/v1.0")> _
    Public Enum IncomeClassificationValueType
        E3_106
        E3_205
        E3_210
        E3_305
        E3_310
        E3_318
        E3_561_001
        E3_561_002
        E3_561_003
        E3_561_004
        E3_561_005
        E3_561_006
        E3_561_007
        E3_562
        E3_563
        E3_564
        E3_565
        E3_566
        E3_567
        E3_568
        E3_570
        E3_595
        E3_596
        E3_597
        E3_880_001
        E3_880_002
        E3_880_003
        E3_880_004
        E3_881_001
        E3_881_002
        E3_881_003
        E3_881_004
    End Enum

    ''' <summary>
    ''' Follows the naming pattern of the income categories but sits in the expenses classification
    ''' namespace; category2_1 is value 0 and so the default.
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.0.30319.17929")> _
    <SerializableAttribute()> _
    <XmlTypeAttribute([Namespace]:="https://www.aade.gr/myDATA/expensesClassificaton/v1.0")> _
    Public Enum ExpensesClassificationCategoryType
        category2_1
        category2_2
        category2_3
        category2_4
        category2_5
        category2_6
        category2_7
        category2_8
        category2_9
        category2_10
        category2_11
        category2_12
        category2_13
        category2_14
        ''' <summary>
        ''' category2_95 sits at position 14 and so has the value 14, whatever its name suggests.
        ''' </summary>
        category2_95
    End Enum

    ''' <summary>
    ''' Mixes E3_ and VAT_ codes in one list; each is written exactly as named, so any rename alters
    ''' the XML text produced and accepted.
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.0.30319.17929")> _
    <SerializableAttribute()> _
    <XmlTypeAttribute([Namespace]:="https://www.aade.gr/myDATA/expensesClassificaton/v1.0")> _
    Public Enum ExpensesClassificationTypeClassificationType
        E3_101
        E3_102_001
        E3_102_002
        E3_102_003
        E3_102_004
        E3_102_005
        E3_102_006
        E3_104
        E3_201
        E3_202_001
        E3_202_002
        E3_202_003
        E3_202_004
        E3_202_005
        E3_204
        E3_207
        E3_209
        E3_301
        E3_302_001
        E3_302_002
        E3_302_003
        E3_302_004
        E3_302_005
        E3_304
        E3_307
        E3_309
        E3_312
        E3_313_001
        E3_313_002
        E3_313_003
        E3_313_004
        E3_313_005
        E3_315
        E3_581_001
        E3_581_002
        E3_581_003
        E3_582
        E3_583
        E3_584
        E3_585_001
        E3_585_002
        E3_585_003
        E3_585_004
        E3_585_005
        E3_585_006
        E3_585_007
        E3_585_008
        E3_585_009
        E3_585_010
        E3_585_011
        E3_585_012
        E3_585_013
        E3_585_014
        E3_585_015
        E3_585_016
        E3_586
        E3_587
        E3_588
        E3_589
        E3_881_001
        E3_881_002
        E3_881_003
        E3_881_004
        E3_882_001
        E3_882_002
        E3_882_003
        E3_882_004
        E3_883_001
        E3_883_002
        E3_883_003
        E3_883_004
        ''' <summary>
        ''' The VAT_ members come after the 71 E3_ members, so VAT_361 has the value 71; anything
        ''' inserted above it shifts these values.
        ''' </summary>
        VAT_361
        VAT_362
        VAT_363
        VAT_364
        VAT_365
        VAT_366
    End Enum

    ''' <summary>
    ''' Three-letter ISO 4217 currency codes, each written to XML as its name; AED is value 0 and
    ''' therefore the default of an unset currency field.
    ''' </summary>
    <XmlTypeAttribute([Namespace]:="http://www.aade.gr/myDATA/invoice/v1.0")> _
    Public Enum CurrencyType
        AED
        AFN
        ALL
        AMD
        ANG
        AOA
        ARS
        AUD
        AWG
        AZN
        BAM
        BBD
        BDT
        BGN
        BHD
        BIF
        BMD
        BND
        BOB
        BOV
        BRL
        BSD
        BTN
        BWP
        BYR
        BZD
        CAD
        CDF
        CHF
        CLF
        CLP
        CNY
        COP
        COU
        CRC
        CUC
        CUP
        CVE
        CZK
        DJF
        DKK
        DOP
        DZD
        EEK
        EGP
        ERN
        ETB
        EUR
        FJD
        FKP
        GBP
        GEL
        GHS
        GIP
        GMD
        GNF
        GTQ
        GWP
        GYD
        HKD
        HNL
        HRK
        HTG
        HUF
        IDR
        ILS
        INR
        IQD
        IRR
        ISK
        JMD
        JOD
        JPY
        KES
        KGS
        KHR
        KMF
        KPW
        KRW
        KWD
        KYD
        KZT
        LAK
        LBP
        LKR
        LRD
        LSL
        LTL
        LVL
        LYD
        MAD
        MDL
        MGA
        MKD
        MMK
        MNT
        MOP
        MRO
        MUR
        MVR
        MWK
        MXN
        MXV
        MYR
        MZN
        NAD
        NGN
        NIO
        NOK
        NPR
        NZD
        OMR
        PAB
        PEN
        PGK
        PHP
        PKR
        PLN
        PYG
        QAR
        RON
        RSD
        RUB
        RWF
        SAR
        SBD
        SCR
        SDG
        SEK
        SGD
        SHP
        SLL
        SOS
        SRD
        STD
        SVC
        SYP
        SZL
        THB
        TJS
        TMT
        TND
        TOP
        ''' <summary>
        ''' TRY is a Visual Basic keyword, so the brackets escape it; the member name and the XML
        ''' text are still TRY.
        ''' </summary>
        [TRY]
        TTD
        TVD
        TWD
        TZS
        UAH
        UGX
        USD
        UYU
        UZS
        VEF
        VND
        VUV
        WST
        XAF
        XCD
        XOF
        XPD
        XPF
        YER
        ZAR
        ZMK
        ZWL
    End Enum

    ''' <summary>
    ''' Invoice type codes such as 1.1 contain dots and cannot be identifiers, so each member pairs
    ''' an Item name with an XmlEnum attribute that holds the real text; the serializer writes and
    ''' reads only that text, never the member name.
    ''' </summary>
    <XmlTypeAttribute([Namespace]:="http://www.aade.gr/myDATA/invoice/v1.0")> _
    Public Enum InvoiceType
        ''' <summary>
        ''' Item11 is value 0, so an invoice type left unset serializes as 1.1.
        ''' </summary>
        <XmlEnumAttribute("1.1")> _
        Item11
        <XmlEnumAttribute("1.2")> _
        Item12
        <XmlEnumAttribute("1.3")> _
        Item13
        <XmlEnumAttribute("1.4")> _
        Item14
        <XmlEnumAttribute("1.5")> _
        Item15
        <XmlEnumAttribute("1.6")> _
        Item16
        <XmlEnumAttribute("2.1")> _
        Item21
        <XmlEnumAttribute("2.2")> _
        Item22
        <XmlEnumAttribute("2.3")> _
        Item23
        <XmlEnumAttribute("2.4")> _
        Item24
        <XmlEnumAttribute("3.1")> _
        Item31
        <XmlEnumAttribute("3.2")> _
        Item32
        <XmlEnumAttribute("4")> _
        Item4
        <XmlEnumAttribute("5.1")> _
        Item51
        <XmlEnumAttribute("5.2")> _
        Item52
        <XmlEnumAttribute("6.1")> _
        Item61
        <XmlEnumAttribute("6.2")> _
        Item62
        <XmlEnumAttribute("7.1")> _
        Item71
        <XmlEnumAttribute("8.1")> _
        Item81
        <XmlEnumAttribute("8.2")> _
        Item82
        <XmlEnumAttribute("11.1")> _
        Item111
        <XmlEnumAttribute("11.2")> _
        Item112
        <XmlEnumAttribute("11.3")> _
        Item113
        <XmlEnumAttribute("11.4")> _
        Item114
        <XmlEnumAttribute("11.5")> _
        Item115
        ''' <summary>
        ''' Item121 is written as 12, not 12.1, because the attribute text, not the member name,
        ''' decides what appears in the XML.
        ''' </summary>
        <XmlEnumAttribute("12")> _
        Item121
        <XmlEnumAttribute("13.1")> _
        Item131
        <XmlEnumAttribute("13.2")> _
        Item132
        <XmlEnumAttribute("13.3")> _
        Item133
        <XmlEnumAttribute("13.4")> _
        Item134
        ''' <summary>
        ''' 13.30 and 13.31 come after 13.4 in declaration order, so Item1330 and Item1331 have the
        ''' values 30 and 31, following Item134 at 29.
        ''' </summary>
        <XmlEnumAttribute("13.30")> _
        Item1330
        <XmlEnumAttribute("13.31")> _
        Item1331
        <XmlEnumAttribute("14.1")> _
        Item141
        <XmlEnumAttribute("14.2")> _
        Item142
        <XmlEnumAttribute("14.3")> _
        Item143
        <XmlEnumAttribute("14.4")> _
        Item144
        <XmlEnumAttribute("14.5")> _
        Item145
        <XmlEnumAttribute("14.30")> _
        Item1430
        <XmlEnumAttribute("14.31")> _
        Item1431
        <XmlEnumAttribute("15.1")> _
        Item151
        <XmlEnumAttribute("16.1")> _
        Item161
        <XmlEnumAttribute("17.1")> _
        Item171
        <XmlEnumAttribute("17.2")> _
        Item172
        <XmlEnumAttribute("17.3")> _
        Item173
        <XmlEnumAttribute("17.4")> _
        Item174
        <XmlEnumAttribute("17.5")> _
        Item175
        <XmlEnumAttribute("17.6")> _
        Item176
    End Enum

    ''' <summary>
    ''' Two-letter ISO 3166-1 country codes in the invoice namespace; AD is value 0 and the default.
    ''' </summary>
    <XmlTypeAttribute([Namespace]:="http://www.aade.gr/myDATA/invoice/v1.0")> _
    Public Enum CountryType
        AD
        AE
        AF
        AG
        AI
        AL
        AM
        AN
        AO
        AQ
        AR
        ''' <summary>
        ''' AS, DO, IN, IS, ME and TO clash with Visual Basic keywords and are bracketed; the
        ''' brackets never reach the XML, so this member is written as AS.
        ''' </summary>
        [AS]
        AT
        AU
        AW
        AX
        AZ
        BA
        BB
        BD
        BE
        BF
        BG
        BH
        BI
        BJ
        BL
        BM
        BN
        BO
        BR
        BS
        BT
        BV
        BW
        BY
        BZ
        CA
        CC
        CD
        CF
        CG
        CH
        CI
        CK
        CL
        CM
        CN
        CO
        CR
        CU
        CV
        CX
        CY
        CZ
        DE
        DJ
        DK
        DM
        [DO]
        DZ
        EC
        EE
        EG
        EH
        ER
        ES
        ET
        FI
        FJ
        FK
        FM
        FO
        FR
        GA
        GB
        GD
        GE
        GF
        GG
        GH
        GI
        GL
        GM
        GN
        GP
        GQ
        GR
        GS
        GT
        GU
        GW
        GY
        HK
        HM
        HN
        HR
        HT
        HU
        ID
        IE
        IL
        IM
        [IN]
        IO
        IQ
        IR
        [IS]
        IT
        JE
        JM
        JO
        JP
        KE
        KG
        KH
        KI
        KM
        KN
        KP
        KR
        KW
        KY
        KZ
        LA
        LB
        LC
        LI
        LK
        LR
        LS
        LT
        LU
        LV
        LY
        MA
        MC
        MD
        [ME]
        MF
        MG
        MH
        MK
        ML
        MM
        MN
        MO
        MP
        MQ
        MR
        MS
        MT
        MU
        MV
        MW
        MX
        MY
        MZ
        NA
        NC
        NE
        NF
        NG
        NI
        NL
        NO
        NP
        NR
        NU
        NZ
        OM
        PA
        PE
        PF
        PG
        PH
        PK
        PL
        PM
        PN
        PR
        PS
        PT
        PW
        PY
        QA
        RE
        RO
        RS
        RU
        RW
        SA
        SB
        SC
        SD
        SE
        SG
        SH
        SI
        SJ
        SK
        SL
        SM
        SN
        SO
        SR
        ST
        SV
        SY
        SZ
        TC
        TD
        TF
        TG
        TH
        TJ
        TK
        TL
        TM
        TN
        [TO]
        TR
        TT
        TV
        TW
        TZ
        UA
        UG
        UM
        US
        UY
        UZ
        VA
        VC
        VE
        VG
        VI
        VN
        VU
        WF
        WS
        YE
        YT
        ZA
        ZM
        ''' <summary>
        ''' ZW is the last member; adding a code at the end keeps all earlier values unchanged,
        ''' while inserting one in alphabetical order shifts the value of every code after it.
        ''' </summary>
        ZW
    End Enum

End Namespace
