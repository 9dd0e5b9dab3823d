Imports PelvaBex

''' <summary>
''' Calls the document service classes directly, without forms, on documents built by the Βάση
''' helpers, and checks the rows they leave in the database. ParastClassUtils is created over the
''' connection, sometimes with a type and a document id that shape numbering, and is disposed after
''' each use. ParastClass loads and saves a header found by a SQL condition, while KinEidClass and
''' KinEidClassUtils work on a single line. The tests cover cancellation numbered from its own
''' counter, next document numbers, deletion that reopens the source order, header totals recomputed
''' from lines, record saving, and line helpers for VAT, stock and unit.
''' </summary>
Public Class ΥπηρεσίεςΠαραστατικών
    Inherits Βάση

    <Fact>
    Public Sub ΑκύρωσηΜεΑριθμόΑκυρωτικούΚαιΤηνΕίσπραξή()
        Dim τύπος = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        ' A cancellation counter ΑΚ starting at 0 is attached to the sales type, so the first
        ' cancellation is numbered ΑΚ000001.
        Dim ακυρωτικά = Γραμμή("Αριθμητές", "Κωδικός, Αριθμός", "ΑΚ", 0)
        Εκτέλεσε("UPDATE ΠαραστατικάΠαράμετροι SET ΚωδικόςΑριθμητήΑκυρωτικούGUID = @p1 WHERE id = @p0", τύπος, ακυρωτικά)
        Dim πελάτης = ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός)
        Dim id = ΠαραστατικόΜε(τύπος, 1, πελάτης, ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα", 10D), 2D)
        ' A bare receipt row for the party with 24.8 payable, the sale's 2 × 10 plus 24% VAT,
        ' linked to the sale as its receipt.
        Dim είσπραξη = Γραμμή("Παραστατικά", "ΣυναλλασσόμενοςGUID, Πληρωτέο", πελάτης, 24.8D)
        Εκτέλεσε("UPDATE Παραστατικά SET ΣχετικήΕίσπραξηΠληρωμήΠαρGUID = @p1 WHERE id = @p0", id, είσπραξη)

        Using υπηρεσίες As New ParastClassUtils(Σύνδεση)
            ' Returns True once the sale is cancelled; the effects are read after the service is
            ' disposed.
            Assert.True(υπηρεσίες.ΑκύρωσεΤοΠαραστατικό(id))
        End Using

        Assert.True(CBool(Εκτέλεσε("SELECT ΕίναιΑκυρωμένο FROM Παραστατικά WHERE id = @p0", id)))
        ' Cancelling took the counter from 0 to 1.
        Assert.Equal("ΑΚ000001", Εκτέλεσε("SELECT ΑκυρωτικόΠαραστατικό FROM Παραστατικά WHERE id = @p0", id))
        Assert.Equal(Date.Today, CDate(Εκτέλεσε("SELECT ΗμερομηνίαΑκυρωτικού FROM Παραστατικά WHERE id = @p0", id)))
        Assert.True(CBool(Εκτέλεσε("SELECT Ακυρωμένο FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0", id)))
        ' The linked receipt is cancelled along with the sale.
        Assert.True(CBool(Εκτέλεσε("SELECT ΕίναιΑκυρωμένο FROM Παραστατικά WHERE id = @p0", είσπραξη)))
        ' The next cancellation of the same counter takes the next number.
        Using υπηρεσίες As New ParastClassUtils(Σύνδεση)
            ' With the counter now at 1, the next cancellation gets 2; the method takes the
            ' document's id as text.
            Assert.Equal(2, υπηρεσίες.ΝέοςΑριθμόςΑκυρωτικού(id.ToString()))
        End Using
    End Sub

    <Fact>
    Public Sub ΕπόμενοςΑριθμόςΑπόΤονΑριθμητή()
        Dim τύπος = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        Εκτέλεσε("UPDATE Αριθμητές SET Αριθμός = 100 WHERE id = (SELECT ΚωδικόςΑριθμητήGUID FROM ΠαραστατικάΠαράμετροι WHERE id = @p0)", τύπος)
        ' With the type's counter set to 100 and no document above it, the service built for the
        ' type offers 101, formatted as ΤΠ000101.
        Using υπηρεσίες As New ParastClassUtils(Σύνδεση, τύπος)
            Assert.Equal("ΤΠ000101", υπηρεσίες.ΦερεΝεοΠαραστατικο())
        End Using
        ' A document numbered 150 now exists, above the counter.
        Dim id = ΠαραστατικόΜε(τύπος, 150, ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός), ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα", 10D), 1D)
        Using υπηρεσίες As New ParastClassUtils(Σύνδεση, τύπος)
            ' The next number is the higher of the counter and the highest existing number, plus
            ' one: 150 + 1 = 151.
            Assert.Equal(151, υπηρεσίες.ΦερεΝέοςΑριθμόςΠαραστατικού())
        End Using
        ' The document being numbered does not count itself.
        Using υπηρεσίες As New ParastClassUtils(Σύνδεση, τύπος, id)
            ' Built with document 150's own id, the service leaves that document out, so only the
            ' counter counts: 100 + 1 = 101.
            Assert.Equal(101, υπηρεσίες.ΦερεΝέοςΑριθμόςΠαραστατικού())
        End Using
    End Sub

    <Fact>
    Public Sub ΔιαγραφήΞαναβάζειΤηνΠηγήΣεΕκκρεμότητα()
        ' An order type with all three factors at 0 and a sales type; both documents below hold 4
        ' of the same item.
        Dim παραγγελίες = ΤύποςΠαραστατικού("20.01 Παραγγελίες", "ΠΑ", 0, 0, 0)
        Dim πωλήσεις = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        Dim πελάτης = ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός)
        Dim είδος = ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα", 10D)
        Dim παραγγελία = ΠαραστατικόΜε(παραγγελίες, 1, πελάτης, είδος, 4D)
        ' The invoice is tied to the order through a transformation row from the order's line to
        ' its own, 4 of 4 items, queued for deletion by the invoice id.
        Dim τιμολόγιο = ΠαραστατικόΜε(πωλήσεις, 1, πελάτης, είδος, 4D)
        ' The invoice carried out the whole order and has a receipt with its money line.
        ΣβήσεΣτοΤέλος("ΚινήσειςΕιδώνΜετασχηματισμοί", "ΝέουΠαραστατικούGUID", τιμολόγιο)
        Γραμμή("ΚινήσειςΕιδώνΜετασχηματισμοί", "ΑπόΚινήσειςΕιδώνGUID, ΣεΚινήσειςΕιδώνGUID, ΝέουΠαραστατικούGUID, Ποσότητα, ΠοσότηταΠροσωρινή",
               Εκτέλεσε("SELECT id FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0", παραγγελία),
               Εκτέλεσε("SELECT id FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0", τιμολόγιο), τιμολόγιο, 4, 4)
        ' A receipt for the invoice's 49.6, that is 4 × 10 plus 24% VAT, with one money line of
        ' the same amount, linked as the invoice's receipt.
        Dim είσπραξη = Γραμμή("Παραστατικά", "ΣυναλλασσόμενοςGUID, Πληρωτέο", πελάτης, 49.6D)
        Dim χρήματα = Γραμμή("ΧρήματαΚινήσεις", "ΠαραστατικόGUID, Αξία", είσπραξη, 49.6D)
        Εκτέλεσε("UPDATE Παραστατικά SET ΣχετικήΕίσπραξηΠληρωμήΠαρGUID = @p1 WHERE id = @p0", τιμολόγιο, είσπραξη)

        Using υπηρεσίες As New ParastClassUtils(Σύνδεση)
            ' The order cannot be deleted while an invoice carries it out.
            Assert.False(υπηρεσίες.ΜπορώΝαΔιαγράψω(παραγγελία))
            Assert.True(υπηρεσίες.ΜπορώΝαΔιαγράψω(τιμολόγιο))
            ' Deleting the invoice returns True and frees the order for deletion.
            Assert.True(υπηρεσίες.ΔιαγραφηΠαραστατικου(τιμολόγιο))
            Assert.True(υπηρεσίες.ΜπορώΝαΔιαγράψω(παραγγελία))
        End Using

        ' Gone: the invoice and receipt headers, the invoice lines, the receipt's money line and
        ' the transformation rows.
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM Παραστατικά WHERE id IN (@p0, @p1)", τιμολόγιο, είσπραξη)))
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0", τιμολόγιο)))
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM ΧρήματαΚινήσεις WHERE id = @p0", χρήματα)))
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM ΚινήσειςΕιδώνΜετασχηματισμοί WHERE ΝέουΠαραστατικούGUID = @p0", τιμολόγιο)))
        ' The order is pending again now that nothing carries it out.
        Assert.True(CBool(Εκτέλεσε("SELECT ΣεΕκκρεμότητα FROM Παραστατικά WHERE id = @p0", παραγγελία)))
    End Sub

    <Fact>
    Public Sub ΣύνολαΕπικεφαλίδαςΑπόΤιςΓραμμές()
        Dim τύπος = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        Dim id = ΠαραστατικόΜε(τύπος, 1, ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός), ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα", 10D), 2D)
        Εκτέλεσε("UPDATE ΚινήσειςΕιδών SET Ποσότητα = 5, Αξία = 50, ΑξίαΦΠΑ = 12, ΤελικήΑξία = 62 WHERE ΠαραστατικόGUID = @p0", id)
        ' The line was changed to 5 items, 50 net, 12 VAT and 62 total directly in the database,
        ' leaving the header stale; the service recomputes the header from the lines.
        Using υπηρεσίες As New ParastClassUtils(Σύνδεση)
            υπηρεσίες.ΥπολογισεΑθροισματαΑπόΕίδη(id)
        End Using
        ' Total quantity, net value and payable now follow the line: 5, 50 and 62.
        Assert.Equal(5D, CDec(Εκτέλεσε("SELECT ΣυνολικήΠοσότητα FROM Παραστατικά WHERE id = @p0", id)))
        Assert.Equal(50D, CDec(Εκτέλεσε("SELECT ΚαθαρήΑξία FROM Παραστατικά WHERE id = @p0", id)))
        Assert.Equal(62D, CDec(Εκτέλεσε("SELECT Πληρωτέο FROM Παραστατικά WHERE id = @p0", id)))
    End Sub

    <Fact>
    Public Sub ΕγγραφήΠαραστατικούΚαιΓραμμής()
        Dim τύπος = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        Dim είδος = ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα", 10D)
        Dim id = ΠαραστατικόΜε(τύπος, 9, ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός), είδος, 2D)
        ' The document found by a condition, as 007 looks for a receipt's document; a change saved.
        Using παραστατικό As New ParastClass(Σύνδεση, String.Format("Παραστατικό = 'ΤΠ000009' AND ΚωδικόςΠαραστατικούGUID = '{0}'", τύπος))
            ' Exactly one header matched the condition.
            Assert.Equal(1, παραστατικό.ΠληθοςΕγγραφων())
            Assert.Equal(id, παραστατικό.id)
            ' 2 × 10 = 20 net plus 24% VAT of 4.8.
            Assert.Equal(24.8D, παραστατικό.Πληρωτέο)
            παραστατικό.Παρατήρηση = "Παράδοση Δευτέρα"
            Assert.True(παραστατικό.Αποθηκευση())
        End Using
        Assert.Equal("Παράδοση Δευτέρα", Εκτέλεσε("SELECT Παρατήρηση FROM Παραστατικά WHERE id = @p0", id))

        ' A new line added to the document.
        Dim γραμμή = Guid.NewGuid()
        ' The new line is set up in this order: ΝεαΕγγραφηΕναρξη starts the record, the fields are
        ' set, ΝεαΕγγραφηΤελος ends it and Αποθηκευση writes it.
        Using κίνηση As New KinEidClass(Σύνδεση, Guid.Empty)
            κίνηση.ΝεαΕγγραφηΕναρξη()
            κίνηση.id = γραμμή
            κίνηση.ΠαραστατικόGUID = id
            κίνηση.ΕίδουςGUID = είδος
            κίνηση.Ποσότητα = 3D
            κίνηση.Τιμή = 10D
            Assert.True(κίνηση.ΝεαΕγγραφηΤελος())
            Assert.True(κίνηση.Αποθηκευση())
        End Using
        ' Reloaded by the chosen id, the line holds the quantity and document written above.
        Using κίνηση As New KinEidClass(Σύνδεση, γραμμή)
            Assert.Equal(3D, κίνηση.Ποσότητα)
            Assert.Equal(id, κίνηση.ΠαραστατικόGUID)
        End Using
    End Sub

    <Fact>
    Public Sub ΒοηθήματαΓραμμής()
        Dim πωλήσεις = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        Dim αγορές = ΤύποςΠαραστατικού("40.01 Αγορές", "ΤΑ", 1, 0, 1)
        Dim πελάτης = ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός)
        Dim είδος = ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα", 10D)
        ΠαραστατικόΜε(αγορές, 1, πελάτης, είδος, 10D)
        ' A purchase of 10 comes before this sale of 3; the two sales added below are a cancelled
        ' one of 1 and one of 2 dated five days ahead.
        Dim πώληση = ΠαραστατικόΜε(πωλήσεις, 1, πελάτης, είδος, 3D)
        ' A cancelled sale and a later one do not count on today's balance.
        Εκτέλεσε("UPDATE Παραστατικά SET ΕίναιΑκυρωμένο = 1 WHERE id = @p0", ΠαραστατικόΜε(πωλήσεις, 2, πελάτης, είδος, 1D))
        Εκτέλεσε("UPDATE Παραστατικά SET ΗμερομηνίαΠαραστατικού = @p1 WHERE id = @p0", ΠαραστατικόΜε(πωλήσεις, 3, πελάτης, είδος, 2D), Date.Today.AddDays(5))
        ' The sale's only line, on which the helpers are built.
        Dim γραμμή = CType(Εκτέλεσε("SELECT id FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0", πώληση), Guid)

        Using βοηθήματα As New KinEidClassUtils(Σύνδεση, γραμμή)
            ' The item's VAT rate is 24%.
            Assert.Equal(24D, βοηθήματα.ΦερεΠοσοστοΦΠΑ())
            ' Stock today: 10 bought − 3 sold = 7; the cancelled 1 and the future-dated 2 are left
            ' out.
            Assert.Equal(7D, βοηθήματα.ΦερεΥπολοιποΕιδουςΤηνΗμερομηνια(είδος, Date.Today))
            ' The base unit comes from the line's item.
            Assert.Equal("Τεμ", βοηθήματα.ΦερεΒασικήΠεριγραφήΜονΜέτρησηςΑπό_idKinEid())
        End Using
    End Sub

End Class
