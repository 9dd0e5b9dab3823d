' Declares the XML-serializable object model for invoice documents exchanged with the AADE myDATA
' service, meant to be read and written by System.Xml.Serialization.XmlSerializer. An
' invoicesXMLType root holds a list of AadeBookInvoiceType entries. Each invoice nests PartyType
' issuer and counterpart parties (each with an AddressType), a header, payment methods, detail
' lines, tax totals and an InvoiceSummaryType, whose lists hold IncomeClassificationType entries.
' The classes hold no logic: every property simply exposes a private backing field, and the
' attributes alone decide element names, wrapper elements, namespaces and which members the
' serializer skips.
Imports System.Xml.Serialization
Imports System.Collections.Generic
Namespace ΑΑΔΕ.myDATA


    ''' <summary>
    ''' The type namespace here is the incomeClassification namespace, not the invoice namespace
    ''' used by the other classes in this file, so classification entries nested in an invoice
    ''' summary are qualified with their own namespace; changing it changes how those elements are
    ''' qualified.
    ''' </summary>
    <Xml.Serialization.XmlTypeAttribute(Namespace:="https://www.aade.gr/myDATA/incomeClassificaton/v1.0")> _
    Public Class IncomeClassificationType


        ''' <summary>
        ''' The classification type and category are held as plain strings;
        ''' IncomeClassificationUtils in this namespace can map such strings to enum values, falling
        ''' back to a default for unknown text.
        ''' </summary>
        Private classificationTypeElmsField As String

        Private classificationCategoryElmsField As String

        Private valueField As Decimal


        Public Property classificationType() As String
            Get
                Return Me.classificationTypeElmsField
            End Get
            Set

                Me.classificationTypeElmsField = Value

            End Set
        End Property

        Public Property classificationCategory() As String
            Get
                Return Me.classificationCategoryElmsField
            End Get
            Set

                Me.classificationCategoryElmsField = Value

            End Set
        End Property


        ''' <summary>
        ''' Serialized as the amount element even though its backing field is named valueField;
        ''' Decimal is a value type with no Specified partner, so an unset amount is written as 0.
        ''' </summary>
        Public Property amount() As Decimal
            Get
                Return Me.valueField
            End Get
            Set(value As Decimal)
                valueField = value
            End Set
        End Property

        ''' <summary>
        ''' Both id and idSpecified carry XmlIgnore, so neither is read from nor written to XML;
        ''' they exist only in memory.
        ''' </summary>
        Private idField As SByte

        Private idFieldSpecified As Boolean

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property id() As SByte
            Get
                Return Me.idField
            End Get
            Set(value As SByte)
                idField = value
            End Set
        End Property


        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property idSpecified() As Boolean
            Get
                Return Me.idFieldSpecified
            End Get
            Set(value As Boolean)
                idFieldSpecified = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Root container for a batch of invoices: the serializer writes an invoices wrapper element
    ''' with one InvoicesDoc child per list entry.
    ''' </summary>
    <Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.aade.gr/myDATA/invoice/v1.0")>
    <Xml.Serialization.XmlRoot(IsNullable:=False)>
    Public Class invoicesXMLType

        Private invoicesField As List(Of AadeBookInvoiceType)

        ''' <summary>
        ''' A list left as Nothing writes no invoices element at all, while an empty list writes an
        ''' empty wrapper.
        ''' </summary>
        <Xml.Serialization.XmlArrayItem(ElementName:="InvoicesDoc", IsNullable:=False)>
        Public Property invoices() As List(Of AadeBookInvoiceType)
            Get
                Return Me.invoicesField
            End Get
            Set
                Me.invoicesField = Value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' One invoice; the XmlType name invoice sets its schema type name, while the element name it
    ''' appears under comes from the holder, for example InvoicesDoc inside invoicesXMLType.
    ''' </summary>
    <Xml.Serialization.XmlTypeAttribute([TypeName]:="invoice", Namespace:="http://www.aade.gr/myDATA/invoice/v1.0")>
    <Xml.Serialization.XmlRoot(IsNullable:=False)>
    Public Class AadeBookInvoiceType
        Private uidField As String


        Private markField As Long

        Private markFieldSpecified As Boolean

        Private cancelledByMarkField As Long

        Private cancelledByMarkFieldSpecified As Boolean

        Private authenticationCodeField As String

        Private transmissionFailureField As Byte

        Private issuerField As PartyType

        Private counterpartField As PartyType

        Private invoiceHeaderField As InvoiceHeaderType

        Private paymentMethodsField As PaymentMethodDetailType()

        Private invoiceDetailsField As List(Of InvoiceDetailType)


        Private taxesTotalsField As List(Of TaxTotalsType)

        Private invoiceSummaryField As InvoiceSummaryType


        Public Property uid() As String
            Get
                Return Me.uidField
            End Get
            Set
                Me.uidField = Value
            End Set
        End Property


        Public Property mark() As Long
            Get
                Return Me.markField
            End Get
            Set
                Me.markField = Value
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer pairs this flag with mark through the Specified naming pattern, and
        ''' XmlIgnore keeps the flag itself out of the XML: mark is written only when this is True,
        ''' and on reading it is set True when a mark element is present. For example, mark =
        ''' 400001234 with markSpecified = False produces no mark element.
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property markSpecified() As Boolean
            Get
                Return Me.markFieldSpecified
            End Get
            Set
                Me.markFieldSpecified = Value
            End Set
        End Property

        Public Property cancelledByMark() As Long
            Get
                Return Me.cancelledByMarkField
            End Get
            Set
                Me.cancelledByMarkField = Value
            End Set
        End Property


        ''' <summary>
        ''' Same pattern for cancelledByMark: leaving this False keeps the default 0 out of the XML.
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property cancelledByMarkSpecified() As Boolean
            Get
                Return Me.cancelledByMarkFieldSpecified
            End Get
            Set
                Me.cancelledByMarkFieldSpecified = Value
            End Set
        End Property


        Public Property authenticationCode() As String
            Get
                Return Me.authenticationCodeField
            End Get
            Set
                Me.authenticationCodeField = Value
            End Set
        End Property

        ''' <summary>
        ''' Excluded from XML by XmlIgnore, so this is only an in-memory value and is lost on a
        ''' serialize and deserialize round trip.
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property transmissionFailure() As Byte
            Get
                Return Me.transmissionFailureField
            End Get
            Set
                Me.transmissionFailureField = Value
            End Set
        End Property


        Public Property issuer() As PartyType
            Get
                Return Me.issuerField
            End Get
            Set
                Me.issuerField = Value
            End Set
        End Property


        Public Property counterpart() As PartyType
            Get
                Return Me.counterpartField
            End Get
            Set
                Me.counterpartField = Value
            End Set
        End Property


        Public Property invoiceHeader() As InvoiceHeaderType
            Get
                Return Me.invoiceHeaderField
            End Get
            Set
                Me.invoiceHeaderField = Value
            End Set
        End Property

        ''' <summary>
        ''' Serialized as a paymentMethods wrapper with one paymentMethodDetails child per array
        ''' entry; an array left as Nothing writes no wrapper.
        ''' </summary>
        <Xml.Serialization.XmlArrayItem(ElementName:="paymentMethodDetails", IsNullable:=False)>
        Public Property paymentMethods() As PaymentMethodDetailType()
            Get
                Return Me.paymentMethodsField
            End Get
            Set
                Me.paymentMethodsField = Value
            End Set
        End Property

        ''' <summary>
        ''' XmlElement on a list drops the wrapper: each detail line becomes its own invoiceDetails
        ''' element directly inside the invoice, in list order.
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute("invoiceDetails")>
        Public Property invoiceDetails() As List(Of InvoiceDetailType)
            Get
                Return Me.invoiceDetailsField
            End Get
            Set
                Me.invoiceDetailsField = Value
            End Set
        End Property


        ''' <summary>
        ''' Unlike invoiceDetails, this keeps a taxesTotals wrapper element, with each entry written
        ''' as a taxes child.
        ''' </summary>
        <Xml.Serialization.XmlArrayItem(ElementName:="taxes", IsNullable:=False)>
        Public Property taxesTotals() As List(Of TaxTotalsType)
            Get
                Return Me.taxesTotalsField
            End Get
            Set
                Me.taxesTotalsField = Value
            End Set
        End Property


        Public Property invoiceSummary() As InvoiceSummaryType
            Get
                Return Me.invoiceSummaryField
            End Get
            Set
                Me.invoiceSummaryField = Value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' A party such as the issuer or counterpart. String and reference members left as Nothing are
    ''' omitted, but branch is an Integer with no Specified flag, so it is always written, as 0 when
    ''' unset.
    ''' </summary>
    <Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.aade.gr/myDATA/invoice/v1.0")>
    Public Class PartyType

        Private vatNumberField As String

        Private countryField As CountryType

        Private branchField As Integer

        Private nameField As String

        Private addressField As AddressType


        Public Property vatNumber() As String
            Get
                Return Me.vatNumberField
            End Get
            Set
                Me.vatNumberField = Value
            End Set
        End Property


        Public Property country() As CountryType
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = Value
            End Set
        End Property


        Public Property branch() As Integer
            Get
                Return Me.branchField
            End Get
            Set
                Me.branchField = Value
            End Set
        End Property


        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = Value
            End Set
        End Property


        Public Property address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = Value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' All four members are strings, so number and postalCode keep leading zeros or letters exactly
    ''' as given; members left as Nothing are not written.
    ''' </summary>
    <Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.aade.gr/myDATA/invoice/v1.0")>
    Public Class AddressType

        Private streetField As String

        Private numberField As String

        Private postalCodeField As String

        Private cityField As String


        Public Property street() As String
            Get
                Return Me.streetField
            End Get
            Set
                Me.streetField = Value
            End Set
        End Property


        Public Property number() As String
            Get
                Return Me.numberField
            End Get
            Set
                Me.numberField = Value
            End Set
        End Property


        Public Property postalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = Value
            End Set
        End Property


        Public Property city() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = Value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' The eight totals are Decimal values with no Specified flags, so each is always serialized,
    ''' as 0 when unset; the class does not compute them from the invoice details or check them
    ''' against the lines.
    ''' </summary>
    <Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.aade.gr/myDATA/invoice/v1.0")>
    Public Class InvoiceSummaryType

        Private totalNetValueField As Decimal

        Private totalVatAmountField As Decimal

        Private totalWithheldAmountField As Decimal

        Private totalFeesAmountField As Decimal

        Private totalStampDutyAmountField As Decimal

        Private totalOtherTaxesAmountField As Decimal

        Private totalDeductionsAmountField As Decimal

        Private totalGrossValueField As Decimal

        Private incomeClassificationField As List(Of IncomeClassificationType)

        Private expensesClassificationField As List(Of ExpensesClassificationType)


        Public Property totalNetValue() As Decimal
            Get
                Return Me.totalNetValueField
            End Get
            Set
                Me.totalNetValueField = Value
            End Set
        End Property


        Public Property totalVatAmount() As Decimal
            Get
                Return Me.totalVatAmountField
            End Get
            Set
                Me.totalVatAmountField = Value
            End Set
        End Property


        Public Property totalWithheldAmount() As Decimal
            Get
                Return Me.totalWithheldAmountField
            End Get
            Set
                Me.totalWithheldAmountField = Value
            End Set
        End Property


        Public Property totalFeesAmount() As Decimal
            Get
                Return Me.totalFeesAmountField
            End Get
            Set
                Me.totalFeesAmountField = Value
            End Set
        End Property


        Public Property totalStampDutyAmount() As Decimal
            Get
                Return Me.totalStampDutyAmountField
            End Get
            Set
                Me.totalStampDutyAmountField = Value
            End Set
        End Property


        Public Property totalOtherTaxesAmount() As Decimal
            Get
                Return Me.totalOtherTaxesAmountField
            End Get
            Set
                Me.totalOtherTaxesAmountField = Value
            End Set
        End Property


        Public Property totalDeductionsAmount() As Decimal
            Get
                Return Me.totalDeductionsAmountField
            End Get
            Set
                Me.totalDeductionsAmountField = Value
            End Set
        End Property


        Public Property totalGrossValue() As Decimal
            Get
                Return Me.totalGrossValueField
            End Get
            Set
                Me.totalGrossValueField = Value
            End Set
        End Property


        ''' <summary>
        ''' Written as repeated incomeClassification elements with no wrapper; each entry is an
        ''' IncomeClassificationType and so carries that type's own namespace.
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute("incomeClassification")>
        Public Property incomeClassification() As List(Of IncomeClassificationType)
            Get
                Return Me.incomeClassificationField
            End Get
            Set
                Me.incomeClassificationField = Value
            End Set
        End Property


        ''' <summary>
        ''' Same unwrapped layout for expense classifications: one expensesClassification element
        ''' per list entry, none when the list is Nothing.
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute("expensesClassification")>
        Public Property expensesClassification() As List(Of ExpensesClassificationType)
            Get
                Return Me.expensesClassificationField
            End Get
            Set
                Me.expensesClassificationField = Value
            End Set
        End Property
    End Class

End Namespace
