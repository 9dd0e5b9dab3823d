Imports DevExpress.XtraGrid.Views.Grid

''' <summary>The lists of documents to send, rejected and sent, their gap check and "send selected".</summary>
Public Class ΛίστεςTests
    Inherits Εταιρεία

    Public Sub New(πρόγραμμα As ΠρόγραμμαΣεΛειτουργία)
        MyBase.New(πρόγραμμα)
    End Sub

    ''' <summary>The rows of a list's grid that are documents of this test, by the document's id.</summary>
    Private Function Θέσεις(λίστα As Form, ParamArray έγγραφα() As Guid) As Dictionary(Of Guid, Integer)
        ' Πεδίο finds the grid by its field name through reflection, and the grid object is then
        ' read only on the program's thread, inside Στο.
        Dim πλέγμα = ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of GridView)(λίστα, "λισταΠαραστατικώνGridView")
        ' Every row handle from 0 to RowCount−1 is tested, so rows of other documents are skipped
        ' and ids not in the grid are simply missing from the result; ToDictionary throws if one
        ' id shows in two rows.
        Return Πρόγραμμα.Στο(Function() Enumerable.Range(0, πλέγμα.RowCount).
            Where(Function(i) έγγραφα.Contains(CType(πλέγμα.GetRowCellValue(i, "παραστατικούGUID"), Guid))).
            ToDictionary(Function(i) CType(πλέγμα.GetRowCellValue(i, "παραστατικούGUID"), Guid)))
    End Function

    <Fact>
    Public Sub Στέλνει_τα_επιλεγμένα_και_τα_δείχνει_απεσταλμένα_ή_απορριφθέντα()
        Dim τιμολόγιο = Παραστατικό(ΣειράΤιμολογίων, 21, Πελάτης, Date.Today, (Εμπόρευμα, 3D, 10D))
        Dim απόδειξη = Παραστατικό(ΣειράΛιανικής, 22, Πελάτης, Date.Today, (Εμπόρευμα, 1D, 5D))
        ' The rejection asserted at the end depends on this counterpart: its tax number 12345 is
        ' looked for in the rejected row's response XML.
        Dim λάθοςΑΦΜ = Παραστατικό(ΣειράΤιμολογίων, 23, Συναλλασσόμενος("Λάθος ΑΦΜ " & Αριθμός, "12345"), Date.Today, (Εμπόρευμα, 1D, 8D))
        ' A series mapped to no AADE kind of document: a gap.
        Dim σειράΧωρίς = Σειρά("ΧΩΡ", "", Πωλήσεις)
        Dim χωρίςΕίδος = Παραστατικό(σειράΧωρίς, 24, Πελάτης, Date.Today, (Εμπόρευμα, 1D, 1D))

        Πρόγραμμα.ΠάτησεΣύνδεσμο("Προς αποστολή")
        Dim λίστα = Πρόγραμμα.Παράθυρο("Να αποσταλούν")
        Dim έλεγχος = ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of DevExpress.XtraEditors.SimpleButton)(λίστα, "ελεγχοςΓιαΕλλειψειςSimpleButton")
        ' The check button is enabled while a gap stands, here the document with no kind, and
        ' turns off once a check finds none.
        Assert.True(Πρόγραμμα.Στο(Function() έλεγχος.Enabled))
        Dim αρχικές = Θέσεις(λίστα, τιμολόγιο, απόδειξη, λάθοςΑΦΜ, χωρίςΕίδος)
        ' All four show, the one with no kind too; αρχικές keeps their row handles for the focus
        ' and selection below.
        Assert.Equal(4, αρχικές.Count)
        ' Its series gets its AADE kind; the check finds no gap now.
        Εκτέλεσε("UPDATE ΠαραστατικάΠαράμετροι SET ΑΑΔΕκωδικόςΕίδουςΠαραστατικού = '1.1' WHERE id = @p0", σειράΧωρίς)
        Πρόγραμμα.Στο(Sub() έλεγχος.PerformClick())
        Assert.False(Πρόγραμμα.Στο(Function() έλεγχος.Enabled))

        ' The invoice in focus shows its characterisations below the list.
        Dim πλέγμα = ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of GridView)(λίστα, "λισταΠαραστατικώνGridView")
        Dim χαρακτηρισμοί = ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of GridView)(λίστα, "GridView1")
        Πρόγραμμα.Στο(Sub() πλέγμα.FocusedRowHandle = αρχικές(τιμολόγιο))
        ' Each characterisation row becomes its kind, income/expense code and type joined by
        ' spaces, so the single expected string means the invoice has exactly one
        ' characterisation: kind 1.1, category1_1, E3_561_001.
        Assert.Equal({"1.1 category1_1 E3_561_001"}, Πρόγραμμα.Στο(Function() Enumerable.Range(0, χαρακτηρισμοί.RowCount).Select(Function(i) String.Join(" ",
            {"ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού", "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", "ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID"}.Select(Function(c) χαρακτηρισμοί.GetRowCellValue(i, c)))).ToList()))

        ' The user selects three of the documents and sends them.
        Πρόγραμμα.Στο(Sub()
                          πλέγμα.ClearSelection()
                          ' Only three rows are selected: the document with no kind stays
                          ' unselected and is not sent.
                          For Each έγγραφο In {τιμολόγιο, απόδειξη, λάθοςΑΦΜ}
                              πλέγμα.SelectRow(αρχικές(έγγραφο))
                          Next
                      End Sub)
        ' The click goes through BeginInvoke because it opens a modal confirmation box that would
        ' block the program's thread; Απάντησε then answers that box from this thread and returns
        ' its text.
        Dim αποστολή = ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of DevExpress.XtraEditors.SimpleButton)(λίστα, "αποστοληΕπιλεγμένωνSimpleButton")
        λίστα.BeginInvoke(New Action(Sub() αποστολή.PerformClick()))
        Assert.Contains("Να γίνει αποστολή των επιλεγμένων;", Πρόγραμμα.Απάντησε(DialogResult.Yes))
        ' They leave the list as they are queued, and the service sends them.
        ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() Θέσεις(λίστα, τιμολόγιο, απόδειξη, λάθοςΑΦΜ).Count = 0)
        ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() CInt(Εκτέλεσε("SELECT COUNT(*) FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID IN (@p0, @p1, @p2)", τιμολόγιο, απόδειξη, λάθοςΑΦΜ)) = 3)

        Πρόγραμμα.ΠάτησεΣύνδεσμο("Απεσταλμένα")
        Dim απεσταλμένα = Πρόγραμμα.Παράθυρο("Απεσταλμένα")
        ' All four ids are asked for, so a document that should not be here would show up in the
        ' keys.
        Dim σταλμένες = Θέσεις(απεσταλμένα, τιμολόγιο, απόδειξη, λάθοςΑΦΜ, χωρίςΕίδος)
        ' Both sides are sorted because the grid's row order is not what is tested.
        Assert.Equal({τιμολόγιο, απόδειξη}.OrderBy(Function(g) g), σταλμένες.Keys.OrderBy(Function(g) g))
        Dim πλέγμα2 = ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of GridView)(απεσταλμένα, "λισταΠαραστατικώνGridView")
        ' The mark shown for the invoice must equal the InvoiceMark logged for it by the service.
        Assert.Equal(Εκτέλεσε("SELECT InvoiceMark FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0", τιμολόγιο),
                     Πρόγραμμα.Στο(Function() πλέγμα2.GetRowCellValue(σταλμένες(τιμολόγιο), "InvoiceMark")))

        Πρόγραμμα.ΠάτησεΣύνδεσμο("Απορρίφθηκαν")
        Dim απορρίφθηκαν = Πρόγραμμα.Παράθυρο("Απορρίφθηκαν")
        Dim απορριφθείσες = Θέσεις(απορρίφθηκαν, τιμολόγιο, απόδειξη, λάθοςΑΦΜ, χωρίςΕίδος)
        ' Only the document with the wrong tax number was rejected; the one never selected is in
        ' neither list.
        Assert.Equal({λάθοςΑΦΜ}, απορριφθείσες.Keys)
        Dim πλέγμα3 = ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of GridView)(απορρίφθηκαν, "λισταΠαραστατικώνGridView")
        Assert.Equal("ValidationError", Πρόγραμμα.Στο(Function() πλέγμα3.GetRowCellValue(απορριφθείσες(λάθοςΑΦΜ), "ΑποτέλεσμαΑποστολής")))
        Assert.Contains("12345", CStr(Πρόγραμμα.Στο(Function() πλέγμα3.GetRowCellValue(απορριφθείσες(λάθοςΑΦΜ), "responseXML"))))
        Πρόγραμμα.Στο(Sub() απορρίφθηκαν.Close())
    End Sub

    <Fact>
    Public Sub Με_έλλειψη_στο_διάστημα_η_αποστολή_μένει_κλειστή()
        Dim χωρίςΕίδος = Παραστατικό(Σειρά("ΧΩΡ", "", Πωλήσεις), 25, Πελάτης, Date.Today, (Εμπόρευμα, 1D, 1D))

        Πρόγραμμα.ΠάτησεΣύνδεσμο("Προς αποστολή")
        Dim λίστα = Πρόγραμμα.Παράθυρο("Να αποσταλούν")
        ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() Θέσεις(λίστα, χωρίςΕίδος).Count = 1)
        ' The check found the gap: "Έλεγχος" lists it, and sending waits until the check passes.
        Dim αποστολή = ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of DevExpress.XtraEditors.SimpleButton)(λίστα, "αποστοληΕπιλεγμένωνSimpleButton")
        ' The gap found on opening keeps the send button disabled.
        Assert.False(Πρόγραμμα.Στο(Function() αποστολή.Enabled))
        Πρόγραμμα.Στο(Sub() λίστα.Close())
    End Sub
End Class
