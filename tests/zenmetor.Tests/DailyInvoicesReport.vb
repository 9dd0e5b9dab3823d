Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' AADE's Daily Invoices Report (.xls, Data/DailyInvoicesReport.xls) read into the comparison window, each sheet
''' in its tab, and its MARKs not found among the transmissions marked.
''' </summary>
Public Class DailyInvoicesReportTests
    Inherits ΤοΠρόγραμμα

    <Fact>
    Public Sub Σημειώνει_τα_ΜΑΡΚ_που_δεν_διαβιβάστηκαν()
        Ξεκίνα()
        ' The report's first MARK was sent from here (its document and its log), the second not.
        ' It is document 101 of a series sent to myDATA, as the report's first row says (0/101 of 01/12/2026).
        Dim σειρά = Γραμμή("ΠαραστατικάΠαράμετροι", "Κωδικός, Περιγραφή, ΑΑΔΕΕνέργεια", "ΔΙ" & Αριθμός, "Τιμολόγιο " & Αριθμός, "Διαβίβαση")
        Dim πελάτης = Γραμμή("Συναλλασσόμενοι", "Κωδικός, Επωνυμία, ΑΦΜ", "ΔΙ" & Αριθμός, "Πελάτης " & Αριθμός, "999999999")
        Dim παραστατικό = Γραμμή("Παραστατικά", "ΗμερομηνίαΠαραστατικού, Παραστατικό, ΚωδικόςΠαραστατικούGUID, ΣυναλλασσόμενοςGUID, Αριθμός",
                                 New Date(2026, 12, 1), "ΔΙ-" & Αριθμός, σειρά, πελάτης, 101)
        Γραμμή("ΑΑΔΕ_SendInvoicesLogs", "ΠαραστατικόGUID, StatusCode, InvoiceMark", παραστατικό, "Success", "400000000000101")
        Dim αρχείο = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(DailyInvoicesReportTests).Assembly.Location), "Data", "DailyInvoicesReport.xls")

        ' "Daily Invoices Report" shows when the program runs under the debugger.
        Κλικ("Daily Invoices Report")
        Dim φόρμα = Παράθυρο(GetType(zenmetor.xf_συγκρισηΜεΛηφθεν_DailyInvoicesReport))
        Στο(Sub() Στοιχείο(Of DevExpress.XtraEditors.ButtonEdit)(φόρμα, "αρχειοExcelButtonEdit").EditValue = αρχείο)
        Πάτα(φόρμα, "ελεγχος1SimpleButton")
        Dim γραμμές = DirectCast(Στο(Function() Στοιχείο(Of GridControl)(φόρμα, "dailyInvoiceReportGridControl").MainView), GridView)
        Assert.True(Περίμενε(Function() Στο(Function() γραμμές.RowCount = 2 AndAlso γραμμές.Columns("Φ#Π#Α#") IsNot Nothing AndAlso Not γραμμές.Columns("Φ#Π#Α#").Visible), 30))
        Στο(Sub()
                Assert.Equal("", CStr(γραμμές.GetRowCellValue(0, "ΣχόλιαΕλέγχου")))
                Assert.Equal("Δεν βρέθηκε στο ΑΑΔΕ_SendInvoicesLogs", CStr(γραμμές.GetRowCellValue(1, "ΣχόλιαΕλέγχου")))
                Assert.Equal(150.5, CDbl(γραμμές.GetRowCellValue(0, "ΚΑΘΑΡΗ ΑΞΙΑ")) + CDbl(γραμμές.GetRowCellValue(1, "ΚΑΘΑΡΗ ΑΞΙΑ")))
                ' Each sheet of the workbook in its own tab.
                Dim καρτέλες = Στοιχείο(Of DevExpress.XtraTab.XtraTabControl)(φόρμα, "XtraTabControl1").TabPages
                Assert.Equal(2, καρτέλες.Count)
                Assert.Equal("Εκδοθέντα$", καρτέλες(0).Text)
                Assert.Equal("Σύνολα$", καρτέλες(1).Text)
                ' The second sheet's rows show in the grid made for its tab.
                Assert.Equal(1, DirectCast(καρτέλες(1).Controls.OfType(Of GridControl)().Single().MainView, GridView).RowCount)
            End Sub)
        ' "Έλεγχος2" finds the document of the report's date (its text in the users' culture) and number.
        Πάτα(φόρμα, "ελεγχος2SimpleButton")
        Assert.Contains("ευρηκα", Απάντησε(DialogResult.OK))
    End Sub

End Class
