Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The "Σύστημα" group: general parameters, the database check, the action log, the transmissions
''' left without a MARK.
''' </summary>
Public Class ΣύστημαTests
    Inherits ΤοΠρόγραμμα

    <Fact>
    Public Sub Παράμετροι_myDATA_αποθηκεύονται()
        Ξεκίνα()
        ' The count before the edit decides the cleanup: with 0 rows the form creates one, which
        ' is deleted afterwards; otherwise the old value is restored.
        Dim πλήθος = CInt(Εκτέλεσε("SELECT COUNT(*) FROM ΑΑΔΕ_ΓενικέςΠαράμετροι"))
        Dim νέα = "δοκιμές" & Αριθμός

        Κλικ("Παράμετροι")
        Dim φόρμα = Παράθυρο(GetType(zenmetor.xf_ΓενικέςΠαράμετροι))
        ' On the program's thread, this reads the old ΧρήστηςTest, writes the new one and returns
        ' the old value for the cleanup (@p0 is πριν and @p1 is νέα).
        Dim πριν = Στο(Function()
                           Assert.True(φόρμα.Modal)
                           Dim τιμή = CStr(Στοιχείο(Of TextEdit)(φόρμα, "ΧρήστηςTestTextEdit").EditValue)
                           Στοιχείο(Of TextEdit)(φόρμα, "ΧρήστηςTestTextEdit").EditValue = νέα
                           Return τιμή
                       End Function)
        ' Without a row the form makes one.
        ΣτοΤέλος(Sub() Εκτέλεσε(If(πλήθος = 0, "DELETE FROM ΑΑΔΕ_ΓενικέςΠαράμετροι WHERE ΧρήστηςTest = @p1",
                                   "UPDATE ΑΑΔΕ_ΓενικέςΠαράμετροι SET ΧρήστηςTest = @p0 WHERE ΧρήστηςTest = @p1"), πριν, νέα))
        Πάτα(φόρμα, "αποθηκευσηSimpleButton")
        ' Waits up to 10 s for exactly one row that holds the new value.
        Assert.True(Περίμενε(Function() CInt(Εκτέλεσε("SELECT COUNT(*) FROM ΑΑΔΕ_ΓενικέςΠαράμετροι WHERE ΧρήστηςTest = @p0", νέα)) = 1, 10))
        ' The form is expected to close itself after saving.
        Assert.False(Στο(Function() φόρμα.Visible))
    End Sub

    ''' <summary>
    ''' The test drops the ΑΑΔΕΕπισήμανση table and the _δεικτης index, so the database check has to
    ''' rebuild both.
    ''' </summary>
    <Fact>
    Public Sub Έλεγχος_βάσης_ξαναφτιάχνει_πίνακα_και_δείκτη()
        Ξεκίνα()
        Εκτέλεσε("DROP TABLE ΑΑΔΕΕπισήμανση")
        Εκτέλεσε("DROP INDEX [_δεικτης] ON [dbo].[ΑΑΔΕ_SendInvoicesLogs]")

        ' "Ελεγχος βάσης" shows when the program runs under the debugger.
        Κλικ("Ελεγχος βάσης")
        Assert.Contains("έλεγχος της βάσης", Απάντησε(DialogResult.Yes))
        ' The check can take a long time, so the completion message gets 120 s.
        Assert.Contains("ολοκληρώθηκε", Απάντησε(DialogResult.OK, 120))
        ' The rebuilt table is also filled, not just created.
        Assert.True(CInt(Εκτέλεσε("SELECT COUNT(*) FROM ΑΑΔΕΕπισήμανση")) > 0)
        ' The index is found by its name in sys.indexes on the log table.
        Assert.Equal(1, CInt(Εκτέλεσε("SELECT COUNT(*) FROM sys.indexes WHERE object_id = OBJECT_ID(N'[dbo].[ΑΑΔΕ_SendInvoicesLogs]') AND name = N'_δεικτης'")))
    End Sub

    <Fact>
    Public Sub Αρχείο_καταγραφής_δείχνει_την_έναρξη()
        Ξεκίνα()
        Κλικ("Αρχείο καταγραφής ενεργειών")
        ' The expected text is the start entry that the main window's load writes; it is polled
        ' for until it appears.
        Dim φόρμα = Παράθυρο(GetType(zenmetor.xf_logCreateInvoice))
        ' Load wrote the start to logCreateInvoice.txt; the window reads it as it grows.
        Assert.Contains("-Εναρξη", Περίμενε(Function() Στο(Function() If(Στοιχείο(Of TextBox)(φόρμα, "TextBox1").Text.Contains("-Εναρξη"), Στοιχείο(Of TextBox)(φόρμα, "TextBox1").Text, Nothing)), 10))
        Στο(Sub() Assert.Equal("Αρχείο καταγραφής ενεργειών", φόρμα.Text))
    End Sub

    <Fact>
    Public Sub Αποτυχία_λήψης_MARK_δείχνει_τις_διαβιβάσεις_χωρίς_MARK()
        Ξεκίνα()
        ' A document with only its date and code is enough for this list; the log row below gives
        ' it a TechnicalError status and an InvoiceUid.
        Dim παραστατικό = Γραμμή("Παραστατικά", "ΗμερομηνίαΠαραστατικού, Παραστατικό", Date.Today, "ΧΜ-" & Αριθμός)
        Γραμμή("ΑΑΔΕ_SendInvoicesLogs", "ΠαραστατικόGUID, LastUpdate, εντολή, StatusCode, InvoiceUid", παραστατικό, Date.Now, "POST", "TechnicalError", "UID" & Αριθμός)

        ' "Αποτυχία λήψης MARK" shows when the program runs under the debugger.
        Κλικ("Αποτυχία λήψης MARK")
        ' This is the same window type as the AADE tables, so the title checked next is what
        ' identifies this list.
        Dim φόρμα = Παράθυρο(GetType(zenmetor.xf_8))
        Στο(Sub()
                Assert.Equal("Αποτυχία λήψης MARK", φόρμα.Text)
                Dim γραμμές = DirectCast(Στοιχείο(Of GridControl)(φόρμα, "GridControl1").MainView, GridView)
                ' Single requires exactly one row for this test's document code.
                Dim θέση = Enumerable.Range(0, γραμμές.RowCount).Single(Function(i) CStr(γραμμές.GetRowCellValue(i, "Παραστατικό")) = "ΧΜ-" & Αριθμός)
                Assert.Equal("TechnicalError", CStr(γραμμές.GetRowCellValue(θέση, "StatusCode")))
                Assert.Equal("UID" & Αριθμός, CStr(γραμμές.GetRowCellValue(θέση, "InvoiceUid")))
            End Sub)
    End Sub

End Class
