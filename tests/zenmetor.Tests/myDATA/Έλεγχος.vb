''' <summary>The check of the transmitted documents against myDATA ("Ελεγχος διαβιβασμένων").</summary>
Public Class ΈλεγχοςTests
    Inherits Εταιρεία

    Public Sub New(πρόγραμμα As ΠρόγραμμαΣεΛειτουργία)
        MyBase.New(πρόγραμμα)
    End Sub

    <Fact>
    Public Sub Φέρνει_τα_διαβιβασμένα_και_σημειώνει_το_ΜΑΡΚ_τους()
        ' Document number 51 of the invoice series, for the customer and dated today, with one
        ' line of the goods.
        Dim τιμολόγιο = Παραστατικό(ΣειράΤιμολογίων, 51, Πελάτης, Date.Today, (Εμπόρευμα, 2D, 12.5D))
        Εκτέλεσε("INSERT INTO AppDataJobs (id, ΟνομαMaster, IDRowOfMaster, DateTimeIs, IDΠαραστατικό, PCName, KindOfJob) " &
                 "VALUES (newid(), 'Παραστατικά', @p0, getdate(), @p0, 'ERP', 'ΑΑΔΕ_POST_Invoice')", τιμολόγιο)
        ' The job row above asks for the invoice to be posted. The MARK to look for is taken from
        ' this invoice's log row with StatusCode Success, once Περίμενε returns it.
        Dim ΜΑΡΚ = CStr(ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() Εκτέλεσε("SELECT InvoiceMark FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0 AND StatusCode = 'Success'", τιμολόγιο)))

        Πρόγραμμα.ΠάτησεΣύνδεσμο("Ελεγχος διαβιβασμένων")
        ' The link first asks to confirm the comparison, and Yes goes on.
        Assert.Contains("αντιπαραβολή με το myDATA", Πρόγραμμα.Απάντησε(DialogResult.Yes))
        ' From MARK 0: the transmitted documents are fetched again, all of them.
        Πρόγραμμα.ΓράψεΣτοΠλαίσιο("Έλεγχος διαβιβασμένων", "0")
        ' After the starting MARK is typed, the program asks whether to continue, and Yes starts
        ' the fetch.
        Assert.Contains("Συνέχεια;", Πρόγραμμα.Απάντησε(DialogResult.Yes))
        ' Only the messages that end the fetch get a second value, 300, passed to Απάντησε.
        Assert.Contains("Η διαδικασία τελείωσε.", Πρόγραμμα.Απάντησε(DialogResult.OK, 300))
        ' Answering Yes to showing the table opens the form read below.
        Assert.Contains("Θα εμφανιστεί ο πίνακας", Πρόγραμμα.Απάντησε(DialogResult.Yes))

        ' The document as myDATA holds it, and its log marked with the MARK found there.
        Dim πίνακας = ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() Application.OpenForms.OfType(Of zenmetor.xf_8)().FirstOrDefault(Function(f) f.Text = "myDATA_allView"))
        ' The table is found among the open forms by its type and its caption myDATA_allView.
        Dim πλέγμα = ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of DevExpress.XtraGrid.Views.Grid.GridView)(πίνακας, "GridView1")
        ' The grid is read inside Στο. For each row whose mark equals the invoice's MARK, five
        ' columns are joined with spaces.
        Dim γραμμή = Πρόγραμμα.Στο(Function() Enumerable.Range(0, πλέγμα.RowCount).Where(Function(i) CStr(πλέγμα.GetRowCellValue(i, "mark")) = ΜΑΡΚ).
                                       Select(Function(i) String.Join(" ", {"series", "aa", "invoiceType", "vatNumber", "totalGrossValue"}.Select(Function(c) πλέγμα.GetRowCellValue(i, c)))).ToList())
        ' Exactly one row must match: series ΤΔΑ with the run number, number 51, type 1.1, the VAT
        ' number and gross 31.00.
        Assert.Equal({$"ΤΔΑ{Αριθμός} 51 1.1 094019245 31.00"}, γραμμή)
        Πρόγραμμα.Στο(Sub() πίνακας.Close())
        ' After the table closes, the invoice's log holds the same MARK in myDATALastMARK.
        Assert.Equal(ΜΑΡΚ, Εκτέλεσε("SELECT myDATALastMARK FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0", τιμολόγιο))
    End Sub

    <Fact>
    Public Sub Κρατά_και_την_απόδειξη_λιανικής_και_με_Όχι_δεν_σβήνει_τίποτα()
        Dim τιμολόγιο = Παραστατικό(ΣειράΤιμολογίων, 53, Πελάτης, Date.Today, (Εμπόρευμα, 1D, 20D))
        ' A retail receipt, number 54, beside invoice 53; both are queued for posting below.
        Dim απόδειξη = Παραστατικό(ΣειράΛιανικής, 54, Πελάτης, Date.Today, (Εμπόρευμα, 1D, 5D))
        For Each έγγραφο In {τιμολόγιο, απόδειξη}
            Εκτέλεσε("INSERT INTO AppDataJobs (id, ΟνομαMaster, IDRowOfMaster, DateTimeIs, IDΠαραστατικό, PCName, KindOfJob) " &
                     "VALUES (newid(), 'Παραστατικά', @p0, getdate(), @p0, 'ERP', 'ΑΑΔΕ_POST_Invoice')", έγγραφο)
        Next
        ' Each call queries again for the document's MARK from its Success log row.
        Dim ΜΑΡΚ = Function(έγγραφο As Guid) CStr(ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() Εκτέλεσε("SELECT InvoiceMark FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0 AND StatusCode = 'Success'", έγγραφο)))
        ' One run of the check: confirm, type the starting MARK, answer the continue question as
        ' given, accept the end message and answer No to showing the table.
        Dim Έλεγξε = Sub(απόΜΑΡΚ As String, συνέχεια As DialogResult)
                         Πρόγραμμα.ΠάτησεΣύνδεσμο("Ελεγχος διαβιβασμένων")
                         Πρόγραμμα.Απάντησε(DialogResult.Yes)
                         Πρόγραμμα.ΓράψεΣτοΠλαίσιο("Έλεγχος διαβιβασμένων", απόΜΑΡΚ)
                         Assert.Contains("Συνέχεια;", Πρόγραμμα.Απάντησε(συνέχεια))
                         Assert.Contains("Η διαδικασία τελείωσε.", Πρόγραμμα.Απάντησε(DialogResult.OK, 300))
                         Πρόγραμμα.Απάντησε(DialogResult.No)
                     End Sub

        ' A company that never kept the transmitted documents checks from before its two: the receipt, with no
        ' counterpart, is kept with its MARK too, and the invoice's log is marked.
        Εκτέλεσε("IF OBJECT_ID('myDATA_all', 'U') IS NOT NULL DROP TABLE myDATA_all")
        Έλεγξε((Math.Min(Long.Parse(ΜΑΡΚ(τιμολόγιο)), Long.Parse(ΜΑΡΚ(απόδειξη))) - 1).ToString, DialogResult.Yes)
        ' The check started one below the smaller MARK, so MARKs 500 and 501 would start it at 499
        ' and cover both documents. The receipt must have exactly one row in myDATA_all.
        Assert.Equal(1, CInt(Εκτέλεσε("SELECT COUNT(*) FROM myDATA_all WHERE mark = @p0", ΜΑΡΚ(απόδειξη))))
        Assert.Equal(ΜΑΡΚ(τιμολόγιο), Εκτέλεσε("SELECT myDATALastMARK FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0", τιμολόγιο))
        ' From MARK 0, but the user answers No: nothing is cleared.
        Έλεγξε("0", DialogResult.No)
        ' After No to continuing, the stored MARK is still the invoice's own.
        Assert.Equal(ΜΑΡΚ(τιμολόγιο), Εκτέλεσε("SELECT myDATALastMARK FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0", τιμολόγιο))
    End Sub
End Class
