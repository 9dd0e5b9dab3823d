Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports TortaVex
Imports Xunit

Public Class ΑπογραφέςΕιδών
    Inherits Βάση

    <Fact>
    Public Sub ΝέαΑπογραφήΜεΜετρήσειςΑποθηκεύεται()
        ' The inventory lines of this item and the header with this description are registered for
        ' deletion, because the form creates both under keys the test never sees.
        Dim είδος As Guid = Γραμμή("Είδη", "Κωδικός", "ΑΠ" & Αριθμός)
        ΣβήσεΣτοΤέλος("ΑπογραφέςΕιδώνΛεπτ", "ΕίδουςGUID", είδος)
        ΣβήσεΣτοΤέλος("ΑπογραφέςΕιδώνΕπικεφ", "Περιγραφή", "Απογραφή " & Αριθμός)

        Using φόρμα As New ΛισταΑπογραφών(Σύνδεση)
            φόρμα.Show()
            Κουμπί(φόρμα, "ΝέαΕγγραφήToolStripButton").PerformClick()
            Γράψε(φόρμα, "ΠεριγραφήTextEdit", "Απογραφή " & Αριθμός)
            Dim πλέγμα = Στοιχείο(Of GridControl)(φόρμα, "ΑπογραφέςΕιδώνΛεπτGridControl")
            ' The lines grid's main view is cast to GridView so a row can be added through it as a
            ' user would.
            Dim μετρήσεις = DirectCast(πλέγμα.MainView, GridView)
            μετρήσεις.AddNewRow()
            μετρήσεις.SetFocusedRowCellValue("ΕίδουςGUID", είδος)
            μετρήσεις.SetFocusedRowCellValue("Ποσότητα", 7)
            μετρήσεις.SetFocusedRowCellValue("Τιμή", 2.5)
            ' UpdateCurrentRow commits the new row to the grid's data source and returns False if
            ' it is refused.
            Assert.True(μετρήσεις.UpdateCurrentRow())
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
        End Using

        ' The line the user added got its own key and was saved with its item, quantity and price.
        Dim επικεφαλίδα = Εκτέλεσε("SELECT ΕπικεφGUID FROM ΑπογραφέςΕιδώνΛεπτ WHERE ΕίδουςGUID = @p0 AND Ποσότητα = 7 AND Τιμή = 2.5", είδος)
        Assert.Equal("Απογραφή " & Αριθμός, Εκτέλεσε("SELECT Περιγραφή FROM ΑπογραφέςΕιδώνΕπικεφ WHERE id = @p0", επικεφαλίδα))
        ' Only the description was typed, yet the saved header must carry Φ.Α. as its document.
        Assert.Equal("Φ.Α.", Εκτέλεσε("SELECT Παραστατικό FROM ΑπογραφέςΕιδώνΕπικεφ WHERE id = @p0", επικεφαλίδα))
    End Sub

End Class
