' Maps an XML RequestedDoc, which wraps an invoicesDoc of repeated invoice elements in the myDATA
' invoice namespace, onto classes for XmlSerializer.
Imports System.Xml.Serialization
Namespace ΑΑΔΕ.επιστροφηΑποΤηνΕντολη_RequestDocs
    <XmlRoot(ElementName:="invoicesDoc", Namespace:="http://www.aade.gr/myDATA/invoice/v1.0")>
    Public Class InvoicesDoc
        ''' <summary>
        ''' XmlElement on a list gives one invoice element per item directly under invoicesDoc, with
        ''' no wrapping element.
        ''' </summary>
        <XmlElement(ElementName:="invoice", Namespace:="http://www.aade.gr/myDATA/invoice/v1.0")>
        Public Property Invoice As List(Of Invoice)
    End Class

    <XmlRoot(ElementName:="RequestedDoc", Namespace:="http://www.aade.gr/myDATA/invoice/v1.0")>
    Public Class RequestedDoc
        <XmlElement(ElementName:="invoicesDoc", Namespace:="http://www.aade.gr/myDATA/invoice/v1.0")>
        Public Property InvoicesDoc As InvoicesDoc
        ''' <summary>
        ''' Attributes in the xmlns namespace are read and written as prefix declarations
        ''' (xmlns:icls, xmlns:ecls), not as ordinary attributes.
        ''' </summary>
        <XmlAttribute(AttributeName:="icls", Namespace:="http://www.w3.org/2000/xmlns/")>
        Public Property Icls As String
        <XmlAttribute(AttributeName:="ecls", Namespace:="http://www.w3.org/2000/xmlns/")>
        Public Property Ecls As String
        <XmlAttribute(AttributeName:="xmlns")>
        Public Property Xmlns As String
    End Class

End Namespace
