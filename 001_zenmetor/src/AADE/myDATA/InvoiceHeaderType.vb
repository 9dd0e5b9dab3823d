' Holds an invoice's header fields as public properties that System.Xml.Serialization turns into
' XML. Each optional value field has a companion Boolean ending in "Specified" and marked
' XmlIgnore. XmlSerializer writes the field only when that flag is True, so callers must set both
' the value and its flag. issueDate and dispatchDate are written as xsd:date, and dispatchTime as
' xsd:time.
Namespace ΑΑΔΕ.myDATA
Public Class InvoiceHeaderType
    Public Property series As String
    Public Property aa As String

    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>
    Public Property issueDate() As Date

    Public Property invoiceType() As InvoiceType

    Public Property vatPaymentSuspension() As Boolean

    ''' <summary>
    ''' Must be set to True along with vatPaymentSuspension, or the element is left out even when
    ''' its value is True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property vatPaymentSuspensionSpecified() As Boolean

    Public Property currency() As CurrencyType

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property currencySpecified() As Boolean

    Public Property exchangeRate() As Decimal

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property exchangeRateSpecified() As Boolean

    Public Property correlatedInvoices As String

    Public Property selfPricing() As Boolean

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property selfPricingSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>
    Public Property dispatchDate() As Date

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dispatchDateSpecified() As Boolean

    ''' <summary>
    ''' Serialized as xsd:time, so only the time-of-day part of this Date reaches the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="time")>
    Public Property dispatchTime() As Date

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dispatchTimeSpecified() As Boolean

    Public Property vehicleNumber() As String

    ''' <summary>
    ''' Because it is an Integer, an unset value would be written as 0 unless movePurposeSpecified
    ''' stays False.
    ''' </summary>
    Public Property movePurpose As Integer

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property movePurposeSpecified() As Boolean
End Class
End Namespace
