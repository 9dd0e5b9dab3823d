Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports QuameFen

''' <summary>
''' Tests of the receipt window Par, driven as a user would through Βάση's helpers while Χρήστης
''' answers the message boxes, then checked against the stored rows.
''' </summary>
Public Class ΕισπράξειςΠληρωμές
    Inherits Βάση

    ''' <summary>
    ''' A new receipt: the user picks its type (its number and name follow), finds the customer by name, enters a
    ''' line on a cash account and saves; answered No, the receipt stays as it is; answered Yes, the document and its
    ''' line are stored, and the next new receipt of the type opens in the same main window with the next number.
    ''' </summary>
    <Fact>
    Public Sub ΝέαΕίσπραξηΜεΓραμμήΛογαριασμούΑποθηκεύεται()
        ΠαράμετροςΕφαρμογής("ΔεκαδικάΠοσοτήτων", 2)
        ' The type's counter starts at 41 and credit is 1, so its effects row gets ΣυναλλασΧρέωση
        ' 0 and ΣυναλλασΠίστωση 1; the saved receipt is expected to take number 42.
        Dim τύπος As Guid = ΤύποςΠαραστατικού("310 Εισπράξεις " & Αριθμός, "ΑΠ" & Αριθμός, 1, Guid.Empty)
        Dim πελάτηςGUID As Guid = Πελάτης("Πελάτης " & Αριθμός)
        Dim ταμείο As Guid = Γραμμή("ΧρήματαΛογαριασμοί", "Περιγραφή, Ανενεργός", "Ταμείο " & Αριθμός, False)
        ' The window saves under this id, so the document and its lines are registered for
        ' deletion first.
        Dim id As Guid = Guid.NewGuid()
        ΣβήσεΠαραστατικό(id)

        ' An MDI main window is needed because after saving the next receipt is expected to open
        ' as another child of it.
        Using κύρια As New Form With {.IsMdiContainer = True}
            κύρια.Show()
            ' The last argument is the group description with a trailing %, and the type made in
            ' that group is then chosen from the window's list.
            Dim φόρμα As New Par(Σύνδεση, id, True, "310 Εισπράξεις " & Αριθμός & "%")
            φόρμα.MdiParent = κύρια
            φόρμα.Show()
            Γράψε(φόρμα, "ΚωδικόςΠαραστατικούGUIDLookUpEdit", τύπος)
            ' Enter on the name field runs the form's name search, which finds the customer by the
            ' search text Πελάτης stored with it.
            Dim πελάτηςΠεδίο = Στοιχείο(Of ButtonEdit)(φόρμα, "ΣυναλλασσόμενοςΕπωνυμίαButtonEdit")
            Γράψε(φόρμα, πελάτηςΠεδίο.Name, "Πελάτης " & Αριθμός)
            Πάτα(πελάτηςΠεδίο, Keys.Enter)
            Dim γραμμές = DirectCast(Στοιχείο(Of GridControl)(φόρμα, "ΧρήματαΚινήσειςGridControl").MainView, GridView)
            γραμμές.AddNewRow()
            γραμμές.SetFocusedRowCellValue("ΧρΛογαριασμόςGUID", ταμείο)
            γραμμές.SetFocusedRowCellValue("Αξία", 150D)
            ' Commits the new row to the grid's data before the save button reads it.
            Assert.True(γραμμές.UpdateCurrentRow())
            ' Answered No, the receipt stays on the screen with its line, unsaved, and no next one opens.
            Χρήστης.Απάντηση = DialogResult.No
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
            ' After No the same window is the only receipt child, its line still in the grid and
            ' nothing stored.
            Assert.Same(φόρμα, κύρια.MdiChildren.OfType(Of Par)().Single())
            Assert.Equal(150D, CDec(γραμμές.GetRowCellValue(0, "Αξία")))
            Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM Παραστατικά WHERE id = @p0", id)))
            Χρήστης.Απάντηση = DialogResult.Yes
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()

            ' After Yes the saved window is closed and disposed, and a new one of the same type is
            ' the only receipt child.
            Assert.True(φόρμα.IsDisposed)
            Dim επόμενη = κύρια.MdiChildren.OfType(Of Par)().Single()
            Assert.Equal(τύπος, CType(Στοιχείο(Of LookUpEdit)(επόμενη, "ΚωδικόςΠαραστατικούGUIDLookUpEdit").EditValue, Guid))
            ' 42 went to the saved receipt, so the counter gives the next one 000043.
            Assert.Equal("ΑΠ" & Αριθμός & "000043", Στοιχείο(Of TextEdit)(επόμενη, "ΠαραστατικόTextEdit").Text)
            επόμενη.Close()
        End Using
        ' Checked after the main window is disposed, so only the stored rows count: number 42, the
        ' customer found, and 150 as both the payable and the money value.
        Assert.Equal("ΑΠ" & Αριθμός & "000042", CStr(Εκτέλεσε("SELECT Παραστατικό FROM Παραστατικά WHERE id = @p0", id)))
        Assert.Equal(πελάτηςGUID, CType(Εκτέλεσε("SELECT ΣυναλλασσόμενοςGUID FROM Παραστατικά WHERE id = @p0", id), Guid))
        Assert.Equal(150D, CDec(Εκτέλεσε("SELECT Πληρωτέο FROM Παραστατικά WHERE id = @p0", id)))
        Assert.Equal(150D, CDec(Εκτέλεσε("SELECT ΑξίαΚίνησηςΧρηματ FROM Παραστατικά WHERE id = @p0", id)))
        ' A credit type is expected to store 1 in the credit column, as its ΣυναλλασΠίστωση was
        ' set to 1.
        Assert.Equal(1, CInt(Εκτέλεσε("SELECT ΣυντΠίστωσηςΣυναλ FROM Παραστατικά WHERE id = @p0", id)))
        Assert.Equal(150D, CDec(Εκτέλεσε("SELECT Αξία FROM ΧρήματαΚινήσεις WHERE ΠαραστατικόGUID = @p0 AND ΧρΛογαριασμόςGUID = @p1", id, ταμείο)))
    End Sub

    ''' <summary>
    ''' In a saved receipt the user opens the customer's card (a dialog, under the wait window) and then the
    ''' customer's statement in the same main window, which lists the receipt as a credit.
    ''' </summary>
    <Fact>
    Public Sub ΚαρτέλαΚαιΚινήσειςΣυναλλασσόμενουΑπόΤηνΕίσπραξη()
        ΠαράμετροςΕφαρμογής("ΔεκαδικάΠοσοτήτων", 2)
        Dim τύπος As Guid = ΤύποςΠαραστατικού("310 Εισπράξεις " & Αριθμός, "ΑΠ" & Αριθμός, 1, Guid.Empty)
        Dim πελάτηςGUID As Guid = Πελάτης("Πελάτης " & Αριθμός)
        Dim ταμείο As Guid = Γραμμή("ΧρήματαΛογαριασμοί", "Περιγραφή, Ανενεργός", "Ταμείο " & Αριθμός, False)
        ' A stored receipt of 80 on the cash account, numbered ΑΠ plus Αριθμός with no counter
        ' part.
        Dim id As Guid = Είσπραξη(τύπος, πελάτηςGUID, ταμείο, 80D)
        ' Set inside the Όταν action, which runs on the card's own queue while the dialog is up,
        ' and read after the main window closes.
        Dim επωνυμία As String = Nothing, αναμονή As Boolean
        Χρήστης.Όταν(Of ObdeLix.Synal)(Sub(κάρτα)
                                          επωνυμία = Στοιχείο(Of TextEdit)(κάρτα, "ΕπωνυμίαTextEdit").Text
                                          αναμονή = Application.OpenForms.OfType(Of DevExpress.XtraWaitForm.WaitForm)().Any()
                                          κάρτα.Close()
                                      End Sub)

        ' Declared outside the Using so its rows can be checked after the main window is gone.
        Dim κινήσεις As GridView
        Using κύρια As New Form With {.IsMdiContainer = True}
            κύρια.Show()
            Dim φόρμα As New Par(Σύνδεση, id, False)
            φόρμα.MdiParent = κύρια
            φόρμα.Show()
            Assert.Equal("Πελάτης " & Αριθμός, Στοιχείο(Of ButtonEdit)(φόρμα, "ΣυναλλασσόμενοςΕπωνυμίαButtonEdit").Text)
            Κλικ(Στοιχείο(Of PictureEdit)(φόρμα, "ΓενικάΣτοιχείαPictureEdit"))
            Κλικ(Στοιχείο(Of PictureEdit)(φόρμα, "ΟικονομικάΣτοιχείαPictureEdit"))
            ' The second click is expected to open the statement as a child of the same main
            ' window, not as a dialog.
            Dim καρτέλα = κύρια.MdiChildren.OfType(Of ObdeLix.SynalKinisi)().Single()
            κινήσεις = DirectCast(Στοιχείο(Of GridControl)(καρτέλα, "ΚίνησηGridControl").MainView, GridView)
        End Using

        Assert.Equal("Πελάτης " & Αριθμός, επωνυμία)
        ' The wait window was open while the card showed, and none is left once the test finishes.
        Assert.True(αναμονή)
        Assert.False(Application.OpenForms.OfType(Of DevExpress.XtraWaitForm.WaitForm)().Any())
        ' One row: the receipt, by its stored number, with its 80 in the credit column.
        Assert.Equal(1, κινήσεις.RowCount)
        Assert.Equal("ΑΠ" & Αριθμός, CStr(κινήσεις.GetRowCellValue(0, "Παραστατικό")))
        Assert.Equal(80D, CDec(κινήσεις.GetRowCellValue(0, "Πίστωση")))
    End Sub

    ''' <summary>
    ''' A receipt that another document names as its settlement is not changed: the user's save is refused with
    ''' the other document's name, and the stored line keeps its value.
    ''' </summary>
    <Fact>
    Public Sub ΣυνδεδεμένηΕίσπραξηΔενΑλλάζει()
        ΠαράμετροςΕφαρμογής("ΔεκαδικάΠοσοτήτων", 2)
        Dim τύπος As Guid = ΤύποςΠαραστατικού("310 Εισπράξεις " & Αριθμός, "ΑΠ" & Αριθμός, 1, Guid.Empty)
        Dim πελάτηςGUID As Guid = Πελάτης("Πελάτης " & Αριθμός)
        Dim ταμείο As Guid = Γραμμή("ΧρήματαΛογαριασμοί", "Περιγραφή, Ανενεργός", "Ταμείο " & Αριθμός, False)
        ' The next insert makes another document that names this receipt in
        ' ΣχετικήΕίσπραξηΠληρωμήΠαρGUID; Γραμμή deletes it at the end.
        Dim id As Guid = Είσπραξη(τύπος, πελάτηςGUID, ταμείο, 80D)
        Γραμμή("Παραστατικά", "Παραστατικό, ΗμερομηνίαΠαραστατικού, ΣχετικήΕίσπραξηΠληρωμήΠαρGUID", "ΤΔΑ" & Αριθμός, New Date(2025, 2, 3), id)

        Using φόρμα As New Par(Σύνδεση, id, False)
            φόρμα.Show()
            Dim γραμμές = DirectCast(Στοιχείο(Of GridControl)(φόρμα, "ΧρήματαΚινήσειςGridControl").MainView, GridView)
            γραμμές.FocusedRowHandle = 0
            γραμμές.SetFocusedRowCellValue("Αξία", 95D)
            Assert.True(γραμμές.UpdateCurrentRow())
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
            ' The refused save leaves the window open and the grid still showing the unsaved 95.
            Assert.False(φόρμα.IsDisposed)
            Assert.Equal(95D, CDec(γραμμές.GetRowCellValue(0, "Αξία")))
        End Using

        ' The refusal message is expected to begin with this text and name the linked document by
        ' its number.
        Assert.Contains(Χρήστης.Μηνύματα, Function(μ) μ.StartsWith("Δεν επιτρέπονται αλλαγές") AndAlso μ.Contains("ΤΔΑ" & Αριθμός))
        ' Both the line and the document's payable keep 80 in the table.
        Assert.Equal(80D, CDec(Εκτέλεσε("SELECT Αξία FROM ΧρήματαΚινήσεις WHERE ΠαραστατικόGUID = @p0", id)))
        Assert.Equal(80D, CDec(Εκτέλεσε("SELECT Πληρωτέο FROM Παραστατικά WHERE id = @p0", id)))
    End Sub

    ''' <summary>
    ''' A type whose form of money documents is 1 hides the trader and the balance; going back to a type of form 0
    ''' shows them again.
    ''' </summary>
    <Fact>
    Public Sub ΤύποςΧωρίςΣυναλλασσόμενοΚρύβειΣυναλλασσόμενοΚαιΥπόλοιπο()
        ΠαράμετροςΕφαρμογής("ΔεκαδικάΠοσοτήτων", 2)
        Dim είσπραξη As Guid = ΤύποςΠαραστατικού("310 Εισπράξεις " & Αριθμός, "ΑΠ" & Αριθμός, 1, Guid.Empty)
        ' Same group and counter start, but form 1; the two types differ only in that value and
        ' their code.
        Dim μεταφορά As Guid = ΤύποςΠαραστατικού("310 Εισπράξεις " & Αριθμός, "ΜΤ" & Αριθμός, 1, Guid.Empty, 1)

        ' A fresh id that is never saved, so no cleanup is registered.
        Using φόρμα As New Par(Σύνδεση, Guid.NewGuid(), True, "310 Εισπράξεις " & Αριθμός & "%")
            φόρμα.Show()
            Dim συναλλασσόμενος = Στοιχείο(Of ButtonEdit)(φόρμα, "ΣυναλλασσόμενοςΕπωνυμίαButtonEdit")
            Dim υπόλοιπο = Στοιχείο(Of TextEdit)(φόρμα, "ΥπόλοιποTextEdit")
            Γράψε(φόρμα, "ΚωδικόςΠαραστατικούGUIDLookUpEdit", μεταφορά)
            Assert.False(συναλλασσόμενος.Visible)
            Assert.False(υπόλοιπο.Visible)
            ' Each type has its own counter at 41, so choosing either shows 000042 with its own
            ' code.
            Assert.Equal("ΜΤ" & Αριθμός & "000042", Στοιχείο(Of TextEdit)(φόρμα, "ΠαραστατικόTextEdit").Text)
            Γράψε(φόρμα, "ΚωδικόςΠαραστατικούGUIDLookUpEdit", είσπραξη)
            Assert.True(συναλλασσόμενος.Visible)
            Assert.True(υπόλοιπο.Visible)
            Assert.Equal("ΑΠ" & Αριθμός & "000042", Στοιχείο(Of TextEdit)(φόρμα, "ΠαραστατικόTextEdit").Text)
        End Using
    End Sub

    ''' <summary>In a saved receipt the user deletes one of its two lines (after the question) and saves: the total follows.</summary>
    <Fact>
    Public Sub ΔιαγραφήΓραμμήςΕίσπραξης()
        ΠαράμετροςΕφαρμογής("ΔεκαδικάΠοσοτήτων", 2)
        Dim τύπος As Guid = ΤύποςΠαραστατικού("310 Εισπράξεις " & Αριθμός, "ΑΠ" & Αριθμός, 1, Guid.Empty)
        Dim πελάτηςGUID As Guid = Πελάτης("Πελάτης " & Αριθμός)
        Dim ταμείο As Guid = Γραμμή("ΧρήματαΛογαριασμοί", "Περιγραφή, Ανενεργός", "Ταμείο " & Αριθμός, False)
        Dim τράπεζα As Guid = Γραμμή("ΧρήματαΛογαριασμοί", "Περιγραφή, Ανενεργός", "Όψεως " & Αριθμός, False)
        ' The document stores a payable of 80 although its two lines come to 80 plus 45.
        Dim id As Guid = Είσπραξη(τύπος, πελάτηςGUID, ταμείο, 80D)
        Γραμμή("ΧρήματαΚινήσεις", "ΠαραστατικόGUID, ΧρΛογαριασμόςGUID, Αξία", id, τράπεζα, 45D)

        Using φόρμα As New Par(Σύνδεση, id, False)
            φόρμα.Show()
            ' The bank line is found by its account rather than by its position in the grid.
            Dim γραμμές = DirectCast(Στοιχείο(Of GridControl)(φόρμα, "ΧρήματαΚινήσειςGridControl").MainView, GridView)
            γραμμές.FocusedRowHandle = Enumerable.Range(0, γραμμές.RowCount).Single(Function(i) CType(γραμμές.GetRowCellValue(i, "ΧρΛογαριασμόςGUID"), Guid) = τράπεζα)
            γραμμές.SelectRow(γραμμές.FocusedRowHandle)
            Κουμπί(φόρμα, "ΔιαγραφήΓραμμήςToolStripButton").PerformClick()
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
        End Using

        ' The deletion question came up and was answered Yes, the default of Χρήστης.Απάντηση.
        Assert.Contains("Να διαγραφεί;", Χρήστης.Μηνύματα)
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM ΧρήματαΚινήσεις WHERE ΠαραστατικόGUID = @p0 AND ΧρΛογαριασμόςGUID = @p1", id, τράπεζα)))
        Assert.Equal(1, CInt(Εκτέλεσε("SELECT COUNT(*) FROM ΧρήματαΚινήσεις WHERE ΠαραστατικόGUID = @p0", id)))
        ' After the save the payable is expected to be 80, the remaining cash line: 125 minus the
        ' 45 removed.
        Assert.Equal(80D, CDec(Εκτέλεσε("SELECT Πληρωτέο FROM Παραστατικά WHERE id = @p0", id)))
    End Sub

End Class
