Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports QuameFen

''' <summary>
''' Drives the money-line grid of the Par form through the cheque-number cell, whose in-place editor
''' offers the buttons Νέο, Λίστα and Μεταβολή, and checks the cheque rows and money lines that
''' saving writes. Each test sets two quantity decimals and builds a receipt or payment type and a
''' party. Handlers are registered with Χρήστης.Όταν before the click that opens the cheque editor
''' or the picker. ΚουμπίΚελιού is the shared step that opens the cell's editor and presses one
''' named button. In the two new-document tests, every open Par form is closed by hand after saving.
''' </summary>
Public Class Αξιόγραφα
    Inherits Βάση

    ''' <summary>Presses a button of the in-place editor of a line's cell, as the user clicks it in the grid.</summary>
    Private Shared Sub ΚουμπίΚελιού(γραμμές As GridView, στήλη As String, κουμπί As String)
        γραμμές.FocusedColumn = γραμμές.Columns.ColumnByName(στήλη)
        γραμμές.ShowEditor()
        ' ShowEditor opens the cell's in-place editor; the cast throws unless it is a ButtonEdit,
        ' and Single requires exactly one Button child with the given text.
        Dim επεξεργαστής = DirectCast(γραμμές.ActiveEditor, ButtonEdit)
        ΌλαΤαΣτοιχεία(επεξεργαστής).OfType(Of Button)().Single(Function(κ) κ.Text = κουμπί).PerformClick()
    End Sub

    ''' <summary>
    ''' In a new receipt the user presses "Νέο" in a line's cheque number: the cheque editor opens for a customer's
    ''' cheque in the state of the receipt's type; the user enters it and saves; the line takes the cheque and its
    ''' value, and the receipt is saved with it.
    ''' </summary>
    <Fact>
    Public Sub ΝέαΕπιταγήΣεΓραμμήΕίσπραξης()
        ΠαράμετροςΕφαρμογής("ΔεκαδικάΠοσοτήτων", 2)
        ' The cheque state the receipt type gives its new cheques, passed as the type's last
        ' argument.
        Dim κατάσταση As Guid = Γραμμή("ΧρήματαΚαταστάσεις", "Περιγραφή", "Χαρτοφυλάκιο " & Αριθμός)
        Dim τύπος As Guid = ΤύποςΠαραστατικού("310 Εισπράξεις " & Αριθμός, "ΑΠ" & Αριθμός, 1, κατάσταση)
        Dim πελάτηςGUID As Guid = Πελάτης("Πελάτης " & Αριθμός)
        Dim τράπεζα As Guid = Γραμμή("Τράπεζες", "Περιγραφή", "Τράπεζα " & Αριθμός)
        Dim είδος As Guid = Γραμμή("ΧρήματαΕίδη", "Περιγραφή", "Επιταγή " & Αριθμός)
        ' The id is fixed here so the saved rows can be queried by it after the form closes.
        Dim id As Guid = Guid.NewGuid()
        ΣβήσεΠαραστατικό(id)
        ΣβήσεΣτοΤέλος("Χρήματα", "Αριθμός", "ΕΠ" & Αριθμός)
        Χρήστης.Όταν(Of Επιταγή)(Sub(επιταγή)
                                     Γράψε(επιταγή, "ΑριθμόςTextEdit", "ΕΠ" & Αριθμός)
                                     Γράψε(επιταγή, "ΤράπεζαLookUpEdit", τράπεζα)
                                     Γράψε(επιταγή, "ΕίδοςLookUpEdit", είδος)
                                     Γράψε(επιταγή, "ΗμερομηνίαΛήξηςDateEdit", New Date(2031, 3, 31))
                                     Γράψε(επιταγή, "ΑξίαSpinEdit", 500D)
                                     Στοιχείο(Of SimpleButton)(επιταγή, "ΑποθήκευσηSimpleButton").PerformClick()
                                 End Sub)

        ' When Νέο opens the cheque editor, the handler above fills in number, bank, kind, due
        ' date and value 500 and saves; the pattern "310 Εισπράξεις …%" matches this type's
        ' description.
        Dim φόρμα As New Par(Σύνδεση, id, True, "310 Εισπράξεις " & Αριθμός & "%")
        φόρμα.Show()
        Γράψε(φόρμα, "ΚωδικόςΠαραστατικούGUIDLookUpEdit", τύπος)
        ' Enter in the party field runs the search on the typed name.
        Dim πελάτηςΠεδίο = Στοιχείο(Of ButtonEdit)(φόρμα, "ΣυναλλασσόμενοςΕπωνυμίαButtonEdit")
        Γράψε(φόρμα, πελάτηςΠεδίο.Name, "Πελάτης " & Αριθμός)
        Πάτα(πελάτηςΠεδίο, Keys.Enter)
        Dim γραμμές = DirectCast(Στοιχείο(Of GridControl)(φόρμα, "ΧρήματαΚινήσειςGridControl").MainView, GridView)
        γραμμές.AddNewRow()
        ΚουμπίΚελιού(γραμμές, "colΧρήματαGUID", "Νέο")
        Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
        ' The form list is copied with ToList first, since closing a form changes
        ' Application.OpenForms while it is being walked.
        For Each επόμενη In Application.OpenForms.OfType(Of Par)().ToList()
            επόμενη.Close()
        Next

        ' The cheque saved by the editor, found by its number.
        Dim επιταγήGUID = Εκτέλεσε("SELECT id FROM Χρήματα WHERE Αριθμός = @p0", "ΕΠ" & Αριθμός)
        ' The line took the cheque with its 500, and the receipt's payable matches it.
        Assert.Equal(500D, CDec(Εκτέλεσε("SELECT Αξία FROM ΧρήματαΚινήσεις WHERE ΠαραστατικόGUID = @p0 AND ΧρήματαGUID = @p1", id, επιταγήGUID)))
        Assert.Equal(500D, CDec(Εκτέλεσε("SELECT Πληρωτέο FROM Παραστατικά WHERE id = @p0", id)))
        ' The cheque carries 1 here, the same value passed as the receipt type's third argument.
        Assert.Equal(1, CInt(Εκτέλεσε("SELECT ΤίποταΕίσπραξηΠληρωμή FROM Χρήματα WHERE id = @p0", επιταγήGUID)))
        ' The issuer is the receipt's customer, and the state is the one the type gives its
        ' cheques.
        Assert.Equal(πελάτηςGUID, CType(Εκτέλεσε("SELECT ΕκδότηςGUID FROM Χρήματα WHERE id = @p0", επιταγήGUID), Guid))
        Assert.Equal(κατάσταση, CType(Εκτέλεσε("SELECT ΚατάστασηGUID FROM Χρήματα WHERE id = @p0", επιταγήGUID), Guid))
        Assert.Equal(τράπεζα, CType(Εκτέλεσε("SELECT ΤράπεζαςGUID FROM Χρήματα WHERE id = @p0", επιταγήGUID), Guid))
        Assert.Equal(New Date(2031, 3, 31), CDate(Εκτέλεσε("SELECT ΗμερομηνίαΛήξης FROM Χρήματα WHERE id = @p0", επιταγήGUID)))
    End Sub

    ''' <summary>
    ''' In a new payment the user presses "Λίστα" in a line's cheque number and picks one of the available cheques
    ''' (in the state the list is for, not yet due, neither paid nor cancelled): the line takes it with its value.
    ''' </summary>
    <Fact>
    Public Sub ΕπιλογήΔιαθέσιμηςΕπιταγήςΣεΠληρωμή()
        ΠαράμετροςΕφαρμογής("ΔεκαδικάΠοσοτήτων", 2)
        ' All three cheques below are given this state, so they differ only in due date and paid
        ' flag.
        Dim διαθέσιμα As New Guid("CA7E2456-3421-434C-8172-4161ADE5BA23")
        ' A payment type with 0 as third argument and no cheque state.
        Dim τύπος As Guid = ΤύποςΠαραστατικού("311 Πληρωμές " & Αριθμός, "ΠΛ" & Αριθμός, 0, Guid.Empty)
        Συναλλασσόμενος("Προμηθευτής " & Αριθμός, "Προμηθευτές")
        ' Inserts a cheque of 320 in that state, not cancelled, with the given number, due date
        ' and paid flag.
        Dim ΝέαΕπιταγή = Function(αριθμός As String, λήξη As Date, εξοφλημένο As Boolean) Γραμμή("Χρήματα", "Αριθμός, ΗμερομηνίαΛήξης, Αξία, ΚατάστασηGUID, Εξοφλημένο, Ακυρωμένο",
                                                                                                αριθμός, λήξη, 320D, διαθέσιμα, εξοφλημένο, False)
        ' ΔΕ is due in 60 days and unpaid; ΛΗ fell due yesterday; ΕΞ is due in 60 days but paid.
        Dim επιταγή As Guid = ΝέαΕπιταγή("ΔΕ" & Αριθμός, Date.Today.AddDays(60), False)
        ΝέαΕπιταγή("ΛΗ" & Αριθμός, Date.Today.AddDays(-1), False)
        ΝέαΕπιταγή("ΕΞ" & Αριθμός, Date.Today.AddDays(60), True)
        Dim id As Guid = Guid.NewGuid()
        ΣβήσεΠαραστατικό(id)

        Dim φόρμα As New Par(Σύνδεση, id, True, "311 Πληρωμές " & Αριθμός & "%")
        φόρμα.Show()
        Γράψε(φόρμα, "ΚωδικόςΠαραστατικούGUIDLookUpEdit", τύπος)
        Dim προμηθευτής = Στοιχείο(Of ButtonEdit)(φόρμα, "ΣυναλλασσόμενοςΕπωνυμίαButtonEdit")
        Γράψε(φόρμα, προμηθευτής.Name, "Προμηθευτής " & Αριθμός)
        Πάτα(προμηθευτής, Keys.Enter)
        Dim γραμμές = DirectCast(Στοιχείο(Of GridControl)(φόρμα, "ΧρήματαΚινήσειςGridControl").MainView, GridView)
        γραμμές.AddNewRow()
        Dim λίστα As List(Of String) = Nothing ' the picker of the cheques, after the trader's search
        Χρήστης.Όταν(Of FensaRo.f_GridViewDialog)(Sub(διάλογος)
                                                      ' Reads every row's Αριθμός into λίστα, focuses ΔΕ's
                                                      ' row and presses Enter to pick it; IndexOf gives -1
                                                      ' if ΔΕ is missing.
                                                      Dim πλέγμα = διάλογος.GridView1
                                                      λίστα = Enumerable.Range(0, πλέγμα.RowCount).Select(Function(i) CStr(πλέγμα.GetRowCellValue(i, "Αριθμός"))).ToList()
                                                      πλέγμα.FocusedRowHandle = λίστα.IndexOf("ΔΕ" & Αριθμός)
                                                      Πάτα(διάλογος, Keys.Enter)
                                                  End Sub)
        ΚουμπίΚελιού(γραμμές, "colΧρήματαGUID", "Λίστα")
        Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
        For Each επόμενη In Application.OpenForms.OfType(Of Par)().ToList()
            επόμενη.Close()
        Next

        ' ΔΕ was offered, while the overdue ΛΗ and the paid ΕΞ were not.
        Assert.Contains("ΔΕ" & Αριθμός, λίστα)
        Assert.DoesNotContain("ΛΗ" & Αριθμός, λίστα)
        Assert.DoesNotContain("ΕΞ" & Αριθμός, λίστα)
        ' The line took ΔΕ with its 320.
        Assert.Equal(320D, CDec(Εκτέλεσε("SELECT Αξία FROM ΧρήματαΚινήσεις WHERE ΠαραστατικόGUID = @p0 AND ΧρήματαGUID = @p1", id, επιταγή)))
        ' The payment debits the supplier: debit factor 1, credit factor 0.
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT ΣυντΠίστωσηςΣυναλ FROM Παραστατικά WHERE id = @p0", id)))
        Assert.Equal(1, CInt(Εκτέλεσε("SELECT ΣυντΧρεώσηςΣυναλ FROM Παραστατικά WHERE id = @p0", id)))
    End Sub

    ''' <summary>
    ''' In a saved receipt whose line holds a cheque, the line's value is locked and only "Μεταβολή" is offered: the
    ''' user changes the cheque's value in its editor, and the line and the saved receipt follow it.
    ''' </summary>
    <Fact>
    Public Sub ΜεταβολήΕπιταγήςΓραμμής()
        ΠαράμετροςΕφαρμογής("ΔεκαδικάΠοσοτήτων", 2)
        ' A receipt type without a cheque state, which changing an existing cheque does not need.
        Dim τύπος As Guid = ΤύποςΠαραστατικού("310 Εισπράξεις " & Αριθμός, "ΑΠ" & Αριθμός, 1, Guid.Empty)
        Dim πελάτηςGUID As Guid = Πελάτης("Πελάτης " & Αριθμός)
        ' An active cash account for the receipt's money line.
        Dim ταμείο As Guid = Γραμμή("ΧρήματαΛογαριασμοί", "Περιγραφή, Ανενεργός", "Ταμείο " & Αριθμός, False)
        ' A saved receipt of 210 for the customer, with its money line on the cash account.
        Dim id As Guid = Είσπραξη(τύπος, πελάτηςGUID, ταμείο, 210D)
        ' A cheque of 210 from the customer, then attached to the receipt's money line.
        Dim επιταγή As Guid = Γραμμή("Χρήματα", "Αριθμός, ΗμερομηνίαΛήξης, Αξία, ΕκδότηςGUID", "ΕΠ" & Αριθμός, New Date(2031, 1, 15), 210D, πελάτηςGUID)
        Εκτέλεσε("UPDATE ΧρήματαΚινήσεις SET ΧρήματαGUID = @p1 WHERE ΠαραστατικόGUID = @p0", id, επιταγή)
        Χρήστης.Όταν(Of Επιταγή)(Sub(φόρμαΕπιταγής)
                                     Γράψε(φόρμαΕπιταγής, "ΑξίαSpinEdit", 260D)
                                     Στοιχείο(Of SimpleButton)(φόρμαΕπιταγής, "ΑποθήκευσηSimpleButton").PerformClick()
                                 End Sub)

        ' False opens the saved receipt for change.
        Using φόρμα As New Par(Σύνδεση, id, False)
            φόρμα.Show()
            Dim γραμμές = DirectCast(Στοιχείο(Of GridControl)(φόρμα, "ΧρήματαΚινήσειςGridControl").MainView, GridView)
            γραμμές.FocusedRowHandle = 0
            ' With a cheque on the line, its value column is locked.
            Assert.False(γραμμές.Columns("Αξία").OptionsColumn.AllowEdit)
            γραμμές.FocusedColumn = γραμμές.Columns.ColumnByName("colΧρήματαGUID")
            γραμμές.ShowEditor()
            ' Button captions of the open in-place editor; of the three, only Μεταβολή may be
            ' offered.
            Dim κουμπιά = ΌλαΤαΣτοιχεία(γραμμές.ActiveEditor).OfType(Of Button)().Select(Function(κ) κ.Text).ToList()
            Assert.Contains("Μεταβολή", κουμπιά)
            Assert.DoesNotContain("Νέο", κουμπιά)
            Assert.DoesNotContain("Λίστα", κουμπιά)
            ΚουμπίΚελιού(γραμμές, "colΧρήματαGUID", "Μεταβολή")
            ' The handler set the cheque to 260 and saved it, and the line's value follows.
            Assert.Equal(260D, CDec(γραμμές.GetFocusedRowCellValue("Αξία")))
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
        End Using

        ' The cheque's value is read back with CSng and compared as a Single; 260 is exact as a
        ' Single, so equality holds.
        Assert.Equal(260.0F, CSng(Εκτέλεσε("SELECT Αξία FROM Χρήματα WHERE id = @p0", επιταγή)))
        Assert.Equal(260D, CDec(Εκτέλεσε("SELECT Αξία FROM ΧρήματαΚινήσεις WHERE ΠαραστατικόGUID = @p0 AND ΧρήματαGUID = @p1", id, επιταγή)))
        ' The receipt's payable is recalculated to 260 on save.
        Assert.Equal(260D, CDec(Εκτέλεσε("SELECT Πληρωτέο FROM Παραστατικά WHERE id = @p0", id)))
    End Sub

    ''' <summary>A new cheque needs the state that the document's type gives its cheques: without one it is refused.</summary>
    <Fact>
    Public Sub ΝέαΕπιταγήΧωρίςΚατάστασηΣτονΤύπο()
        ΠαράμετροςΕφαρμογής("ΔεκαδικάΠοσοτήτων", 2)
        ' Guid.Empty leaves the receipt type without a cheque state.
        Dim τύπος As Guid = ΤύποςΠαραστατικού("310 Εισπράξεις " & Αριθμός, "ΑΠ" & Αριθμός, 1, Guid.Empty)
        Πελάτης("Πελάτης " & Αριθμός)
        Dim id As Guid = Guid.NewGuid()
        ΣβήσεΠαραστατικό(id)

        Using φόρμα As New Par(Σύνδεση, id, True, "310 Εισπράξεις " & Αριθμός & "%")
            φόρμα.Show()
            Γράψε(φόρμα, "ΚωδικόςΠαραστατικούGUIDLookUpEdit", τύπος)
            Dim γραμμές = DirectCast(Στοιχείο(Of GridControl)(φόρμα, "ΧρήματαΚινήσειςGridControl").MainView, GridView)
            γραμμές.AddNewRow()
            ΚουμπίΚελιού(γραμμές, "colΧρήματαGUID", "Νέο")
            ' Pressing Νέο opened no cheque editor.
            Assert.False(Application.OpenForms.OfType(Of Επιταγή)().Any())
        End Using

        ' The refusal names the missing cheque-state setting of the document type.
        Assert.Contains("Στην παραμετροποίηση του παραστατικού δεν υπάρχει ρύθμιση για την κατάσταση αξιογράφων", Χρήστης.Μηνύματα)
    End Sub

End Class
