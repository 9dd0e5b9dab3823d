Imports System.Xml.Serialization

Namespace ΑΑΔΕ.επιστροφηΑποΤηνΕντολη_RequestDocs
    ''' <summary>
    ''' One invoice of a RequestDocs/RequestTransmittedDocs answer, with the parts the program reads:
    ''' uid, mark, issuer, counterpart, header and summary. Amounts stay as the answer's text.
    ''' </summary>
    <XmlType(Namespace:="http://www.aade.gr/myDATA/invoice/v1.0")>
    <XmlRoot(ElementName:="invoice", Namespace:="http://www.aade.gr/myDATA/invoice/v1.0")>
    Public Class Invoice
        ''' <summary>
        ''' Uid and Mark are kept as strings exactly as the answer spells them; an element missing
        ''' from the invoice leaves its property Nothing.
        ''' </summary>
        <XmlElement(ElementName:="uid")> Public Property Uid As String
        <XmlElement(ElementName:="mark")> Public Property Mark As String
        ''' <summary>
        ''' Filled only when the answer carries a cancelledByMark element for the invoice; otherwise
        ''' it stays Nothing.
        ''' </summary>
        <XmlElement(ElementName:="cancelledByMark")> Public Property CancelledByMark As String
        ''' <summary>
        ''' Issuer and Counterpart share the Party type, so both read vatNumber, country and branch
        ''' the same way.
        ''' </summary>
        <XmlElement(ElementName:="issuer")> Public Property Issuer As Party
        <XmlElement(ElementName:="counterpart")> Public Property Counterpart As Party
        <XmlElement(ElementName:="invoiceHeader")> Public Property InvoiceHeader As InvoiceHeader
        <XmlElement(ElementName:="invoiceSummary")> Public Property InvoiceSummary As InvoiceSummary
    End Class

    ''' <summary>
    ''' Party holds its three fields as text, so a branch of 0 arrives as the string "0", not as a
    ''' number.
    ''' </summary>
    <XmlType(Namespace:="http://www.aade.gr/myDATA/invoice/v1.0")>
    Public Class Party
        <XmlElement(ElementName:="vatNumber")> Public Property VatNumber As String
        <XmlElement(ElementName:="country")> Public Property Country As String
        <XmlElement(ElementName:="branch")> Public Property Branch As String
    End Class

    ''' <summary>
    ''' InvoiceType and Currency stay as the XML text of the codes rather than the InvoiceType and
    ''' CurrencyType enums used when sending.
    ''' </summary>
    <XmlType(Namespace:="http://www.aade.gr/myDATA/invoice/v1.0")>
    Public Class InvoiceHeader
        <XmlElement(ElementName:="series")> Public Property Series As String
        <XmlElement(ElementName:="aa")> Public Property Aa As String
        ''' <summary>
        ''' IssueDate is not parsed into a Date, so any comparison with a database date needs its
        ''' own conversion.
        ''' </summary>
        <XmlElement(ElementName:="issueDate")> Public Property IssueDate As String
        <XmlElement(ElementName:="invoiceType")> Public Property InvoiceType As String
        <XmlElement(ElementName:="currency")> Public Property Currency As String
    End Class

    ''' <summary>
    ''' Each total is a separate string, and nothing here checks that TotalGrossValue agrees with
    ''' the other totals.
    ''' </summary>
    <XmlType(Namespace:="http://www.aade.gr/myDATA/invoice/v1.0")>
    Public Class InvoiceSummary
        <XmlElement(ElementName:="totalNetValue")> Public Property TotalNetValue As String
        <XmlElement(ElementName:="totalVatAmount")> Public Property TotalVatAmount As String
        <XmlElement(ElementName:="totalWithheldAmount")> Public Property TotalWithheldAmount As String
        <XmlElement(ElementName:="totalFeesAmount")> Public Property TotalFeesAmount As String
        <XmlElement(ElementName:="totalStampDutyAmount")> Public Property TotalStampDutyAmount As String
        <XmlElement(ElementName:="totalOtherTaxesAmount")> Public Property TotalOtherTaxesAmount As String
        <XmlElement(ElementName:="totalDeductionsAmount")> Public Property TotalDeductionsAmount As String
        <XmlElement(ElementName:="totalGrossValue")> Public Property TotalGrossValue As String
    End Class
End Namespace
