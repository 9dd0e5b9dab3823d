Namespace ΑΑΔΕ.myDATA
    ''' <summary>
    ''' One expense classification line, in the expensesClassificaton namespace (the counterpart of
    ''' IncomeClassificationType): type and category as the codes' text, and the amount.
    ''' </summary>
    <Xml.Serialization.XmlTypeAttribute(Namespace:="https://www.aade.gr/myDATA/expensesClassificaton/v1.0")>
    Public Class ExpensesClassificationType
        Public Property classificationType As String
        Public Property classificationCategory As String
        Public Property amount As Decimal
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property id As SByte
    End Class

    ''' <summary>One income classification of a line's classification details.</summary>
    <Xml.Serialization.XmlTypeAttribute(Namespace:="https://www.aade.gr/myDATA/incomeClassificaton/v1.0")>
    Public Class InvoiceIncomeClassificationType
        Public Property classificationType As String
        Public Property classificationCategory As String
        Public Property amount As Decimal
        <Xml.Serialization.XmlIgnoreAttribute()>
        Public Property id As SByte
    End Class
End Namespace
