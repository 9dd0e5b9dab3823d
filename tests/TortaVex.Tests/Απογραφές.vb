Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports TortaVex
Imports Xunit

Public Class ΑπογραφέςΕιδών
    Inherits Βάση

    <Fact>
    Public Sub ΝέαΑπογραφήΜεΜετρήσειςΑποθηκεύεται()
        Dim είδος As Guid = Γραμμή("Είδη", "Κωδικός", "ΑΠ" & Αριθμός)
        Dim μέτρηση As Guid = Guid.NewGuid()
        ΣβήσεΣτοΤέλος("ΑπογραφέςΕιδώνΛεπτ", "id", μέτρηση)
        ΣβήσεΣτοΤέλος("ΑπογραφέςΕιδώνΕπικεφ", "Περιγραφή", "Απογραφή " & Αριθμός)

        Using φόρμα As New ΛισταΑπογραφών(Σύνδεση)
            φόρμα.Show()
            Κουμπί(φόρμα, "ΝέαΕγγραφήToolStripButton").PerformClick()
            Γράψε(φόρμα, "ΠεριγραφήTextEdit", "Απογραφή " & Αριθμός)
            Dim πλέγμα = Στοιχείο(Of GridControl)(φόρμα, "ΑπογραφέςΕιδώνΛεπτGridControl")
            Dim μετρήσεις = DirectCast(πλέγμα.MainView, GridView)
            μετρήσεις.AddNewRow()
            μετρήσεις.SetFocusedRowCellValue("id", μέτρηση)
            μετρήσεις.SetFocusedRowCellValue("ΕίδουςGUID", είδος)
            μετρήσεις.SetFocusedRowCellValue("Ποσότητα", 7)
            Assert.True(μετρήσεις.UpdateCurrentRow())
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
        End Using

        Dim επικεφαλίδα = Εκτέλεσε("SELECT ΕπικεφGUID FROM ΑπογραφέςΕιδώνΛεπτ WHERE id = @p0 AND ΕίδουςGUID = @p1 AND Ποσότητα = 7", μέτρηση, είδος)
        Assert.Equal("Απογραφή " & Αριθμός, Εκτέλεσε("SELECT Περιγραφή FROM ΑπογραφέςΕιδώνΕπικεφ WHERE id = @p0", επικεφαλίδα))
        Assert.Equal("Φ.Α.", Εκτέλεσε("SELECT Παραστατικό FROM ΑπογραφέςΕιδώνΕπικεφ WHERE id = @p0", επικεφαλίδα))
    End Sub

End Class
