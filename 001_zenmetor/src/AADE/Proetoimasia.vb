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

    ''' <summary>The rows of a query whose values are the parameters @p0, @p1...</summary>
    Friend Function Πίνακας(sql As String, ParamArray τιμές() As Object) As DataTable
        Using cn As New SqlClient.SqlConnection(My.Settings.Evteno2ConnectionString), cmd As New SqlClient.SqlCommand(sql, cn)
            For i = 0 To τιμές.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(τιμές(i), DBNull.Value))
            Next
            Dim dt As New DataTable
            Using da As New SqlClient.SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
            Return dt
        End Using
    End Function

    Private Function ΩςGuid(ΠαραστατικόGUID As Object) As Guid
        If TypeOf ΠαραστατικόGUID Is Guid Then Return CType(ΠαραστατικόGUID, Guid)
        Return New Guid(ΠαραστατικόGUID.ToString)
    End Function

    ''' <summary>The action the document's series is mapped to.</summary>
    Public Function τοΠεδιο_ΠαραστατικαΠαραμετροιΑΑΔΕΕνέργεια_γραφει(ΠαραστατικόGUID As Object) As ΑΑΔΕ_ενεργεια
        Dim dt = Πίνακας("SELECT ISNULL(ΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργεια, '') FROM Παραστατικά INNER JOIN ΠαραστατικάΠαράμετροι " &
                         "ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id WHERE Παραστατικά.id = @p0", ΩςGuid(ΠαραστατικόGUID))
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
        Return CInt(Πίνακας(sql, ΩςGuid(ΠαραστατικόGUID)).Rows(0)(0)) = 0
    End Function

    ''' <summary>
    ''' The InvoicesDoc of one document. Header: the series' AADE kind, its series of the tax
    ''' authority (else its code), the number and date, the movement purpose and self-billing of the
    ''' series. Issuer: the company's VAT number (AppParams.ΑΦΜ) and the series' branch; counterpart:
    ''' the party's VAT number (not on retail kinds 11.x). One line per item line: its net value and
    ''' VAT, the AADE VAT category of its VAT class (ΕίδηΚατΦΠΑ) with the exemption reason of the
    ''' class or of the combination, the quantity kind of its unit, the document's characterisation
    ''' of the item's accounting group (income, or expense when the category is category2_ or the
    ''' type VAT_, plus the combination's second type as a second expense line), and the taxes of the
    ''' combination (ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων of group × VAT category × accounting model):
    ''' withholding, other taxes, stamp duty and fees at the rate of their AADE category. A line
    ''' withholding of the document (ΚινήσειςΕιδών.ΑξίαΚρατήσεων) is sent as it stands, under the AADE
    ''' code of the document's withholding (Κρατήσεις). The payment method is the document's, for the
    ''' gross value; the summary sums the lines and their characterisations.
    ''' </summary>
    Public Function GetCl_invoices(ΠαραστατικόGUID As Object) As invoicesXMLType
        Dim id = ΩςGuid(ΠαραστατικόGUID)
        Dim κεφαλίδα As String = <a>SELECT Παραστατικά.Αριθμός, Παραστατικά.ΗμερομηνίαΠαραστατικού,
                                     ISNULL(NULLIF(ΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησης, ''), ΠαραστατικάΠαράμετροι.Κωδικός) AS Σειρά,
                                     ΠαραστατικάΠαράμετροι.ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, ΠαραστατικάΠαράμετροι.ΑΑΔΕΚωδικόςΥποκαταστήματος,
                                     ΠαραστατικάΠαράμετροι.ΑΑΔΕΣκοπόςΔιακίνησης, ΠαραστατικάΠαράμετροι.ΑΑΔΕΑυτοτιμολόγιση,
                                     Συναλλασσόμενοι.ΑΦΜ, ΤρόποιΠληρωμής.ΑΑΔΕκωδικόςΤρόπουΠληρωμής, Κρατήσεις.ΑΑΔΕΚωδικόςΚρατήσεων,
                                     (SELECT TOP 1 AppParams.ΑΦΜ FROM AppParams) AS ΑΦΜΕκδότη
                                  FROM Παραστατικά
                                  INNER JOIN ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id
                                  LEFT OUTER JOIN Συναλλασσόμενοι ON Παραστατικά.ΣυναλλασσόμενοςGUID = Συναλλασσόμενοι.id
                                  LEFT OUTER JOIN ΤρόποιΠληρωμής ON Παραστατικά.ΤρόποςΠληρωμήςGUID = ΤρόποιΠληρωμής.id
                                  LEFT OUTER JOIN Κρατήσεις ON Παραστατικά.ΚρατήσειςGUID = Κρατήσεις.id
                                  WHERE Παραστατικά.id = @p0</a>.Value
        Dim γραμμές As String = <a>SELECT ΚινήσειςΕιδών.Ποσότητα, ΚινήσειςΕιδών.Αξία, ΚινήσειςΕιδών.ΑξίαΦΠΑ, ΚινήσειςΕιδών.ΑξίαΚρατήσεων,
                                    ΕίδηΚατΦΠΑ.ΑΑΔΕΚατηγορίαΦΠΑ, ΕίδηΚλάσηΦΠΑ.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ, ΕίδηΜονΜέτρ.ΑΑΔΕΕίδοςΠοσότητας,
                                    ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων AS Κατηγορία,
                                    ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID AS Τύπος,
                                    ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2 AS Τύπος2,
                                    ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ AS ΑιτίαΣυνδυασμού,
                                    ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕτύποςΓραμμής, ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΚρατήσεις,
                                    ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΕπιβαρύνσεις, ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΧαρτόσημο,
                                    ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΤέλος
                                 FROM ΚινήσειςΕιδών
                                 INNER JOIN Παραστατικά ON ΚινήσειςΕιδών.ΠαραστατικόGUID = Παραστατικά.id
                                 INNER JOIN ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id
                                 LEFT OUTER JOIN Είδη ON ΚινήσειςΕιδών.ΕίδουςGUID = Είδη.id
                                 LEFT OUTER JOIN ΕίδηΚατΦΠΑ ON ΚινήσειςΕιδών.ΚατηγορίαΦΠΑΕιδώνGUID = ΕίδηΚατΦΠΑ.ΣυναλΚατΦΠΑ AND ΚινήσειςΕιδών.ΕίδηΚλάσηΦΠΑ = ΕίδηΚατΦΠΑ.ΕίδηΚλάσηΦΠΑ
                                 LEFT OUTER JOIN ΕίδηΚλάσηΦΠΑ ON ΚινήσειςΕιδών.ΕίδηΚλάσηΦΠΑ = ΕίδηΚλάσηΦΠΑ.id
                                 LEFT OUTER JOIN ΕίδηΜονΜέτρ ON ΚινήσειςΕιδών.ΜονάδαΜέτρησηςGUID = ΕίδηΜονΜέτρ.id
                                 LEFT OUTER JOIN ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί ON ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΠαραστατικόGUID = Παραστατικά.id
                                                  AND ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ειδώνΛογιστικήΟμάδαGUID = Είδη.ΕιδώνΛογιστικήΟμάδαGUID
                                 LEFT OUTER JOIN ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων ON ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΜοντέλοΣύνδεσηςΓΛGUID = ΠαραστατικάΠαράμετροι.ΜοντέλοΣύνδεσηςΓΛGUID
                                                  AND ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΚατηγορίαΦορολογίαςGUID = Παραστατικά.ΚατηγορίαΦΠΑGUID
                                                  AND ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΕιδώνΛογιστικήΟμάδαGUID = Είδη.ΕιδώνΛογιστικήΟμάδαGUID
                                 WHERE ΚινήσειςΕιδών.ΠαραστατικόGUID = @p0 AND ISNULL(ΚινήσειςΕιδών.Ακυρωμένο, 0) = 0
                                 ORDER BY ΚινήσειςΕιδών.Σειρά</a>.Value
        Dim h As DataRow = Πίνακας(κεφαλίδα, id).Rows(0)
        Dim ls = Πίνακας(γραμμές, id)
        Dim παρακρατούμενοι = Ποσοστά("ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων", "ΠοσοστόΠαρακράτησηςΦόρου")
        Dim λοιποί = Ποσοστά("ΑΑΔΕΚατηγορίαΛοιπώνΦόρων", "ΠοσοστόΛοιπώνΦόρων")
        Dim χαρτόσημο = Ποσοστά("ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου", "ΠοσοστόΧαρτ")
        Dim τέλη = Ποσοστά("ΑΑΔΕΚατηγορίαΤελών", "ΠοσοστόΤελών")

        Dim inv As New AadeBookInvoiceType
        inv.issuer = New PartyType With {.vatNumber = Κείμενο(h("ΑΦΜΕκδότη")), .country = CountryType.GR, .branch = CInt(Val(Κείμενο(h("ΑΑΔΕΚωδικόςΥποκαταστήματος"))))}
        Dim είδος = Κείμενο(h("ΑΑΔΕκωδικόςΕίδουςΠαραστατικού"))
        If Not είδος.StartsWith("11.") AndAlso Κείμενο(h("ΑΦΜ")) <> "" Then
            inv.counterpart = New PartyType With {.vatNumber = Κείμενο(h("ΑΦΜ")), .country = CountryType.GR, .branch = 0}
        End If
        inv.invoiceHeader = New InvoiceHeaderType With {.series = Κείμενο(h("Σειρά")), .aa = Κείμενο(h("Αριθμός")),
            .issueDate = CDate(h("ΗμερομηνίαΠαραστατικού")).Date, .invoiceType = ΕίδοςΑπόΚωδικό(είδος),
            .currency = CurrencyType.EUR, .currencySpecified = True}
        If Κείμενο(h("ΑΑΔΕΣκοπόςΔιακίνησης")) <> "" Then
            inv.invoiceHeader.movePurpose = CInt(Val(Κείμενο(h("ΑΑΔΕΣκοπόςΔιακίνησης")))) : inv.invoiceHeader.movePurposeSpecified = True
        End If
        If Not IsDBNull(h("ΑΑΔΕΑυτοτιμολόγιση")) AndAlso CBool(h("ΑΑΔΕΑυτοτιμολόγιση")) Then
            inv.invoiceHeader.selfPricing = True : inv.invoiceHeader.selfPricingSpecified = True
        End If
        inv.invoiceDetails = New List(Of InvoiceDetailType)
        Dim σ As New InvoiceSummaryType With {.incomeClassification = New List(Of IncomeClassificationType), .expensesClassification = New List(Of ExpensesClassificationType)}
        For Each r As DataRow In ls.Rows
            Dim d As New InvoiceDetailType With {.lineNumber = inv.invoiceDetails.Count + 1, .netValue = Ποσό(r("Αξία")), .vatAmount = Ποσό(r("ΑξίαΦΠΑ")),
                                                 .vatCategory = CInt(Val(Κείμενο(r("ΑΑΔΕΚατηγορίαΦΠΑ"))))}
            If Κείμενο(r("ΑΑΔΕτύποςΓραμμής")) <> "" Then
                d.recType = CInt(Val(Κείμενο(r("ΑΑΔΕτύποςΓραμμής")))) : d.recTypeSpecified = True
            End If
            If Κείμενο(r("ΑΑΔΕΕίδοςΠοσότητας")) <> "" Then
                d.quantity = Ποσό(r("Ποσότητα")) : d.quantitySpecified = True
                d.measurementUnit = CInt(Val(Κείμενο(r("ΑΑΔΕΕίδοςΠοσότητας")))) : d.measurementUnitSpecified = True
            End If
            If d.vatCategory = 7 OrElse d.vatCategory = 8 Then
                d.vatExemptionCategory = If(Κείμενο(r("ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ")) <> "", Κείμενο(r("ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ")), Κείμενο(r("ΑιτίαΣυνδυασμού")))
                If d.vatExemptionCategory = "" Then d.vatExemptionCategory = Nothing
            End If

            ' Taxes: the document's own line withholding, else the combination's category at its rate.
            If Ποσό(r("ΑξίαΚρατήσεων")) <> 0 Then
                d.withheldAmount = Ποσό(r("ΑξίαΚρατήσεων")) : d.withheldAmountSpecified = True
                Dim κωδικός = If(Κείμενο(h("ΑΑΔΕΚωδικόςΚρατήσεων")) <> "", Κείμενο(h("ΑΑΔΕΚωδικόςΚρατήσεων")), Κείμενο(r("ΑΑΔΕΚρατήσεις")))
                If κωδικός <> "" Then d.withheldPercentCategory = CInt(Val(κωδικός)) : d.withheldPercentCategorySpecified = True
            ElseIf Φόρος(Κείμενο(r("ΑΑΔΕΚρατήσεις")), παρακρατούμενοι, d.netValue, d.withheldPercentCategory, d.withheldAmount) Then
                d.withheldPercentCategorySpecified = True : d.withheldAmountSpecified = True
            End If
            Dim λοιπόςΚωδικός As Integer
            If Φόρος(Κείμενο(r("ΑΑΔΕΕπιβαρύνσεις")), λοιποί, d.netValue, λοιπόςΚωδικός, d.otherTaxesAmount) Then d.otherTaxesPercentCategory = λοιπόςΚωδικός.ToString
            If Φόρος(Κείμενο(r("ΑΑΔΕΧαρτόσημο")), χαρτόσημο, d.netValue, d.stampDutyPercentCategory, d.stampDutyAmount) Then
                d.stampDutyPercentCategorySpecified = True : d.stampDutyAmountSpecified = True
            End If
            If Φόρος(Κείμενο(r("ΑΑΔΕΤέλος")), τέλη, d.netValue, d.feesPercentCategory, d.feesAmount) Then
                d.feesPercentCategorySpecified = True : d.feesAmountSpecified = True
            End If

            Dim κατηγορία = Κείμενο(r("Κατηγορία")), τύπος = Κείμενο(r("Τύπος")), τύπος2 = Κείμενο(r("Τύπος2"))
            If κατηγορία.StartsWith("category2") OrElse τύπος.StartsWith("VAT_") Then
                d.expensesClassification = New List(Of ExpensesClassificationType)
                For Each ec In {New ExpensesClassificationType With {.classificationType = If(τύπος = "", Nothing, τύπος), .classificationCategory = If(κατηγορία = "", Nothing, κατηγορία), .amount = d.netValue},
                                If(τύπος2 = "", Nothing, New ExpensesClassificationType With {.classificationType = τύπος2, .amount = d.netValue})}
                    If ec Is Nothing Then Continue For
                    d.expensesClassification.Add(ec)
                    Πρόσθεσε(σ.expensesClassification, ec)
                Next
            ElseIf κατηγορία <> "" Then
                Dim ic As New IncomeClassificationType With {.classificationType = If(τύπος = "", Nothing, τύπος), .classificationCategory = κατηγορία, .amount = d.netValue}
                d.incomeClassification = ic
                Πρόσθεσε(σ.incomeClassification, ic)
            End If
            inv.invoiceDetails.Add(d)
            σ.totalNetValue += d.netValue
            σ.totalVatAmount += d.vatAmount
            σ.totalWithheldAmount += d.withheldAmount
            σ.totalOtherTaxesAmount += d.otherTaxesAmount
            σ.totalStampDutyAmount += d.stampDutyAmount
            σ.totalFeesAmount += d.feesAmount
        Next
        σ.totalGrossValue = σ.totalNetValue + σ.totalVatAmount - σ.totalWithheldAmount + σ.totalFeesAmount + σ.totalStampDutyAmount + σ.totalOtherTaxesAmount
        If Κείμενο(h("ΑΑΔΕκωδικόςΤρόπουΠληρωμής")) <> "" Then
            inv.paymentMethods = {New PaymentMethodDetailType With {.type = CInt(Val(Κείμενο(h("ΑΑΔΕκωδικόςΤρόπουΠληρωμής")))), .amount = σ.totalGrossValue}}
        End If
        inv.invoiceSummary = σ
        Return New invoicesXMLType With {.invoices = New List(Of AadeBookInvoiceType) From {inv}}
    End Function

    ''' <summary>The rate of each code of an AADE tax category table (a number, or "ποσό" where it varies).</summary>
    Private Function Ποσοστά(όνομαΠίνακα As String, πεδίο As String) As Dictionary(Of String, String)
        Dim λίστα As New Dictionary(Of String, String)
        For Each r As DataRow In Πίνακας(String.Format("SELECT Κωδικός, [{0}] FROM [{1}]", πεδίο, όνομαΠίνακα)).Rows
            λίστα(Κείμενο(r(0))) = Κείμενο(r(1))
        Next
        Return λίστα
    End Function

    ''' <summary>
    ''' A tax of a line in a category whose rate is a number: its code and the net value at that rate.
    ''' False for no category, or one whose amount varies (no rate to apply).
    ''' </summary>
    Private Function Φόρος(κωδικός As String, ποσοστά As Dictionary(Of String, String), καθαρή As Decimal, ByRef κατηγορία As Integer, ByRef ποσό As Decimal) As Boolean
        Dim ποσοστό As Decimal
        If κωδικός = "" OrElse Not ποσοστά.ContainsKey(κωδικός) OrElse
           Not Decimal.TryParse(ποσοστά(κωδικός).Replace(",", "."), Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, ποσοστό) Then Return False
        κατηγορία = CInt(Val(κωδικός))
        ποσό = Math.Round(καθαρή * ποσοστό / 100, 2, MidpointRounding.AwayFromZero)
        Return True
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
        Return Math.Round(CDec(τιμή), 2, MidpointRounding.AwayFromZero)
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
