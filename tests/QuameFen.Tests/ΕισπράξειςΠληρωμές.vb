Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports QuameFen

Public Class ΕισπράξειςΠληρωμές
    Inherits Βάση

    ''' <summary>
    ''' A new receipt: the user picks its type (its number and name follow), finds the customer by name, enters a
    ''' line on a cash account and saves; the document and its line are stored, and the next new receipt opens.
    ''' </summary>
    <Fact>
    Public Sub ΝέαΕίσπραξηΜεΓραμμήΛογαριασμούΑποθηκεύεται()
        Dim τύπος As Guid = ΤύποςΠαραστατικού("310 Εισπράξεις " & Αριθμός, "ΑΠ" & Αριθμός, 1, Guid.Empty)
        Dim πελάτηςGUID As Guid = Πελάτης("Πελάτης " & Αριθμός)
        Dim ταμείο As Guid = Γραμμή("ΧρήματαΛογαριασμοί", "Περιγραφή, Ανενεργός", "Ταμείο " & Αριθμός, False)
        Dim id As Guid = Guid.NewGuid()
        ΣβήσεΠαραστατικό(id)

        Dim φόρμα As New Par(Σύνδεση, id, True, "310 Εισπράξεις " & Αριθμός & "%")
        φόρμα.Show()
        Γράψε(φόρμα, "ΚωδικόςΠαραστατικούGUIDLookUpEdit", τύπος)
        Dim πελάτηςΠεδίο = Στοιχείο(Of ButtonEdit)(φόρμα, "ΣυναλλασσόμενοςΕπωνυμίαButtonEdit")
        Γράψε(φόρμα, πελάτηςΠεδίο.Name, "Πελάτης " & Αριθμός)
        Πάτα(πελάτηςΠεδίο, Keys.Enter)
        Dim γραμμές = DirectCast(Στοιχείο(Of GridControl)(φόρμα, "ΧρήματαΚινήσειςGridControl").MainView, GridView)
        γραμμές.AddNewRow()
        γραμμές.SetFocusedRowCellValue("ΧρΛογαριασμόςGUID", ταμείο)
        γραμμές.SetFocusedRowCellValue("Αξία", 150D)
        Assert.True(γραμμές.UpdateCurrentRow())
        Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
        Console.WriteLine(String.Join(vbLf, Χρήστης.Μηνύματα))

        Assert.True(φόρμα.IsDisposed)
        Assert.Equal("ΑΠ" & Αριθμός & "000042", CStr(Εκτέλεσε("SELECT Παραστατικό FROM Παραστατικά WHERE id = @p0", id)))
        Assert.Equal(πελάτηςGUID, CType(Εκτέλεσε("SELECT ΣυναλλασσόμενοςGUID FROM Παραστατικά WHERE id = @p0", id), Guid))
        Assert.Equal(150D, CDec(Εκτέλεσε("SELECT Πληρωτέο FROM Παραστατικά WHERE id = @p0", id)))
        Assert.Equal(150D, CDec(Εκτέλεσε("SELECT ΑξίαΚίνησηςΧρηματ FROM Παραστατικά WHERE id = @p0", id)))
        Assert.Equal(1, CInt(Εκτέλεσε("SELECT ΣυντΠίστωσηςΣυναλ FROM Παραστατικά WHERE id = @p0", id)))
        Assert.Equal(150D, CDec(Εκτέλεσε("SELECT Αξία FROM ΧρήματαΚινήσεις WHERE ΠαραστατικόGUID = @p0 AND ΧρΛογαριασμόςGUID = @p1", id, ταμείο)))
        Dim επόμενη = Application.OpenForms.OfType(Of Par)().Single()
        Assert.Equal(τύπος, CType(Στοιχείο(Of LookUpEdit)(επόμενη, "ΚωδικόςΠαραστατικούGUIDLookUpEdit").EditValue, Guid))
        επόμενη.Close()
    End Sub

End Class
