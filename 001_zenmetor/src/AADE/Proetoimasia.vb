Imports System.Data.SqlClient
Imports System.Xml.Serialization
Imports zenmetor.ΑΑΔΕ.myDATA
Imports zenmetor.ΑΑΔΕ.myDATA.ResponseClassesFromMyDATA

Namespace ΑΑΔΕ.ΕΝΤΟΛΕΣ.διαβιβασης.προετοιμασια
''' <summary>
''' What a transmission needs before and after the call: the check for gaps in the mappings, the
''' InvoicesDoc of one evteno2 document, its XML file, and the answer read back.
''' </summary>
Module προετοιμασια

    ''' <summary>The values of ΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργεια ("", "Διαβίβαση", "Λήψη").</summary>
    Public Enum ΑΑΔΕ_ενεργεια
        Καμία = 0
        Διαβιβαση = 1
        Ληψη = 2
    End Enum

    Private Const ns As String = "http://www.aade.gr/myDATA/invoice/v1.0"

    ''' <summary>The rows of a query whose values @p0, @p1... are given.</summary>
    Private Function Ερώτημα(sql As String, ParamArray τιμές() As Object) As DataTable
        Using cn As New SqlConnection(My.Settings.Evteno2ConnectionString), da As New SqlDataAdapter(sql, cn)
            For i = 0 To τιμές.Length - 1
                da.SelectCommand.Parameters.AddWithValue("@p" & i, If(τιμές(i), DBNull.Value))
            Next
            Dim dt As New DataTable
            da.Fill(dt)
            Return dt
        End Using
    End Function

    Private Function Κλειδί(ΠαραστατικόGUID As Object) As Guid
        Return New Guid(ΠαραστατικόGUID.ToString)
    End Function

    ''' <summary>The action the document's series is mapped to.</summary>
    Public Function τοΠεδιο_ΠαραστατικαΠαραμετροιΑΑΔΕΕνέργεια_γραφει(ΠαραστατικόGUID As Object) As ΑΑΔΕ_ενεργεια
        Dim dt = Ερώτημα("SELECT ISNULL(ΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργεια, '') FROM Παραστατικά INNER JOIN ΠαραστατικάΠαράμετροι " &
                         "ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id WHERE Παραστατικά.id = @p0", Κλειδί(ΠαραστατικόGUID))
        Select Case If(dt.Rows.Count = 0, "", dt.Rows(0)(0).ToString)
            Case "Διαβίβαση" : Return ΑΑΔΕ_ενεργεια.Διαβιβαση
            Case "Λήψη" : Return ΑΑΔΕ_ενεργεια.Ληψη
            Case Else : Return ΑΑΔΕ_ενεργεια.Καμία
        End Select
    End Function

    ''' <summary>
    ''' True when the documents to transmit of the range have no gap in their mappings (the rows the
    ''' parameterisation-error list would show), after their characterisations are built.
    ''' </summary>
    Public Function χωριςΕλλειψεις(από As Date, έως As Date) As Boolean
        ΕΝΤΟΛΕΣ.συνδυασμων.συνδυασμων.αυτοματηΠροσθηκη_πουΑφοραΔιαστημα(από, έως)
        Using ta As New ΛισταΠαραστατικώνDataSetTableAdapters.ΛαθηΠαραμετροποιησηςTableAdapter
            ta.Connection.ConnectionString = My.Settings.Evteno2ConnectionString
            Return ta.GetData(από.Date, έως.Date.AddDays(1).AddSeconds(-1)).Rows.Count = 0
        End Using
    End Function

    ''' <summary>The same check for one document.</summary>
    Public Function δενΥπαρχουνΕλλειψεις_βασει_ParGUID(ΠαραστατικόGUID As Object) As Boolean
        ΕΝΤΟΛΕΣ.χαρακτηρισμων.χαρακτηρισμων.αυτοματηΔημιουργιαΧαρακτηρισμωνΕνοςΠαραστατικου(ΠαραστατικόGUID)
        Dim sql As String = <a>SELECT COUNT(*) FROM Παραστατικά
                               INNER JOIN ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id
                               WHERE Παραστατικά.id = @p0 AND (ISNULL(ΠαραστατικάΠαράμετροι.ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, '') = ''
                                  OR EXISTS (SELECT ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.id FROM ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί
                                             WHERE ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΠαραστατικόGUID = Παραστατικά.id
                                               AND ISNULL(ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, '') = ''))</a>.Value
        Return CInt(Ερώτημα(sql, Κλειδί(ΠαραστατικόGUID)).Rows(0)(0)) = 0
    End Function

    ''' <summary>
    ''' The InvoicesDoc of one document: header (series, number, date, kind), issuer (AppParams.ΑΦΜ),
    ''' counterpart, one line per item line with its VAT category or exemption and the income or
    ''' expense characterisation of its item group, the payment method and the summary.
    ''' Withholdings, fees, stamp duty and other taxes are not filled in.
    ''' </summary>
    Public Function GetCl_invoices(ΠαραστατικόGUID As Object) As invoicesXMLType
        Dim id = Κλειδί(ΠαραστατικόGUID)
        Dim κεφαλίδα As String = <a>SELECT Παραστατικά.Αριθμός, Παραστατικά.ΗμερομηνίαΠαραστατικού, Παραστατικά.Πληρωτέο,
                                     ISNULL(ΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησης, ΠαραστατικάΠαράμετροι.Κωδικός) AS Σειρά,
                                     ΠαραστατικάΠαράμετροι.ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, ΠαραστατικάΠαράμετροι.ΑΑΔΕΚωδικόςΥποκαταστήματος,
                                     Συναλλασσόμενοι.ΑΦΜ, ΤρόποιΠληρωμής.ΑΑΔΕκωδικόςΤρόπουΠληρωμής,
                                     (SELECT TOP 1 AppParams.ΑΦΜ FROM AppParams) AS ΑΦΜΕκδότη
                                  FROM Παραστατικά
                                  INNER JOIN ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id
                                  LEFT OUTER JOIN Συναλλασσόμενοι ON Παραστατικά.ΣυναλλασσόμενοςGUID = Συναλλασσόμενοι.id
                                  LEFT OUTER JOIN ΤρόποιΠληρωμής ON Παραστατικά.ΤρόποςΠληρωμήςGUID = ΤρόποιΠληρωμής.id
                                  WHERE Παραστατικά.id = @p0</a>.Value
        Dim γραμμές As String = <a>SELECT ΚινήσειςΕιδών.Ποσότητα, ΚινήσειςΕιδών.Αξία, ΚινήσειςΕιδών.ΑξίαΦΠΑ, ΕίδηΚατΦΠΑ.ΑΑΔΕΚατηγορίαΦΠΑ,
                                    ΕίδηΚλάσηΦΠΑ.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ, ΕίδηΜονΜέτρ.ΑΑΔΕΕίδοςΠοσότητας,
                                    ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων AS Κατηγορία,
                                    ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID AS Τύπος
                                 FROM ΚινήσειςΕιδών
                                 LEFT OUTER JOIN Είδη ON ΚινήσειςΕιδών.ΕίδουςGUID = Είδη.id
                                 LEFT OUTER JOIN ΕίδηΚατΦΠΑ ON ΚινήσειςΕιδών.ΚατηγορίαΦΠΑΕιδώνGUID = ΕίδηΚατΦΠΑ.id
                                 LEFT OUTER JOIN ΕίδηΚλάσηΦΠΑ ON ΚινήσειςΕιδών.ΕίδηΚλάσηΦΠΑ = ΕίδηΚλάσηΦΠΑ.id
                                 LEFT OUTER JOIN ΕίδηΜονΜέτρ ON ΚινήσειςΕιδών.ΜονάδαΜέτρησηςGUID = ΕίδηΜονΜέτρ.id
                                 LEFT OUTER JOIN ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί ON ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΠαραστατικόGUID = ΚινήσειςΕιδών.ΠαραστατικόGUID
                                                  AND ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ειδώνΛογιστικήΟμάδαGUID = Είδη.ΕιδώνΛογιστικήΟμάδαGUID
                                 WHERE ΚινήσειςΕιδών.ΠαραστατικόGUID = @p0 AND ISNULL(ΚινήσειςΕιδών.Ακυρωμένο, 0) = 0
                                 ORDER BY ΚινήσειςΕιδών.Σειρά</a>.Value
        Dim h As DataRow, ls As DataTable
        h = Ερώτημα(κεφαλίδα, id).Rows(0)
        ls = Ερώτημα(γραμμές, id)

        Dim inv As New AadeBookInvoiceType
        inv.issuer = New PartyType With {.vatNumber = Κείμενο(h("ΑΦΜΕκδότη")), .country = CountryType.GR, .branch = CInt(Val(Κείμενο(h("ΑΑΔΕΚωδικόςΥποκαταστήματος"))))}
        Dim είδος = Κείμενο(h("ΑΑΔΕκωδικόςΕίδουςΠαραστατικού"))
        If Not είδος.StartsWith("11.") AndAlso Κείμενο(h("ΑΦΜ")) <> "" Then
            inv.counterpart = New PartyType With {.vatNumber = Κείμενο(h("ΑΦΜ")), .country = CountryType.GR, .branch = 0}
        End If
        inv.invoiceHeader = New InvoiceHeaderType With {.series = Κείμενο(h("Σειρά")), .aa = Κείμενο(h("Αριθμός")),
            .issueDate = CDate(h("ΗμερομηνίαΠαραστατικού")).Date, .invoiceType = ΕίδοςΑπόΚωδικό(είδος),
            .currency = CurrencyType.EUR, .currencySpecified = True}
        inv.invoiceDetails = New List(Of InvoiceDetailType)
        Dim σ As New InvoiceSummaryType With {.incomeClassification = New List(Of IncomeClassificationType), .expensesClassification = New List(Of ExpensesClassificationType)}
        For Each r As DataRow In ls.Rows
            Dim d As New InvoiceDetailType With {.lineNumber = inv.invoiceDetails.Count + 1, .netValue = Ποσό(r("Αξία")), .vatAmount = Ποσό(r("ΑξίαΦΠΑ")),
                                                 .vatCategory = CInt(Val(Κείμενο(r("ΑΑΔΕΚατηγορίαΦΠΑ"))))}
            If Κείμενο(r("ΑΑΔΕΕίδοςΠοσότητας")) <> "" Then
                d.quantity = Ποσό(r("Ποσότητα")) : d.quantitySpecified = True
                d.measurementUnit = CInt(Val(Κείμενο(r("ΑΑΔΕΕίδοςΠοσότητας")))) : d.measurementUnitSpecified = True
            End If
            If d.vatCategory = 7 OrElse d.vatCategory = 8 Then d.vatExemptionCategory = Κείμενο(r("ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ"))
            Dim κατηγορία = Κείμενο(r("Κατηγορία")), τύπος = Κείμενο(r("Τύπος"))
            If κατηγορία.StartsWith("category2") Then
                Dim ec As New ExpensesClassificationType With {.classificationType = If(τύπος = "", Nothing, τύπος), .classificationCategory = κατηγορία, .amount = d.netValue}
                d.expensesClassification = New List(Of ExpensesClassificationType) From {ec}
                Πρόσθεσε(σ.expensesClassification, ec)
            ElseIf κατηγορία <> "" Then
                Dim ic As New IncomeClassificationType With {.classificationType = If(τύπος = "", Nothing, τύπος), .classificationCategory = κατηγορία, .amount = d.netValue}
                d.incomeClassification = ic
                Πρόσθεσε(σ.incomeClassification, ic)
            End If
            inv.invoiceDetails.Add(d)
            σ.totalNetValue += d.netValue
            σ.totalVatAmount += d.vatAmount
        Next
        σ.totalGrossValue = σ.totalNetValue + σ.totalVatAmount
        If Κείμενο(h("ΑΑΔΕκωδικόςΤρόπουΠληρωμής")) <> "" Then
            inv.paymentMethods = {New PaymentMethodDetailType With {.type = CInt(Val(Κείμενο(h("ΑΑΔΕκωδικόςΤρόπουΠληρωμής")))), .amount = σ.totalGrossValue}}
        End If
        inv.invoiceSummary = σ
        Return New invoicesXMLType With {.invoices = New List(Of AadeBookInvoiceType) From {inv}}
    End Function

    ''' <summary>Adds the line's characterisation to the summary's, summing lines of the same category and type.</summary>
    Private Sub Πρόσθεσε(Of T)(λίστα As List(Of T), c As Object)
        For Each υ As Object In λίστα
            If υ.classificationCategory = c.classificationCategory AndAlso υ.classificationType = c.classificationType Then
                υ.amount += c.amount : Exit Sub
            End If
        Next
        Dim νέα As Object = Activator.CreateInstance(GetType(T))
        νέα.classificationCategory = c.classificationCategory : νέα.classificationType = c.classificationType : νέα.amount = c.amount
        λίστα.Add(CType(νέα, T))
    End Sub

    Private Function Κείμενο(τιμή As Object) As String
        If τιμή Is Nothing OrElse IsDBNull(τιμή) Then Return ""
        Return τιμή.ToString.Trim
    End Function

    Private Function Ποσό(τιμή As Object) As Decimal
        If τιμή Is Nothing OrElse IsDBNull(τιμή) Then Return 0D
        Return Math.Round(CDec(τιμή), 2)
    End Function

    ''' <summary>The InvoiceType whose XML text is the code ("1.1", "11.3"...).</summary>
    Private Function ΕίδοςΑπόΚωδικό(κωδικός As String) As InvoiceType
        For Each f In GetType(InvoiceType).GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
            Dim a = CType(Attribute.GetCustomAttribute(f, GetType(XmlEnumAttribute)), XmlEnumAttribute)
            If a IsNot Nothing AndAlso a.Name = κωδικός Then Return CType(f.GetValue(Nothing), InvoiceType)
        Next
        Throw New ArgumentException("Άγνωστο είδος παραστατικού ΑΑΔΕ: '" & κωδικός & "'")
    End Function

    ''' <summary>Writes the documents as the service takes them: InvoicesDoc with one invoice element each.</summary>
    Public Sub γραψεΤο_cl_invoices_σε_XMLfile(cl_invoices As invoicesXMLType)
        Dim o As New XmlAttributeOverrides
        Dim a As New XmlAttributes
        a.XmlElements.Add(New XmlElementAttribute("invoice", GetType(AadeBookInvoiceType)) With {.Namespace = ns})
        o.Add(GetType(invoicesXMLType), "invoices", a)
        Dim sr As New XmlSerializer(GetType(invoicesXMLType), o, Nothing, New XmlRootAttribute("InvoicesDoc") With {.Namespace = ns}, ns)
        Dim πρόθεμα As New XmlSerializerNamespaces
        πρόθεμα.Add("", ns)
        πρόθεμα.Add("icls", "https://www.aade.gr/myDATA/incomeClassificaton/v1.0")
        πρόθεμα.Add("ecls", "https://www.aade.gr/myDATA/expensesClassificaton/v1.0")
        Using w As New IO.StreamWriter(Σταθερες.Σταθερες.POST_fnXML, False, New Text.UTF8Encoding(False))
            sr.Serialize(w, cl_invoices, πρόθεμα)
        End Using
    End Sub

    ''' <summary>
    ''' The service's answer (ResponseDoc) from RESPONSE_fnXML. An answer that cannot be read comes
    ''' back as a response with status "XMLError" and the reason as its error.
    ''' </summary>
    Public Function αποσεριοποιησηΤουResponse() As ResponseDoc
        Try
            Using s As New IO.StreamReader(Σταθερες.Σταθερες.RESPONSE_fnXML)
                Dim r = CType(New XmlSerializer(GetType(ResponseDoc)).Deserialize(s), ResponseDoc)
                If r.response IsNot Nothing Then Return r
            End Using
            Throw New InvalidOperationException("Η απάντηση δεν έχει response.")
        Catch ex As Exception
            Return New ResponseDoc With {.response = New response With {.statusCode = "XMLError",
                .errors = New List(Of [error]) From {New [error] With {.message = ex.Message, .code = "XMLError"}}}}
        End Try
    End Function

End Module
End Namespace
