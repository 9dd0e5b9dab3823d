Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObdeLix
Imports Xunit

''' <summary>
''' Drives the party card Synal as a user would: it is shown, editors are filled through Γράψε,
''' toolbar buttons are clicked, and the outcome is read from the form and then from the database.
''' </summary>
Public Class ΚαρτέλαΣυναλλασσομένου
    Inherits Βάση

    <Fact>
    Public Sub ΑποθηκεύειΤαΠεδίαΚαιΔείχνειΤοΥπόλοιπο()
        Dim κατηγορία As Guid = Γραμμή("ΣυναλΚατηγορίες", "Περιγραφή", "Πελάτες " & Αριθμός)
        Dim id As Guid = Συναλλασσόμενος("ΚΡ" & Αριθμός, "Παλιά επωνυμία")
        Γραμμή("Παραστατικά", "ΣυναλλασσόμενοςGUID, ΗμερομηνίαΠαραστατικού, ΑξίαΚίνησηςΕιδών, ΣυντΧρεώσηςΣυναλ", id, New Date(2020, 1, 10), 40D, 1)

        ' These tests pass False with the id of an existing party and True with a fresh id that
        ' has no row yet.
        Using φόρμα As New Synal(Σύνδεση, id, False)
            φόρμα.Show()
            Assert.Equal("ΚΡ" & Αριθμός, Στοιχείο(Of TextEdit)(φόρμα, "ΚωδικόςTextEdit").Text)
            ' The one document, value 40 with debit coefficient 1, makes up the whole balance the
            ' card shows.
            Assert.Equal(40D, CDec(Στοιχείο(Of TextEdit)(φόρμα, "ΥπόλοιποTextEdit").EditValue))
            Γράψε(φόρμα, "ΕπωνυμίαTextEdit", "Νέα επωνυμία")
            Γράψε(φόρμα, "ΚατηγορίαGUIDLookUpEdit", κατηγορία)
            Γράψε(φόρμα, "ΟριοΠίστωσηςCalcEdit", 2500D)
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
            ' A successful save sets DialogResult to OK and exposes the saved id through
            ' ΣυναλGUID_fromPublic.
            Assert.Equal(DialogResult.OK, φόρμα.DialogResult)
            Assert.Equal(id, φόρμα.ΣυναλGUID_fromPublic)
        End Using

        ' Each field is read back over its own connection, so these check what was written, not
        ' what the form still holds.
        Assert.Equal("Νέα επωνυμία", Εκτέλεσε("SELECT Επωνυμία FROM Συναλλασσόμενοι WHERE id = @p0", id))
        Assert.Equal(κατηγορία, Εκτέλεσε("SELECT ΚατηγορίαGUID FROM Συναλλασσόμενοι WHERE id = @p0", id))
        Assert.Equal(2500D, CDec(Εκτέλεσε("SELECT ΟριοΠίστωσης FROM Συναλλασσόμενοι WHERE id = @p0", id)))
    End Sub

    <Fact>
    Public Sub ΝέοςΜεΚωδικόΜεΕρωτηματικό()
        ΜήκοςΚωδικών(8)
        ' The prefix is the letter plus the last three digits of Αριθμός; with code length 8 and
        ' 0041 taken, a code typed as prefix & "?" is expected to be saved as prefix & "0042".
        Dim πρόθεμα As String = "Ν" & Αριθμός.Substring(5)
        Συναλλασσόμενος(πρόθεμα & "0041", "Υπάρχων")
        ' The id is queued for deletion before the form opens, so the row goes away after the test
        ' even if an assertion fails first.
        Dim νέο As Guid = Guid.NewGuid()
        ΣβήσεΣτοΤέλος("Συναλλασσόμενοι", "id", νέο)

        Using φόρμα As New Synal(Σύνδεση, νέο, True)
            φόρμα.Show()
            Γράψε(φόρμα, "ΚωδικόςTextEdit", πρόθεμα & "?")
            Γράψε(φόρμα, "ΕπωνυμίαTextEdit", "Νέος " & Αριθμός)
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
            Assert.Equal(DialogResult.OK, φόρμα.DialogResult)
            Assert.Equal(νέο, φόρμα.ΣυναλGUID_fromPublic)
        End Using

        Assert.Equal(πρόθεμα & "0042", Εκτέλεσε("SELECT Κωδικός FROM Συναλλασσόμενοι WHERE id = @p0", νέο))
        Assert.Equal("Νέος " & Αριθμός, Εκτέλεσε("SELECT Επωνυμία FROM Συναλλασσόμενοι WHERE id = @p0", νέο))
    End Sub

    <Fact>
    Public Sub ΚωδικόςΆλλουΔενΑποθηκεύεται()
        ΜήκοςΚωδικών(8)
        Συναλλασσόμενος("ΔΙ" & Αριθμός, "Υπάρχων")
        Dim νέο As Guid = Guid.NewGuid()
        ΣβήσεΣτοΤέλος("Συναλλασσόμενοι", "id", νέο)
        Dim τίτλοι As New List(Of String)

        ' The code typed below already belongs to another party; the answer to the message this
        ' raises is armed before the click, because the click returns only after the box closes.
        Using φόρμα As New Synal(Σύνδεση, νέο, True)
            φόρμα.Show()
            Γράψε(φόρμα, "ΚωδικόςTextEdit", "ΔΙ" & Αριθμός)
            ΑπάντησεΣτοΜήνυμα(DialogResult.OK, τίτλοι)
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
            ' A refused save leaves DialogResult not OK, ΣυναλGUID_fromPublic empty, and no row
            ' for the new id.
            Assert.NotEqual(DialogResult.OK, φόρμα.DialogResult)
            Assert.Equal(Guid.Empty, φόρμα.ΣυναλGUID_fromPublic)
        End Using

        ' Exactly one message box, titled Έλεγχος, is expected.
        Assert.Equal({"Έλεγχος"}, τίτλοι)
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM Συναλλασσόμενοι WHERE id = @p0", νέο)))
    End Sub

    <Fact>
    Public Sub ΣτοιχείαΑπόΤοΜητρώοΜεΤονΑΦΜ()
        ΥπηρεσίαΓΓΠΣ()
        ΜήκοςΚωδικών(8)
        Dim νέο As Guid = Guid.NewGuid()
        ΣβήσεΣτοΤέλος("Συναλλασσόμενοι", "id", νέο)
        Dim τίτλοι As New List(Of String)

        Using φόρμα As New Synal(Σύνδεση, νέο, True)
            φόρμα.Show()
            Γράψε(φόρμα, "ΚωδικόςTextEdit", "ΜΗ" & Αριθμός)
            ' Buttons(0) is the editor's first button, whose click runs the registry lookup for
            ' the ΑΦΜ typed in it.
            Dim αφμ = Στοιχείο(Of ButtonEdit)(φόρμα, "ΑΦΜButtonEdit")
            ' An ΑΦΜ the registry does not know: its message, and the fields stay as they were.
            Γράψε(φόρμα, "ΑΦΜButtonEdit", "800000000")
            ΑπάντησεΣτοΜήνυμα(DialogResult.OK, τίτλοι)
            αφμ.PerformClick(αφμ.Properties.Buttons(0))
            ' The unknown ΑΦΜ raises one box titled ΓΓΠΣ and leaves the name empty.
            Assert.Equal({"ΓΓΠΣ"}, τίτλοι)
            Assert.Equal("", Στοιχείο(Of TextEdit)(φόρμα, "ΕπωνυμίαTextEdit").Text)
            Γράψε(φόρμα, "ΑΦΜButtonEdit", "800765439")
            αφμ.PerformClick(αφμ.Properties.Buttons(0))
            ' For a known ΑΦΜ the lookup fills name and address from the registry's answer; the
            ' tax office, profession, postcode and city it fills as well are checked after saving.
            Assert.Equal("ΠΑΠΑΔΟΠΟΥΛΟΣ ΓΕΩΡΓΙΟΣ ΤΟΥ ΝΙΚΟΛΑΟΥ", Στοιχείο(Of TextEdit)(φόρμα, "ΕπωνυμίαTextEdit").Text)
            Assert.Equal("ΔΟΚΙΜΩΝ 5", Στοιχείο(Of TextEdit)(φόρμα, "ΔιεύθυνσηTextEdit").Text)
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
            Assert.Equal(DialogResult.OK, φόρμα.DialogResult)
        End Using

        Assert.Equal("ΠΑΠΑΔΟΠΟΥΛΟΣ ΓΕΩΡΓΙΟΣ ΤΟΥ ΝΙΚΟΛΑΟΥ", Εκτέλεσε("SELECT Επωνυμία FROM Συναλλασσόμενοι WHERE id = @p0", νέο))
        Assert.Equal("800765439", Εκτέλεσε("SELECT ΑΦΜ FROM Συναλλασσόμενοι WHERE id = @p0", νέο))
        Assert.Equal("Α΄ ΠΑΤΡΩΝ", Εκτέλεσε("SELECT ΔΟΥ FROM Συναλλασσόμενοι WHERE id = @p0", νέο))
        Assert.Equal("ΗΛΕΚΤΡΙΚΕΣ ΕΓΚΑΤΑΣΤΑΣΕΙΣ", Εκτέλεσε("SELECT Επάγγελμα FROM Συναλλασσόμενοι WHERE id = @p0", νέο))
        Assert.Equal("26221", Εκτέλεσε("SELECT ΤΚ FROM Συναλλασσόμενοι WHERE id = @p0", νέο))
        Assert.Equal("ΠΑΤΡΑ", Εκτέλεσε("SELECT Πόλη FROM Συναλλασσόμενοι WHERE id = @p0", νέο))
    End Sub

    <Fact>
    Public Sub ΔιαγράφεταιΜόνοΧωρίςΠαραστατικά()
        ' The first party has a document and the second none; both go through the same delete on
        ' their own card.
        Dim μεΠαραστατικά As Guid = Συναλλασσόμενος("ΔΜ" & Αριθμός, "Με παραστατικά")
        Γραμμή("Παραστατικά", "ΣυναλλασσόμενοςGUID, ΗμερομηνίαΠαραστατικού", μεΠαραστατικά, New Date(2020, 1, 10))
        Dim χωρίς As Guid = Συναλλασσόμενος("ΔΧ" & Αριθμός, "Χωρίς παραστατικά")
        Dim τίτλοι As New List(Of String)

        ' The delete confirmation is answered Yes; for the party with documents the handler arms a
        ' second answer only then, since the first watcher stops at its first match and would not
        ' see the later box.
        For Each id In {μεΠαραστατικά, χωρίς}
            Using φόρμα As New Synal(Σύνδεση, id, False)
                φόρμα.Show()
                ΌτανΑνοίξει(Function(φ) φ.Modal AndAlso φ.GetType().Name.Contains("MessageBox"),
                            Sub(φ)
                                τίτλοι.Add(φ.Text)
                                φ.DialogResult = DialogResult.Yes
                                ' A second box tells why a party with documents stays.
                                If id = μεΠαραστατικά Then ΑπάντησεΣτοΜήνυμα(DialogResult.OK, τίτλοι)
                            End Sub)
                Κουμπί(φόρμα, "ΔιαγραφήToolStripButton").PerformClick()
            End Using
        Next

        ' Two confirmations plus the extra box for the party with documents give three titles, all
        ' Διαγραφή.
        Assert.Equal({"Διαγραφή", "Διαγραφή", "Διαγραφή"}, τίτλοι)

        ' Only the party without documents is gone.
        Assert.Equal(1, CInt(Εκτέλεσε("SELECT COUNT(*) FROM Συναλλασσόμενοι WHERE id = @p0", μεΠαραστατικά)))
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM Συναλλασσόμενοι WHERE id = @p0", χωρίς)))
    End Sub

End Class

''' <summary>
''' Checks the movements form SynalKinisi over a date range: the balance carried in from before the
''' range, the running balance per document, and the items those documents moved.
''' </summary>
Public Class ΚαρτέλαΚινήσεωνΣυναλλασσομένου
    Inherits Βάση

    <Fact>
    Public Sub ΠαραστατικάΜεΠροοδευτικόΥπόλοιποΚαιΕίδη()
        Dim πελάτης As Guid = Συναλλασσόμενος("ΚΙ" & Αριθμός, "Πελάτης κινήσεων")
        ' The invoice type points at this row through ΕπιρεάζειGUID; it carries quantity −1, party
        ' debit 1 and credit 0.
        Dim επίδραση As Guid = Γραμμή("ΠαραστατικάΠαράμετροιΕπιρεάζουν", "Ποσότητα, ΣυναλλασΧρέωση, ΣυναλλασΠίστωση", -1, 1, 0)
        Dim τιμολόγιο As Guid = Γραμμή("ΠαραστατικάΠαράμετροι", "Κωδικός, Περιγραφή, ΕπιρεάζειGUID", "ΤΠ", "Τιμολόγιο πώλησης", επίδραση)
        Dim είσπραξη As Guid = Γραμμή("ΠαραστατικάΠαράμετροι", "Κωδικός, Περιγραφή", "ΑΕ", "Απόδειξη είσπραξης")
        ' Unlike the class-level helper of the other test file, this local one also sets the
        ' document type and number.
        Dim Παραστατικό = Function(τύπος As Guid, ημέρα As Date, αριθμός As Integer, είδη As Decimal, χρήματα As Decimal, χρέωση As Integer, πίστωση As Integer, ακυρωμένο As Boolean) _
            Γραμμή("Παραστατικά", "ΚωδικόςΠαραστατικούGUID, ΣυναλλασσόμενοςGUID, ΗμερομηνίαΠαραστατικού, Αριθμός, Παραστατικό, ΑξίαΚίνησηςΕιδών, ΑξίαΚίνησηςΧρηματ, ΣυντΧρεώσηςΣυναλ, ΣυντΠίστωσηςΣυναλ, ΕίναιΑκυρωμένο",
                   τύπος, πελάτης, ημέρα, αριθμός, "ΤΠ", είδη, χρήματα, χρέωση, πίστωση, ακυρωμένο)
        Παραστατικό(τιμολόγιο, New Date(2020, 1, 10), 1, 100D, 0D, 1, 0, False)
        ' The second invoice's id is kept because the item movement below hangs on it.
        Dim δεύτερο As Guid = Παραστατικό(τιμολόγιο, New Date(2020, 2, 5), 2, 50D, 0D, 1, 0, False)
        Παραστατικό(είσπραξη, New Date(2020, 3, 1), 3, 0D, 30D, 0, 1, False)
        Παραστατικό(τιμολόγιο, New Date(2020, 3, 1), 4, 999D, 0D, 1, 0, True)
        Παραστατικό(τιμολόγιο, New Date(2020, 3, 10), 5, 80D, 0D, 0, 0, False)
        Παραστατικό(τιμολόγιο, New Date(2020, 6, 1), 6, 7D, 0D, 1, 0, False)
        Dim είδος As Guid = Γραμμή("Είδη", "Κωδικός, Περιγραφή", "ΣΕ" & Αριθμός, "Είδος πελάτη")
        Γραμμή("ΚινήσειςΕιδών", "ΠαραστατικόGUID, ΕίδουςGUID, Ποσότητα, Αξία", δεύτερο, είδος, 5D, 50D)

        ' The range from the start of February to the end of March is set before Show, and the
        ' asserts read the grids right after it.
        Using φόρμα As New SynalKinisi(Σύνδεση, πελάτης)
            Στοιχείο(Of DateEdit)(φόρμα, "ΑπόDateEdit").EditValue = New Date(2020, 2, 1)
            Στοιχείο(Of DateEdit)(φόρμα, "ΈωςDateEdit").EditValue = New Date(2020, 3, 31)
            φόρμα.Show()
            Dim κινήσεις As GridView = DirectCast(Στοιχείο(Of GridControl)(φόρμα, "ΚίνησηGridControl").MainView, GridView)
            ' Only the January invoice of 100 lies before the range, so it is the carried balance.
            Assert.Equal(100D, CDec(Στοιχείο(Of TextEdit)(φόρμα, "ΠροηγούμενοΥπόλοιποTextEdit").EditValue))
            ' Inside the range, the cancelled 999 and the 80 with both coefficients 0 are expected
            ' to be left out and the June invoice lies after it, leaving the February invoice and
            ' the March receipt.
            Assert.Equal(2, κινήσεις.RowCount)
            Assert.Equal("Τιμολόγιο πώλησης", κινήσεις.GetRowCellValue(0, "Περιγραφή κίνησης"))
            ' Running balance: 100 + 50 = 150, then 150 − 30 = 120 on the receipt's row.
            Assert.Equal(150D, CDec(κινήσεις.GetRowCellValue(0, "Προοδευτικό υπόλοιπο")))
            Assert.Equal(30D, CDec(κινήσεις.GetRowCellValue(1, "Πίστωση")))
            Assert.Equal(120D, CDec(κινήσεις.GetRowCellValue(1, "Προοδευτικό υπόλοιπο")))
            Dim είδη As GridView = DirectCast(Στοιχείο(Of GridControl)(φόρμα, "ΣυναλλΕίδηGridControl").MainView, GridView)
            ' Only the second invoice has an item movement, so a single row with quantity 5 and
            ' value 50.
            Assert.Equal(1, είδη.RowCount)
            Assert.Equal(5D, CDec(είδη.GetRowCellValue(0, "Ποσότητα")))
            Assert.Equal(50D, CDec(είδη.GetRowCellValue(0, "Αξία")))
        End Using
        ' The scratch rows stayed inside the window's transaction.
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM _tmp WHERE ΣυναλλασσόμενοςGUID = @p0", πελάτης)))
    End Sub

End Class
