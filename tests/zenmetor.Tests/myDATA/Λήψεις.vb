Imports System.Net
Imports System.Xml.Linq

''' <summary>The documents received through myDATA, fetched and matched to the company's own documents.</summary>
Public Class ΛήψειςTests
    Inherits Εταιρεία

    Public Sub New(πρόγραμμα As ΠρόγραμμαΣεΛειτουργία)
        MyBase.New(πρόγραμμα)
    End Sub

    ''' <summary>The supplier's ERP transmits an invoice to the company (its own myDATA user); its MARK.</summary>
    Private Function ΤιμολόγιοΠρομηθευτή(αα As Integer, καθαρή As Decimal) As String
        ' Builds an invoice from the supplier to the company and posts it to the service's
        ' SendInvoices as the supplier's user; the mark it gets back also keys the fetched row,
        ' which is deleted at the end.
        Dim inv As XNamespace = "http://www.aade.gr/myDATA/invoice/v1.0", icls As XNamespace = "https://www.aade.gr/myDATA/incomeClassificaton/v1.0"
        ' Invariant culture gives a dot and two decimals on any machine, e.g. 103.45 gives
        ' "103.45".
        Dim Ποσό = Function(d As Decimal) d.ToString("0.00", Globalization.CultureInfo.InvariantCulture)
        ' A function, so the line and the summary each get an element of their own.
        Dim χαρακτηρισμός = Function() New XElement(inv + "incomeClassification", New XElement(icls + "classificationType", "E3_561_001"),
                                                    New XElement(icls + "classificationCategory", "category1_1"), New XElement(icls + "amount", Ποσό(καθαρή)))
        Dim έγγραφο = New XElement(inv + "InvoicesDoc", New XAttribute(XNamespace.Xmlns + "icls", icls),
            New XElement(inv + "invoice",
                New XElement(inv + "issuer", New XElement(inv + "vatNumber", ΑΦΜΠρομηθευτή), New XElement(inv + "country", "GR"), New XElement(inv + "branch", 0)),
                New XElement(inv + "counterpart", New XElement(inv + "vatNumber", ΑΦΜΕταιρείας), New XElement(inv + "country", "GR"), New XElement(inv + "branch", 0)),
                New XElement(inv + "invoiceHeader", New XElement(inv + "series", "Π" & Αριθμός), New XElement(inv + "aa", αα),
                             New XElement(inv + "issueDate", Date.Today.ToString("yyyy-MM-dd")), New XElement(inv + "invoiceType", "1.1")),
                New XElement(inv + "invoiceDetails", New XElement(inv + "lineNumber", 1), New XElement(inv + "netValue", Ποσό(καθαρή)),
                             New XElement(inv + "vatCategory", 1), New XElement(inv + "vatAmount", Ποσό(Math.Round(καθαρή * 0.24D, 2))), χαρακτηρισμός()),
                New XElement(inv + "invoiceSummary", New XElement(inv + "totalNetValue", Ποσό(καθαρή)), New XElement(inv + "totalVatAmount", Ποσό(Math.Round(καθαρή * 0.24D, 2))),
                             New XElement(inv + "totalWithheldAmount", 0), New XElement(inv + "totalFeesAmount", 0), New XElement(inv + "totalStampDutyAmount", 0),
                             New XElement(inv + "totalOtherTaxesAmount", 0), New XElement(inv + "totalDeductionsAmount", 0),
                             New XElement(inv + "totalGrossValue", Ποσό(καθαρή + Math.Round(καθαρή * 0.24D, 2))), χαρακτηρισμός())))
        Using πελάτης As New WebClient With {.Encoding = Text.Encoding.UTF8}
            πελάτης.Headers.Add("aade-user-id", "supplier")
            πελάτης.Headers.Add("Ocp-Apim-Subscription-Key", "supplier-key")
            Dim απάντηση = XElement.Parse(πελάτης.UploadString(ΠρόγραμμαΣεΛειτουργία.ΥπηρεσίαTest & "SendInvoices", έγγραφο.ToString()))
            ' The whole response is the failure message, so a refusal from the service shows its
            ' errors.
            Assert.True(απάντηση.Element("response").Element("invoiceMark") IsNot Nothing, απάντηση.ToString())
            Dim ΜΑΡΚ = απάντηση.Element("response").Element("invoiceMark").Value
            ΣβήσεΣτοΤέλος("ΑΑΔΕ_RequestedDocs", "InvoiceMark", ΜΑΡΚ)
            Return ΜΑΡΚ
        End Using
    End Function

    <Fact>
    Public Sub Φέρνει_τα_ληφθέντα_και_τα_αντιστοιχίζει_με_τα_δικά_της()
        Dim προμηθευτής = Συναλλασσόμενος("Προμηθευτής " & Αριθμός, ΑΦΜΠρομηθευτή)
        ' A receiving series with no AADE kind, mapped to the expenses model.
        Dim αγορές = Σειρά("ΤΑΓ", "", ΈξοδαΜοντέλο, "Λήψη")
        ' Amounts of this run alone (the match is by day, VAT number and amount).
        Dim καθαρή = 100D + (CInt(Αριθμός) Mod 1000) / 100D
        ' Net is 100 plus the last three digits of the run number divided by 100, e.g. "012345"
        ' gives 103.45, always 100.00 to 109.99; invoice 62's amount, 60 less, is 40.00 to 49.99,
        ' so the two never share an amount.
        Dim αγορά = Παραστατικό(αγορές, 61, προμηθευτής, Date.Today, (Δαπάνη, 1D, καθαρή))
        Dim ΜΑΡΚ = ΤιμολόγιοΠρομηθευτή(61, καθαρή)
        ' Another of the supplier's invoices, with no document of the company that matches it.
        Dim ΜΑΡΚΧωρίς = ΤιμολόγιοΠρομηθευτή(62, καθαρή - 60D)

        ' The ERP starts the program with GET: the received documents open.
        Πρόγραμμα.Σταμάτα()
        ' Finally restarts the program without GET even when an assertion fails.
        Try
            Πρόγραμμα.Ξεκίνα("GET")
            Dim λήψεις = Πρόγραμμα.Παράθυρο("Λήψεις")
            Dim λήψη = ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of DevExpress.XtraEditors.SimpleButton)(λήψεις, "ληψηSimpleButton")
            λήψεις.BeginInvoke(New Action(Sub() λήψη.PerformClick()))
            ' The fetch runs in a window of its own that closes when it is done; the list is shown again.
            Dim πλέγμα = ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of DevExpress.XtraGrid.Views.Grid.GridView)(λήψεις, "GridView1")
            ' Runs on the program's thread and returns the first row with that mark as five
            ' columns joined by spaces, or Nothing while the fetch has not filled the grid, which
            ' lets Περίμενε poll it; an unmatched row leaves Παραστατικό and Επωνυμία empty, hence
            ' the two trailing spaces.
            Dim ΓραμμήΛίστας = Function(σήμανση As String) Πρόγραμμα.Στο(Function() Enumerable.Range(0, πλέγμα.RowCount).Where(Function(i) CStr(πλέγμα.GetRowCellValue(i, "InvoiceMark")) = σήμανση).
                                                   Select(Function(i) String.Join(" ", {"series_aa", "vatNumber", "totalGrossValue", "Παραστατικό", "Επωνυμία"}.Select(Function(c) πλέγμα.GetRowCellValue(i, c)))).FirstOrDefault())
            ' Gross as net plus rounded 24% VAT, e.g. 103.45 + 24.83 = "128.28".
            Dim Μικτή = Function(d As Decimal) (d + Math.Round(d * 0.24D, 2)).ToString("0.00", Globalization.CultureInfo.InvariantCulture)
            ' Παραστατικό is the text Παραστατικό stored, series code and number, e.g. "ΤΑΓ012345
            ' 61".
            Assert.Equal($"Π{Αριθμός}/61 {ΑΦΜΠρομηθευτή} {Μικτή(καθαρή)} ΤΑΓ{Αριθμός} 61 Προμηθευτής {Αριθμός}", ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() ΓραμμήΛίστας(ΜΑΡΚ)))
            Assert.Equal($"Π{Αριθμός}/62 {ΑΦΜΠρομηθευτή} {Μικτή(καθαρή - 60D)}  ", ΓραμμήΛίστας(ΜΑΡΚΧωρίς))
            ' The match is also stored with the company's own document id in ΑΑΔΕ_RequestedDocs.
            Assert.Equal(αγορά, Εκτέλεσε("SELECT ΠαραστατικόGUID FROM ΑΑΔΕ_RequestedDocs WHERE InvoiceMark = @p0", ΜΑΡΚ))

            ' The company enters the second invoice later, twice: "Αντιστοίχιση" links none of two that fit, and the one left once the other goes.
            Dim Αντιστοίχισε = Sub() Πρόγραμμα.Στο(Sub() ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of DevExpress.XtraEditors.SimpleButton)(λήψεις, "αντιστοιχισηSimpleButton").PerformClick())
            Παραστατικό(αγορές, 62, προμηθευτής, Date.Today, (Δαπάνη, 1D, καθαρή - 60D))
            ' Documents 62 and 63 share day, VAT number and amount, so the first Αντιστοίχιση
            ' finds two candidates and links none; once 63 is deleted, the next run links the one
            ' left, 62.
            Dim διπλή = Παραστατικό(αγορές, 63, προμηθευτής, Date.Today, (Δαπάνη, 1D, καθαρή - 60D))
            Αντιστοίχισε()
            Assert.Equal($"Π{Αριθμός}/62 {ΑΦΜΠρομηθευτή} {Μικτή(καθαρή - 60D)}  ", ΓραμμήΛίστας(ΜΑΡΚΧωρίς))
            Εκτέλεσε("DELETE FROM Παραστατικά WHERE id = @p0", διπλή)
            Αντιστοίχισε()
            Assert.Equal($"Π{Αριθμός}/62 {ΑΦΜΠρομηθευτή} {Μικτή(καθαρή - 60D)} ΤΑΓ{Αριθμός} 62 Προμηθευτής {Αριθμός}", ΓραμμήΛίστας(ΜΑΡΚΧωρίς))
        Finally
            Πρόγραμμα.Σταμάτα()
            Πρόγραμμα.Ξεκίνα()
        End Try
    End Sub
End Class
