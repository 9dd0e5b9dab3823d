Imports TortaVex
Imports Xunit

Public Class ΒοηθητικάΕιδών
    Inherits Βάση

    <Fact>
    Public Sub ΥπόλοιπαΦΠΑΚαιΔιαγραφή()
        Dim κλάση As Guid = Γραμμή("ΕίδηΚλάσηΦΠΑ", "Περιγραφή", "Κανονικός " & Αριθμός)
        Dim κατηγορία As Guid = Γραμμή("ΣυναλΚατΦΠΑ", "Περιγραφή", "Κανονικό " & Αριθμός)
        Γραμμή("ΕίδηΚατΦΠΑ", "ΣυναλΚατΦΠΑ, ΕίδηΚλάσηΦΠΑ, Ποσοστό", κατηγορία, κλάση, 24)
        ' The VAT rate is reached through the item's class: 24 is stored for this class under this
        ' category.
        Dim είδος As Guid = Γραμμή("Είδη", "Κωδικός, ΚλάσηΦΠΑGUID", "ΒΘ" & Αριθμός, κλάση)
        ' Each movement's flags say which total its quantity counts toward: debit, credit, pending
        ' sale order or pending purchase order. The last argument marks the movement cancelled.
        Dim Κίνηση = Sub(ποσότητα As Decimal, χρέωση As Integer, πίστωση As Integer, πώληση As Integer, αγορά As Integer, ακυρωμένο As Boolean)
                         Γραμμή("ΚινήσειςΕιδών", "ΕίδουςGUID, Ποσότητα, ΣυντΧρεώσηςΠοσότητας, ΣυντΠίστωσηςΠοσότητας, ΣυντΠοσότΠαραγγΠωλ, ΣυντΠοσότΠαραγγΑγο, Ακυρωμένο",
                                είδος, ποσότητα, χρέωση, πίστωση, πώληση, αγορά, ακυρωμένο)
                     End Sub
        Κίνηση(10, 1, 0, 0, 0, False)
        Κίνηση(4, 0, 1, 0, 0, False)
        Κίνηση(3, 0, 0, 1, 0, False)
        Κίνηση(7, 0, 0, 0, 1, False)
        Κίνηση(50, 1, 0, 0, 0, True)
        Dim χωρίςΚινήσεις As Guid = Γραμμή("Είδη", "Κωδικός", "ΒΧ" & Αριθμός)

        Using βοηθητικά As New EidosClassUtils(Σύνδεση, είδος)
            ' The default member takes item and category and gives the rate stored for them, 24
            ' here.
            Assert.Equal(24D, βοηθητικά(είδος, κατηγορία))
            ' From the rows above, 10 debited minus 4 credited gives 6, with the cancelled 50 left
            ' out. The 3 on sale order are reserved, so 6 − 3 leaves 3 available. The 7 on
            ' purchase order are the expected quantity.
            Assert.Equal(6D, βοηθητικά.Υπολοιπο())
            Assert.Equal(3D, βοηθητικά.ΥπολοιποΔεσμευμενο())
            Assert.Equal(3D, βοηθητικά.ΥπολοιποΔιαθεσιμο())
            Assert.Equal(7D, βοηθητικά.ΥπολοιποΑναμενομενο())
            ' An item with movements stays; one without is deleted.
            Assert.False(βοηθητικά.Διαγραφη(είδος))
            Assert.True(βοηθητικά.Διαγραφη(χωρίςΚινήσεις))
        End Using
        ' The database is checked as well as the returned flags: the item with movements has its
        ' row, and the one without has none.
        Assert.Equal(1, CInt(Εκτέλεσε("SELECT COUNT(*) FROM Είδη WHERE id = @p0", είδος)))
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM Είδη WHERE id = @p0", χωρίςΚινήσεις)))
    End Sub

    <Fact>
    Public Sub ΕγγραφήΕίδουςΔιαβάζεταιΚαιΑποθηκεύεται()
        Dim είδος As Guid = Γραμμή("Είδη", "Κωδικός, Περιγραφή, ΤιμήΠώλησηςΧ, Ανενεργό", "ΕΓ" & Αριθμός, "Πριν", 3.5D, False)

        Using εγγραφή As New eidosClass(Σύνδεση, είδος)
            ' An empty error text means the record loaded without error.
            Assert.Equal("", εγγραφή.ΛαθοςΣτοΦορτωμαDataset)
            Assert.Equal(1, εγγραφή.ΠληθοςΕγγραφων())
            Assert.Equal("ΕΓ" & Αριθμός, εγγραφή.Κωδικός)
            Assert.Equal(3.5D, εγγραφή.ΤιμήΠώλησηςΧ)
            εγγραφή.Περιγραφή = "Μετά"
            εγγραφή.Ανενεργό = True
            ' Αποθηκευση(True) must report success for the two changed fields to reach the table,
            ' as the queries below confirm.
            Assert.True(εγγραφή.Αποθηκευση(True))
        End Using

        Assert.Equal("Μετά", Εκτέλεσε("SELECT Περιγραφή FROM Είδη WHERE id = @p0", είδος))
        Assert.True(CBool(Εκτέλεσε("SELECT Ανενεργό FROM Είδη WHERE id = @p0", είδος)))
    End Sub

    <Fact>
    Public Sub ΔιαγραφήΝέαςΕγγραφήςΕίδουςΑφήνειΤηνΠρώτη()
        Dim είδος As Guid = Γραμμή("Είδη", "Κωδικός", "ΕΠ" & Αριθμός)
        ' The new record's id is chosen here so its row can be registered for deletion, even
        ' though the class inserts it.
        Dim νέο As Guid = Guid.NewGuid()
        ΣβήσεΣτοΤέλος("Είδη", "id", νέο)

        Using εγγραφή As New eidosClass(Σύνδεση, είδος)
            εγγραφή.ΝεαΕγγραφηΕναρξη()
            εγγραφή.id = νέο
            εγγραφή.Κωδικός = "ΕΝ" & Αριθμός
            ' The new record is finished, then the current record is deleted and saved. The counts
            ' below show that the new one was removed and the loaded one kept.
            Assert.True(εγγραφή.ΝεαΕγγραφηΤελος())
            εγγραφή.ΔιαγραφήΤρέχουσαςΕγγραφής()
            Assert.True(εγγραφή.Αποθηκευση())
        End Using

        Assert.Equal(1, CInt(Εκτέλεσε("SELECT COUNT(*) FROM Είδη WHERE id = @p0", είδος)))
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM Είδη WHERE id = @p0", νέο)))
    End Sub

End Class
