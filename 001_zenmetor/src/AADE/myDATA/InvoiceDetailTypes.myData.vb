' Declares the XML-serializable data shapes for myDATA invoice content: tax totals, a ship record,
' invoice detail lines and payment method entries. Each class is a set of plain properties over
' private fields, with no logic, so the XML that XmlSerializer writes is decided by property types
' and attributes alone. Optional value-type members come paired with an XmlIgnore'd Boolean named
' after them with "Specified", which decides whether that member's element is written at all.
' InvoiceDetailType sits at the centre and nests ShipType, an income classification and a list of
' expense classifications. With Option Strict Off, callers may assign wider numbers to narrower
' properties, and the conversion is checked only at run time.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.Xml.Serialization
Imports Microsoft.VisualBasic

Namespace ΑΑΔΕ.myDATA

    ''' <summary>
    ''' Holds one tax total. This class carries no XmlType namespace of its own, unlike ShipType and
    ''' InvoiceDetailType, so its namespace comes from wherever it is serialized. Only taxType,
    ''' taxAmount and the flagged members reach the XML.
    ''' </summary>
    Public Class TaxTotalsType
        ''' <summary>
        ''' SByte limits taxType to -128..127. It has no Specified partner, so it is always written,
        ''' as 0 when never set.
        ''' </summary>
        Private _taxType As SByte

        Private _taxCategory As SByte

        ''' <summary>
        ''' XmlSerializer pairs this flag with taxCategory by name. While it is False, taxCategory
        ''' is left out whatever it holds; for example, taxCategory = 3 with the flag False writes
        ''' no element. Reading XML that contains the element sets the flag True.
        ''' </summary>
        Private _taxCategorySpecified As Boolean

        Private _underlyingValue As Decimal

        ''' <summary>
        ''' Same pairing as above, for underlyingValue. Setting underlyingValue does not raise this
        ''' flag, so callers must set both.
        ''' </summary>
        Private _underlyingValueSpecified As Boolean

        ''' <summary>
        ''' No Specified partner, so taxAmount is always written; a fresh instance writes 0.
        ''' </summary>
        Private _taxAmount As Decimal

        Private _id As SByte

        ''' <summary>
        ''' Controls whether id is written. Like taxType, id is an SByte, so values above 127 cannot
        ''' be stored.
        ''' </summary>
        Private _idSpecified As Boolean

        ''' <remarks/>
        Public Property taxType() As SByte
            Get
                Return Me._taxType
            End Get
            Set(ByVal value As SByte)
                ' Under Option Strict Off, assigning an Integer such as 200 to this SByte property
                ' compiles. The narrowing conversion then throws OverflowException at run time,
                ' before this setter runs.
                Me._taxType = value
            End Set
        End Property

        ''' <remarks/>
        Public Property taxCategory() As SByte
            Get
                Return Me._taxCategory
            End Get
            Set(ByVal value As SByte)
                Me._taxCategory = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property taxCategorySpecified() As Boolean
            Get
                Return Me._taxCategorySpecified
            End Get
            Set(ByVal value As Boolean)
                ' XmlSerializer reads this flag while writing and sets it while reading. The
                ' XmlIgnore attribute keeps the flag itself out of the XML.
                Me._taxCategorySpecified = value
            End Set
        End Property

        ''' <remarks/>
        Public Property underlyingValue() As Decimal
            Get
                Return Me._underlyingValue
            End Get
            Set(ByVal value As Decimal)
                Me._underlyingValue = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property underlyingValueSpecified() As Boolean
            Get
                Return Me._underlyingValueSpecified
            End Get
            Set(ByVal value As Boolean)
                Me._underlyingValueSpecified = value
            End Set
        End Property

        ''' <remarks/>
        Public Property taxAmount() As Decimal
            Get
                Return Me._taxAmount
            End Get
            Set(ByVal value As Decimal)
                Me._taxAmount = value
            End Set
        End Property

        ''' <remarks/>
        Public Property id() As SByte
            Get
                Return Me._id
            End Get
            Set(ByVal value As SByte)
                Me._id = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property idSpecified() As Boolean
            Get
                Return Me._idSpecified
            End Get
            Set(ByVal value As Boolean)
                Me._idSpecified = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Places ShipType's elements in the myDATA invoice XML namespace, so that it matches
    ''' InvoiceDetailType, which nests it.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.aade.gr/myDATA/invoice/v1.0")>
    Public Class ShipType
        Private _applicationId As String

        ''' <summary>
        ''' Date has no Specified partner and defaults to Date.MinValue. A ShipType whose date was
        ''' never set therefore still writes applicationDate as 0001-01-01.
        ''' </summary>
        Private _applicationDate As Date

        ''' <summary>
        ''' Null strings here and in shipId and applicationId are omitted from the XML. Empty
        ''' strings are written as empty elements.
        ''' </summary>
        Private _doy As String

        Private _shipId As String

        ''' <remarks/>
        Public Property applicationId() As String
            Get
                Return Me._applicationId
            End Get
            Set(ByVal value As String)
                Me._applicationId = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>
        Public Property applicationDate() As Date
            Get
                ' DataType "date" writes only the calendar day. A value of 2024-03-05 14:30 goes
                ' out as 2024-03-05, and reading it back gives midnight, so the time of day is
                ' lost on a round trip.
                Return Me._applicationDate
            End Get
            Set(ByVal value As Date)
                Me._applicationDate = value
            End Set
        End Property

        ''' <remarks/>
        Public Property doy() As String
            Get
                Return Me._doy
            End Get
            Set(ByVal value As String)
                Me._doy = value
            End Set
        End Property

        ''' <remarks/>
        Public Property shipId() As String
            Get
                Return Me._shipId
            End Get
            Set(ByVal value As String)
                Me._shipId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One invoice line. Its elements are qualified in the myDATA invoice namespace. As far as
    ''' XmlSerializer takes them, the declaration order of the properties below is the order their
    ''' elements are emitted in, so moving a property can change the XML sequence.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.aade.gr/myDATA/invoice/v1.0")>
    Public Class InvoiceDetailType
        ''' <summary>
        ''' lineNumber has no Specified partner and is always written, as 0 if the caller never
        ''' numbered the line.
        ''' </summary>
        Private _lineNumber As Integer

        Private _recType As Integer

        ''' <summary>
        ''' Each of these "Specified" fields gates the value field declared just before it. The
        ''' value is kept in memory either way, but it only reaches the XML while its flag is True.
        ''' </summary>
        Private _recTypeSpecified As Boolean

        Private _quantity As Decimal

        Private _quantitySpecified As Boolean

        Private _measurementUnit As Integer

        Private _measurementUnitSpecified As Boolean

        Private _invoiceDetailType As Integer

        Private _invoiceDetailTypeSpecified As Boolean

        ''' <summary>
        ''' netValue, vatCategory and vatAmount have no flags and are always emitted. A line built
        ''' with only netValue = 100 still writes vatCategory 0 and vatAmount 0.
        ''' </summary>
        Private _netValue As Decimal

        Private _vatCategory As Integer

        Private _vatAmount As Decimal

        ''' <summary>
        ''' Kept as a String rather than a number, so it is omitted when Nothing and written
        ''' verbatim otherwise, with no range check here.
        ''' </summary>
        Private _vatExemptionCategory As String

        ''' <summary>
        ''' A null dienergia writes no element. When it is set, the ShipType is nested under an
        ''' element named dienergia.
        ''' </summary>
        Private _dienergia As ShipType


        ''' <summary>
        ''' A Boolean needs its own flag to be optional. With discountOption False and the flag
        ''' True, the element "false" is written; with the flag False, nothing is written.
        ''' </summary>
        Private _discountOption As Boolean

        Private _discountOptionSpecified As Boolean

        ''' <summary>
        ''' Each amount/category pair from here to feesPercentCategorySpecified is independent. For
        ''' example, withheldAmount = 12.5 without withheldAmountSpecified = True produces no
        ''' withheldAmount element.
        ''' </summary>
        Private _withheldAmount As Decimal

        Private _withheldAmountSpecified As Boolean

        Private _withheldPercentCategory As Integer

        Private _withheldPercentCategorySpecified As Boolean

        Private _stampDutyAmount As Decimal

        Private _stampDutyAmountSpecified As Boolean

        Private _stampDutyPercentCategory As Integer

        Private _stampDutyPercentCategorySpecified As Boolean

        Private _feesAmount As Decimal

        Private _feesAmountSpecified As Boolean

        Private _feesPercentCategory As Integer

        Private _feesPercentCategorySpecified As Boolean

        ''' <summary>
        ''' otherTaxesPercentCategory is a String, omitted when Nothing. The otherTaxesAmount that
        ''' follows is a Decimal with no flag and is always written, even as 0.
        ''' </summary>
        Private _otherTaxesPercentCategory As String

        Private _otherTaxesAmount As Decimal

        ''' <summary>
        ''' Unlike otherTaxesAmount, deductionsAmount is gated by deductionsAmountSpecified, so it
        ''' stays absent until that flag is set.
        ''' </summary>
        Private _deductionsAmount As Decimal

        Private _deductionsAmountSpecified As Boolean

        ''' <summary>
        ''' Free-text line comment, written verbatim when not Nothing.
        ''' </summary>
        Private _lineComments As String

        ''' <summary>
        ''' A single nested classification, not a list. Nothing omits the element.
        ''' </summary>
        Private _incomeClassification As IncomeClassificationType

        ''' <summary>
        ''' The list is Nothing until a caller assigns one, because no constructor creates it.
        ''' Calling expensesClassification.Add on a fresh instance throws NullReferenceException.
        ''' </summary>
        Private _expensesClassification As List(Of ExpensesClassificationType)

        ''' <remarks/>
        Public Property lineNumber() As Integer
            Get
                Return Me._lineNumber
            End Get
            Set(ByVal value As Integer)
                Me._lineNumber = value
            End Set
        End Property

        ''' <remarks/>
        Public Property recType() As Integer
            Get
                Return Me._recType
            End Get
            Set(ByVal value As Integer)
                Me._recType = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property recTypeSpecified() As Boolean
            Get
                Return Me._recTypeSpecified
            End Get
            Set(ByVal value As Boolean)
                Me._recTypeSpecified = value
            End Set
        End Property

        ''' <remarks/>
        Public Property quantity() As Decimal
            Get
                Return Me._quantity
            End Get
            Set(ByVal value As Decimal)
                Me._quantity = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property quantitySpecified() As Boolean
            Get
                Return Me._quantitySpecified
            End Get
            Set(ByVal value As Boolean)
                Me._quantitySpecified = value
            End Set
        End Property

        ''' <remarks/>
        Public Property measurementUnit() As Integer
            Get
                Return Me._measurementUnit
            End Get
            Set(ByVal value As Integer)
                Me._measurementUnit = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property measurementUnitSpecified() As Boolean
            Get
                Return Me._measurementUnitSpecified
            End Get
            Set(ByVal value As Boolean)
                Me._measurementUnitSpecified = value
            End Set
        End Property

        ''' <remarks/>
        Public Property invoiceDetailType() As Integer
            Get
                Return Me._invoiceDetailType
            End Get
            Set(ByVal value As Integer)
                Me._invoiceDetailType = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property invoiceDetailTypeSpecified() As Boolean
            Get
                Return Me._invoiceDetailTypeSpecified
            End Get
            Set(ByVal value As Boolean)
                Me._invoiceDetailTypeSpecified = value
            End Set
        End Property

        ''' <remarks/>
        Public Property netValue() As Decimal
            Get
                Return Me._netValue
            End Get
            Set(ByVal value As Decimal)
                Me._netValue = value
            End Set
        End Property

        ''' <remarks/>
        Public Property vatCategory() As Integer
            Get
                Return Me._vatCategory
            End Get
            Set(ByVal value As Integer)
                Me._vatCategory = value
            End Set
        End Property

        ''' <remarks/>
        Public Property vatAmount() As Decimal
            Get
                Return Me._vatAmount
            End Get
            Set(ByVal value As Decimal)
                Me._vatAmount = value
            End Set
        End Property

        ''' <remarks/>
        Public Property vatExemptionCategory() As String
            Get
                Return Me._vatExemptionCategory
            End Get
            Set(ByVal value As String)
                Me._vatExemptionCategory = value
            End Set
        End Property

        ''' <remarks/>
        Public Property dienergia() As ShipType
            Get
                Return Me._dienergia
            End Get
            Set(ByVal value As ShipType)
                Me._dienergia = value
            End Set
        End Property


        ''' <remarks/>
        Public Property discountOption() As Boolean
            Get
                Return Me._discountOption
            End Get
            Set(ByVal value As Boolean)
                Me._discountOption = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property discountOptionSpecified() As Boolean
            Get
                Return Me._discountOptionSpecified
            End Get
            Set(ByVal value As Boolean)
                Me._discountOptionSpecified = value
            End Set
        End Property

        ''' <remarks/>
        Public Property withheldAmount() As Decimal
            Get
                Return Me._withheldAmount
            End Get
            Set(ByVal value As Decimal)
                ' Setters only store the value. None of them sets the matching Specified flag, so
                ' callers must flip each flag themselves.
                Me._withheldAmount = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property withheldAmountSpecified() As Boolean
            Get
                Return Me._withheldAmountSpecified
            End Get
            Set(ByVal value As Boolean)
                Me._withheldAmountSpecified = value
            End Set
        End Property

        ''' <remarks/>
        Public Property withheldPercentCategory() As Integer
            Get
                Return Me._withheldPercentCategory
            End Get
            Set(ByVal value As Integer)
                Me._withheldPercentCategory = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property withheldPercentCategorySpecified() As Boolean
            Get
                Return Me._withheldPercentCategorySpecified
            End Get
            Set(ByVal value As Boolean)
                Me._withheldPercentCategorySpecified = value
            End Set
        End Property

        ''' <remarks/>
        Public Property stampDutyAmount() As Decimal
            Get
                Return Me._stampDutyAmount
            End Get
            Set(ByVal value As Decimal)
                Me._stampDutyAmount = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property stampDutyAmountSpecified() As Boolean
            Get
                Return Me._stampDutyAmountSpecified
            End Get
            Set(ByVal value As Boolean)
                Me._stampDutyAmountSpecified = value
            End Set
        End Property

        ''' <remarks/>
        Public Property stampDutyPercentCategory() As Integer
            Get
                Return Me._stampDutyPercentCategory
            End Get
            Set(ByVal value As Integer)
                Me._stampDutyPercentCategory = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property stampDutyPercentCategorySpecified() As Boolean
            Get
                Return Me._stampDutyPercentCategorySpecified
            End Get
            Set(ByVal value As Boolean)
                Me._stampDutyPercentCategorySpecified = value
            End Set
        End Property

        ''' <remarks/>
        Public Property feesAmount() As Decimal
            Get
                Return Me._feesAmount
            End Get
            Set(ByVal value As Decimal)
                Me._feesAmount = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property feesAmountSpecified() As Boolean
            Get
                Return Me._feesAmountSpecified
            End Get
            Set(ByVal value As Boolean)
                Me._feesAmountSpecified = value
            End Set
        End Property

        ''' <remarks/>
        Public Property feesPercentCategory() As Integer
            Get
                Return Me._feesPercentCategory
            End Get
            Set(ByVal value As Integer)
                Me._feesPercentCategory = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property feesPercentCategorySpecified() As Boolean
            Get
                Return Me._feesPercentCategorySpecified
            End Get
            Set(ByVal value As Boolean)
                Me._feesPercentCategorySpecified = value
            End Set
        End Property

        ''' <remarks/>
        Public Property otherTaxesPercentCategory() As String
            Get
                Return Me._otherTaxesPercentCategory
            End Get
            Set(ByVal value As String)
                Me._otherTaxesPercentCategory = value
            End Set
        End Property

        ''' <remarks/>
        Public Property otherTaxesAmount() As Decimal
            Get
                Return Me._otherTaxesAmount
            End Get
            Set(ByVal value As Decimal)
                Me._otherTaxesAmount = value
            End Set
        End Property

        ''' <remarks/>
        Public Property deductionsAmount() As Decimal
            Get
                Return Me._deductionsAmount
            End Get
            Set(ByVal value As Decimal)
                Me._deductionsAmount = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property deductionsAmountSpecified() As Boolean
            Get
                Return Me._deductionsAmountSpecified
            End Get
            Set(ByVal value As Boolean)
                Me._deductionsAmountSpecified = value
            End Set
        End Property

        ''' <remarks/>
        Public Property lineComments() As String
            Get
                Return Me._lineComments
            End Get
            Set(ByVal value As String)
                Me._lineComments = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute("incomeClassification")>
        Public Property incomeClassification() As IncomeClassificationType
            Get
                ' XmlElementAttribute only fixes the element name here. Because the value is a
                ' single object, it becomes one nested incomeClassification element.
                Return Me._incomeClassification
            End Get
            Set(ByVal value As IncomeClassificationType)
                Me._incomeClassification = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute("expensesClassification")>
        Public Property expensesClassification() As List(Of ExpensesClassificationType)
            Get
                ' Returns the stored List itself, so items a caller adds or removes change this
                ' line's data directly.
                Return Me._expensesClassification
            End Get
            Set(ByVal value As List(Of ExpensesClassificationType))
                ' With XmlElementAttribute on a List, each item is written as its own
                ' expensesClassification element directly inside the line, with no wrapper
                ' element. A list of two items gives two sibling elements, and an empty or null
                ' list gives none.
                Me._expensesClassification = value
            End Set
        End Property

    End Class

    ''' <remarks/>
    Public Class PaymentMethodDetailType
        ''' <summary>
        ''' Plain payment entry with no XmlType namespace and no Specified flags. type and amount
        ''' are always written, and paymentMethodInfo is written only when it is not Nothing.
        ''' </summary>
        Private _type As Integer

        Private _amount As Decimal

        Private _paymentMethodInfo As String

        ''' <remarks/>
        Public Property type() As Integer
            Get
                Return Me._type
            End Get
            Set(ByVal value As Integer)
                Me._type = value
            End Set
        End Property

        ''' <remarks/>
        Public Property amount() As Decimal
            Get
                ' Decimal amounts are written by XmlSerializer in invariant format, so 12.5
                ' appears as "12.5" whatever the machine's culture.
                Return Me._amount
            End Get
            Set(ByVal value As Decimal)
                Me._amount = value
            End Set
        End Property

        ''' <remarks/>
        Public Property paymentMethodInfo() As String
            Get
                Return Me._paymentMethodInfo
            End Get
            Set(ByVal value As String)
                Me._paymentMethodInfo = value
            End Set
        End Property
    End Class

End Namespace
