Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports TortaVex
Imports Xunit

Public Class ΚαρτέλαΕίδους
    Inherits Βάση

    <Fact>
    Public Sub ΑποθηκεύειΤαΠεδίαΤουΕίδους()
        Dim κωδικός As String = "ΚΡ" & Αριθμός
        Dim id As Guid = Γραμμή("Είδη", "Κωδικός, Περιγραφή", κωδικός, "Παλιά περιγραφή")
        ' Saving adds a row for this unit among the item's units, so those rows are registered for
        ' deletion by the item's id.
        Dim μονάδα As Guid = Γραμμή("ΕίδηΜονΜέτρ", "Περιγραφή", "Τεμ" & Αριθμός)
        ΣβήσεΣτοΤέλος("ΕίδηΕναλλΜΜ", "idΕίδους", id)

        ' False opens the existing item; the tests below pass True with an id not yet saved.
        Using φόρμα As New Eidos(Σύνδεση, id, False)
            φόρμα.Show()
            Assert.Equal(κωδικός, Στοιχείο(Of TextEdit)(φόρμα, "ΚωδικόςTextEdit").Text)
            Γράψε(φόρμα, "ΠεριγραφήTextEdit", "Νέα περιγραφή")
            Γράψε(φόρμα, "ΤιμήΠώλησηςΛCalcEdit", 12.5D)
            Γράψε(φόρμα, "ΜονάδαΜέτρησηςGUIDLookUpEdit", μονάδα)
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
            ' The save's DialogResult is checked before the rows are read back.
            Assert.Equal(DialogResult.OK, φόρμα.DialogResult)
        End Using

        Assert.Equal("Νέα περιγραφή", Εκτέλεσε("SELECT Περιγραφή FROM Είδη WHERE id = @p0", id))
        ' CDec, because the scalar comes back as Object.
        Assert.Equal(12.5D, CDec(Εκτέλεσε("SELECT ΤιμήΠώλησηςΛ FROM Είδη WHERE id = @p0", id)))
        ' The base unit got its row among the item's units.
        Assert.Equal(μονάδα, Εκτέλεσε("SELECT idΜονάδας FROM ΕίδηΕναλλΜΜ WHERE idΕίδους = @p0 AND Βασική = 1", id))
    End Sub

    ''' <summary>Item codes are numbered to the given length while the test runs.</summary>
    Private Sub ΜήκοςΚωδικών(μήκος As Integer)
        ' Every AppParams row's id and current length are kept first, so the cleanup restores each
        ' row's own value instead of one value for all rows.
        Dim παλιά As New List(Of Object())
        Using cn As New System.Data.SqlClient.SqlConnection(Σύνδεση), cmd As New System.Data.SqlClient.SqlCommand("SELECT id, ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών FROM AppParams", cn)
            cn.Open()
            Using r = cmd.ExecuteReader()
                While r.Read()
                    παλιά.Add({r(0), r(1)})
                End While
            End Using
        End Using
        Εκτέλεσε("UPDATE AppParams SET ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών = @p0", μήκος)
        ΣτοΤέλος(Sub() παλιά.ForEach(Sub(π) Εκτέλεσε("UPDATE AppParams SET ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών = @p1 WHERE id = @p0", π(0), π(1))))
    End Sub

    <Fact>
    Public Sub ΝέοΕίδοςΠαίρνειΤονΕπόμενοΚωδικό()
        ' Codes are numbered to 9 digits; the highest code of that length here is 999999990.
        ΜήκοςΚωδικών(9)
        Γραμμή("Είδη", "Κωδικός, Περιγραφή", "999999990", "Τελευταίο")
        ' The id is made here and its deletion registered before the form saves a row under it.
        Dim νέο As Guid = Guid.NewGuid()
        ΣβήσεΣτοΤέλος("Είδη", "id", νέο)

        ' True opens the form for a new item with this id.
        Using φόρμα As New Eidos(Σύνδεση, νέο, True)
            φόρμα.Show()
            ' The form proposes 999999990 + 1 = 999999991 before anything is typed.
            Assert.Equal("999999991", Στοιχείο(Of TextEdit)(φόρμα, "ΚωδικόςTextEdit").Text)
            Γράψε(φόρμα, "ΠεριγραφήTextEdit", "Νέο είδος " & Αριθμός)
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
            Assert.Equal(DialogResult.OK, φόρμα.DialogResult)
        End Using

        Assert.Equal("999999991", Εκτέλεσε("SELECT Κωδικός FROM Είδη WHERE id = @p0", νέο))
        Assert.Equal("Νέο είδος " & Αριθμός, Εκτέλεσε("SELECT Περιγραφή FROM Είδη WHERE id = @p0", νέο))
    End Sub

    <Fact>
    Public Sub ΚωδικόςΜεΕρωτηματικόΓίνεταιΟΕπόμενοςΤουΠροθέματος()
        ΜήκοςΚωδικών(9)
        ' Αριθμός always has eight digits, so Substring(4) keeps its last four: 00123456 gives the
        ' prefix Χ3456.
        Dim πρόθεμα As String = "Χ" & Αριθμός.Substring(4)
        Γραμμή("Είδη", "Κωδικός", πρόθεμα & "0041")
        Dim νέο As Guid = Guid.NewGuid()
        ΣβήσεΣτοΤέλος("Είδη", "id", νέο)

        Using φόρμα As New Eidos(Σύνδεση, νέο, True)
            φόρμα.Show()
            Γράψε(φόρμα, "ΚωδικόςTextEdit", πρόθεμα & "?")
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
        End Using

        ' The trailing ? becomes the number after the prefix's highest code: Χ34560041 leads to
        ' Χ34560042. That is five prefix characters and four digits, nine in all, the length set
        ' above.
        Assert.Equal(πρόθεμα & "0042", Εκτέλεσε("SELECT Κωδικός FROM Είδη WHERE id = @p0", νέο))
    End Sub

    ''' <summary>With the parameters' row as the schema ships it (no length set here), two new items typed "Ι?" get successive codes.</summary>
    <Fact>
    Public Sub ΔεύτεροΕίδοςΜεΕρωτηματικόΠαίρνειΤονΕπόμενοΚωδικό()
        ' Each call creates one item through the form with code Ι? and returns the code the
        ' database stored for it.
        Dim Νέο = Function() As String
                      Dim id As Guid = Guid.NewGuid()
                      ΣβήσεΣτοΤέλος("Είδη", "id", id)
                      Using φόρμα As New Eidos(Σύνδεση, id, True)
                          φόρμα.Show()
                          Γράψε(φόρμα, "ΚωδικόςTextEdit", "Ι?")
                          Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
                          Assert.Equal(DialogResult.OK, φόρμα.DialogResult)
                      End Using
                      Return CStr(Εκτέλεσε("SELECT Κωδικός FROM Είδη WHERE id = @p0", id))
                  End Function
        Dim πρώτος As String = Νέο()
        ' No length is set here, so only the shape is checked: Ι and four digits, whatever codes
        ' already exist.
        Assert.Matches("^Ι[0-9]{4}$", πρώτος)
        ' The second call must get the first number plus one, still four digits: Ι0007 would be
        ' followed by Ι0008.
        Assert.Equal("Ι" & (CInt(πρώτος.Substring(1)) + 1).ToString("0000"), Νέο())
    End Sub

End Class

Public Class ΚίνησηΕίδους
    Inherits Βάση

    <Fact>
    Public Sub ΔείχνειΤιςΓραμμέςΜεΠροοδευτικόΥπόλοιπο()
        Dim είδος As Guid = Γραμμή("Είδη", "Κωδικός, Περιγραφή", "ΚΙ" & Αριθμός, "Είδος κίνησης")
        Dim πελάτης As Guid = Γραμμή("Συναλλασσόμενοι", "Επωνυμία, ΑΦΜ", "Πελάτης " & Αριθμός, "123456789")
        Dim τύπος As Guid = Γραμμή("ΠαραστατικάΠαράμετροι", "Κωδικός, Περιγραφή", "ΤΔΑ", "Τιμολόγιο")
        Dim Παραστατικό = Function(ημέρα As Date, αριθμός As Integer) Γραμμή("Παραστατικά",
            "Αριθμός, ΗμερομηνίαΠαραστατικού, Παραστατικό, ΚωδικόςΠαραστατικούGUID, ΣυναλλασσόμενοςGUID", αριθμός, ημέρα, "ΤΔΑ", τύπος, πελάτης)
        ' Every line is priced at 2, so its value is quantity × 2. The flags make it a debit or a
        ' credit of quantity.
        Dim Γραμμή_ = Function(παρ As Guid, ποσότητα As Decimal, χρέωση As Integer, πίστωση As Integer) Γραμμή("ΚινήσειςΕιδών",
            "ΠαραστατικόGUID, ΕίδουςGUID, Ποσότητα, Τιμή, Αξία, ΣυντΧρεώσηςΠοσότητας, ΣυντΠίστωσηςΠοσότητας", παρ, είδος, ποσότητα, 2D, ποσότητα * 2, χρέωση, πίστωση)
        Γραμμή_(Παραστατικό(New Date(2020, 1, 10), 1), 10, 1, 0)
        Γραμμή_(Παραστατικό(New Date(2020, 3, 5), 2), 5, 1, 0)
        Γραμμή_(Παραστατικό(New Date(2020, 4, 20), 3), 3, 0, 1)
        Γραμμή_(Παραστατικό(New Date(2020, 9, 1), 4), 100, 1, 0)

        ' The period is set on the date editors before Show, so both dates are there when the form
        ' loads.
        Using φόρμα As New EidosKinisi(Σύνδεση, είδος)
            Στοιχείο(Of DateEdit)(φόρμα, "ΑπόDateEdit").EditValue = New Date(2020, 2, 1)
            Στοιχείο(Of DateEdit)(φόρμα, "ΈωςDateEdit").EditValue = New Date(2020, 4, 20)
            φόρμα.Show()
            Dim πίνακας As GridView = DirectCast(Στοιχείο(Of GridControl)(φόρμα, "ΕίδηΚίνησηGridControl").MainView, GridView)
            ' Only the March and April lines fall between 1 February and 20 April; January is
            ' before the period and September after it.
            Assert.Equal(2, πίνακας.RowCount)
            ' The opening balance is the 10 debited on 10 January, before the period.
            Assert.Equal(10D, CDec(Στοιχείο(Of TextEdit)(φόρμα, "ΠροηγούμενοΥπόλοιποTextEdit").EditValue))
            ' Running balance: 10 + 5 = 15 after the March debit, then 15 − 3 = 12 after the April
            ' credit. The 100 in September is never counted.
            Assert.Equal(15D, CDec(πίνακας.GetRowCellValue(0, "ΠοοδευτικόΥπόλοιπο")))
            Assert.Equal(12D, CDec(πίνακας.GetRowCellValue(1, "ΠοοδευτικόΥπόλοιπο")))
            Assert.Equal(3D, CDec(πίνακας.GetRowCellValue(1, "ΠίστωσηΠοσότητα")))
            ' The customer's name and the document kind's description come from the document row
            ' each line belongs to.
            Assert.Equal("Πελάτης " & Αριθμός, πίνακας.GetRowCellValue(0, "Επωνυμία"))
            Assert.Equal("Τιμολόγιο", πίνακας.GetRowCellValue(0, "Περιγραφή"))
        End Using
        ' The scratch rows stayed inside the window's transaction.
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM _tmp WHERE ΕίδουςGUID = @p0", είδος)))
    End Sub

End Class
