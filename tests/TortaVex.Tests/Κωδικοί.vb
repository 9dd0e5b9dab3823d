Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports TortaVex
Imports Xunit

Public Class BarcodesΕίδους
    Inherits Βάση

    Private Shared Function ΠλέγμαΦόρμας(φόρμα As Form, όνομα As String) As GridView
        ' Used by all three barcode tests to reach a named grid's main view.
        Return DirectCast(Στοιχείο(Of GridControl)(φόρμα, όνομα).MainView, GridView)
    End Function

    <Fact>
    Public Sub ΠρώτοBarcodeΑποθηκεύεταιΩςΒασικό()
        ' The form inserts the barcode rows, so they are registered for deletion by the item's id.
        Dim είδος As Guid = Γραμμή("Είδη", "Κωδικός", "BC" & Αριθμός)
        ΣβήσεΣτοΤέλος("ΕίδηBarCodes", "idΕίδους", είδος)

        Using φόρμα As New EidosBarcodes(Σύνδεση, είδος)
            φόρμα.Show()
            Dim πίνακας = ΠλέγμαΦόρμας(φόρμα, "ΕίδηBarCodesGridControl")
            πίνακας.AddNewRow()
            πίνακας.SetFocusedRowCellValue("BarCode", "52" & Αριθμός)
            ' The new row is committed to the grid's source before saving.
            Assert.True(πίνακας.UpdateCurrentRow())
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
        End Using

        ' No Βασικο value was entered, yet the saved row must have it set, since it is the item's
        ' first barcode.
        Assert.Equal("52" & Αριθμός, Εκτέλεσε("SELECT BarCode FROM ΕίδηBarCodes WHERE idΕίδους = @p0 AND Βασικο = 1", είδος))
    End Sub

    <Fact>
    Public Sub BarcodeΆλλουΕίδουςΑπορρίπτεται()
        Dim άλλο As Guid = Γραμμή("Είδη", "Κωδικός", "BA" & Αριθμός)
        Γραμμή("ΕίδηBarCodes", "BarCode, Βασικο, idΕίδους", "53" & Αριθμός, True, άλλο)
        ' Another item already owns barcode 53 plus the run number. Rows of this item are
        ' registered for deletion as well, in case any are written.
        Dim είδος As Guid = Γραμμή("Είδη", "Κωδικός", "BB" & Αριθμός)
        ΣβήσεΣτοΤέλος("ΕίδηBarCodes", "idΕίδους", είδος)

        Using φόρμα As New EidosBarcodes(Σύνδεση, είδος)
            φόρμα.Show()
            Dim πίνακας = ΠλέγμαΦόρμας(φόρμα, "ΕίδηBarCodesGridControl")
            πίνακας.AddNewRow()
            πίνακας.SetFocusedRowCellValue("BarCode", "53" & Αριθμός)
            ΑπάντησεΣτοΜήνυμα(DialogResult.OK)
            ' The timer answers OK to the message box shown while UpdateCurrentRow runs. False
            ' means the grid kept the other item's barcode out.
            Assert.False(πίνακας.UpdateCurrentRow())
        End Using
    End Sub

    <Fact>
    Public Sub ΔιαγραφήΤουΜόνουBarcodeΑποθηκεύεται()
        ' One barcode, already the main one, exists before the form opens.
        Dim είδος As Guid = Γραμμή("Είδη", "Κωδικός", "BD" & Αριθμός)
        Γραμμή("ΕίδηBarCodes", "BarCode, Βασικο, idΕίδους", "54" & Αριθμός, True, είδος)

        ' A box the save shows is answered, so a refused save fails the test instead of waiting.
        Using φόρμα As New EidosBarcodes(Σύνδεση, είδος), μήνυμα = ΑπάντησεΣτοΜήνυμα(DialogResult.OK)
            φόρμα.Show()
            Κουμπί(φόρμα, "ToolStripButton1").PerformClick()
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
        End Using

        ' The button ToolStripButton1 removes the current row. A count of zero shows that removing
        ' the only, main barcode was saved.
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM ΕίδηBarCodes WHERE idΕίδους = @p0", είδος)))
    End Sub

End Class

Public Class ΚωδικοποίησηΠρομηθευτών
    Inherits Βάση

    <Fact>
    Public Sub ΚωδικόςΠρομηθευτήΑποθηκεύεται()
        Dim κατηγορία As Guid = Γραμμή("ΣυναλΚατηγορίες", "Περιγραφή", "Προμηθευτές")
        ' The supplier sits in a category described as Προμηθευτές, and its name is what the grid
        ' shows.
        Dim προμηθευτής As Guid = Γραμμή("Συναλλασσόμενοι", "Επωνυμία, ΚατηγορίαGUID", "Προμηθευτής " & Αριθμός, κατηγορία)
        Dim είδος As Guid = Γραμμή("Είδη", "Κωδικός", "ΚΠ" & Αριθμός)
        ΣβήσεΣτοΤέλος("ΕίδηΠρομηθευτές", "idΕίδους", είδος)

        ' ΣυναλλΠρομGUID is set before Show, so it is in place when the form loads.
        Using φόρμα As New EidKvdProm(Σύνδεση, είδος)
            φόρμα.ΣυναλλΠρομGUID = προμηθευτής
            φόρμα.Show()
            Dim πίνακας = DirectCast(Στοιχείο(Of GridControl)(φόρμα, "ΕίδηΠρομηθευτέςGridControl").MainView, GridView)
            πίνακας.AddNewRow()
            πίνακας.SetFocusedRowCellValue("ΚωδικοποίσήΤου", "ΠΡ-" & Αριθμός)
            Assert.True(πίνακας.UpdateCurrentRow())
            ' The supplier came from the caller, and shows by name.
            Assert.Equal("Προμηθευτής " & Αριθμός, πίνακας.GetRowCellDisplayText(0, "ΠρομηθευτήςGUID"))
            ' Saving asks first.
            ΑπάντησεΣτοΜήνυμα(DialogResult.Yes)
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
        End Using

        ' The row is found by item and typed code, and must carry the supplier given to the form.
        Assert.Equal(προμηθευτής, Εκτέλεσε("SELECT ΠρομηθευτήςGUID FROM ΕίδηΠρομηθευτές WHERE idΕίδους = @p0 AND ΚωδικοποίσήΤου = @p1", είδος, "ΠΡ-" & Αριθμός))
    End Sub

End Class
