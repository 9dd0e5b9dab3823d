Imports DevExpress.XtraGrid.Views.Grid

''' <summary>An AADE code table opened from "Πίνακες ΑΑΔΕ", edited in its window and kept in the database.</summary>
Public Class ΠίνακεςΑΑΔΕTests
    Inherits ΤοΠρόγραμμα

    <Fact>
    Public Sub Κατηγορία_ΦΠΑ_αλλάζει_και_αποθηκεύεται()
        Ξεκίνα()
        Dim πριν = CStr(Εκτέλεσε("SELECT ΠεριπτώσειςΠοσοστούΦΠΑ FROM ΑΑΔΕΚατηγορίαΦΠΑ WHERE Κωδικός = '1'"))
        ΣτοΤέλος(Sub() Εκτέλεσε("UPDATE ΑΑΔΕΚατηγορίαΦΠΑ SET ΠεριπτώσειςΠοσοστούΦΠΑ = @p0 WHERE Κωδικός = '1'", πριν))

        Κλικ("8.2. Κατηγορίες ΦΠΑ")
        Dim πίνακας = Παράθυρο(GetType(zenmetor.xf_8))
        Assert.Equal("8.2. Κατηγορίες ΦΠΑ", Στο(Function() πίνακας.Text))
        Στο(Sub()
                Dim γραμμές = DirectCast(Στοιχείο(Of DevExpress.XtraGrid.GridControl)(πίνακας, "GridControl1").MainView, GridView)
                ' The rows come in code order; id and LastUpdate are hidden.
                Assert.Equal("1", CStr(γραμμές.GetRowCellValue(0, "Κωδικός")))
                Assert.False(γραμμές.Columns("id").Visible)
                γραμμές.FocusedRowHandle = 0
                γραμμές.SetFocusedRowCellValue("ΠεριπτώσειςΠοσοστούΦΠΑ", "Κανονικός " & Αριθμός)
                ' The user leaves the row: the grid commits it.
                Assert.True(γραμμές.UpdateCurrentRow())
            End Sub)
        Assert.Equal("Κανονικός " & Αριθμός, CStr(Εκτέλεσε("SELECT ΠεριπτώσειςΠοσοστούΦΠΑ FROM ΑΑΔΕΚατηγορίαΦΠΑ WHERE Κωδικός = '1'")))

        ' The check of the database (as at each start) adds the rows that are missing and leaves the edit as it is.
        Κλικ("Ελεγχος βάσης")
        Assert.Contains("έλεγχος της βάσης", Απάντησε(DialogResult.Yes))
        Assert.Contains("ολοκληρώθηκε", Απάντησε(DialogResult.OK, 120))
        Assert.Equal("Κανονικός " & Αριθμός, CStr(Εκτέλεσε("SELECT ΠεριπτώσειςΠοσοστούΦΠΑ FROM ΑΑΔΕΚατηγορίαΦΠΑ WHERE Κωδικός = '1'")))
    End Sub

End Class
