Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports PelvaBex

''' <summary>
''' Tests the context menu of a document's lines grid. Each test builds types, a party, an item and
''' documents, opens one document in the form for change, focuses a line and clicks a menu entry
''' through Μενού. Dialogs opened by the click are handled by actions registered beforehand with
''' ΌτανΑνοίξει, and message boxes by answers queued with Απάντησε, so both must be set before the
''' click. Results are read from the focused row, from Μηνύματα, or from the database after the form
''' is disposed.
''' </summary>
Public Class ΜενούΓραμμής
    Inherits Βάση

    Private Shared Function Γραμμές(φόρμα As Form) As GridView
        ' The lines grid is found by its designer name. The cast fails if its main view is not a
        ' GridView.
        Return DirectCast(Στοιχείο(Of GridControl)(φόρμα, "ΚινήσειςΕιδώνGridControl").MainView, GridView)
    End Function

    ''' <summary>
    ''' A line takes its price and discount from an earlier sale, then takes its quantity from the
    ''' item's available stock.
    ''' </summary>
    <Fact>
    Public Sub ΠροηγούμενεςΚινήσειςΚαιΔιαθέσιμοΑντιγράφονταιΣτηΓραμμή()
        Δεκαδικά()
        Dim πωλήσεις = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        Dim αγορές = ΤύποςΠαραστατικού("40.01 Αγορές", "ΤΑ", 1, 0, 1)
        Dim πελάτης = ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός)
        ' Bought 10 from another party, then sold 1 at 8.00 less 5%, and now sold 2 at 10.
        Dim είδος = ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα " & Αριθμός, 10D)
        ΠαραστατικόΜε(αγορές, 1, ΣυναλλασσόμενοςΜε("Προμηθευτής " & Αριθμός), είδος, 10D)
        ' An earlier sale to the same party at 8.00 less 5%.
        Dim παλιό = ΠαραστατικόΜε(πωλήσεις, 1, πελάτης, είδος, 1D)
        Εκτέλεσε("UPDATE ΚινήσειςΕιδών SET Τιμή = 8, ΠοσοστόΕκπτωσης = 5 WHERE ΠαραστατικόGUID = @p0", παλιό)
        Dim id = ΠαραστατικόΜε(πωλήσεις, 2, πελάτης, είδος, 2D)

        Using φόρμα As New Parast(Σύνδεση, id, Parast.νεαΜεταβοληΠροβολη.γιαΜεταβολη)
            φόρμα.Show()
            Dim γραμμές = ΜενούΓραμμής.Γραμμές(φόρμα)
            γραμμές.FocusedRowHandle = 0
            ' The earlier movements of the item with the party: the user picks the one listed.
            Dim πλήθος As Integer
            ΌτανΑνοίξει(Of FensaRo.f_GridViewDialog)(Sub(δ)
                                                         πλήθος = δ.GridView1.RowCount
                                                         δ.DialogResult = DialogResult.OK
                                                     End Sub)
            Μενού(φόρμα, "ΚινήσειςΕιδώνGridControl", "προηγούμενεςΚινήσειςΤουΕίδουςToolStripMenuItem")
            ' The purchase is with another party, so the one row listed is the earlier sale.
            Assert.Equal(1, πλήθος)
            Assert.Equal(8D, CDec(γραμμές.GetFocusedRowCellValue("Τιμή")))
            ' 2 × 8 = 16, less 5% is 15.2, so the discount is carried along with the price.
            Assert.Equal(15.2D, CDec(γραμμές.GetFocusedRowCellValue("Αξία")))

            ' The stock of the item: 10 bought, 3 sold; the available quantity goes into the line.
            ΌτανΑνοίξει(Of FensaRo.f_GridViewDialog)(Sub(δ) δ.DialogResult = DialogResult.OK)
            Απάντησε(DialogResult.Yes)
            Μενού(φόρμα, "ΚινήσειςΕιδώνGridControl", "υπόλοιποToolStripMenuItem")
            ' 10 bought less 1 + 2 sold leaves 7.
            Assert.Equal(7D, CDec(γραμμές.GetFocusedRowCellValue("Ποσότητα")))
            ' 7 × 8 = 56, less 5% is 53.2; the price and discount copied earlier stay.
            Assert.Equal(53.2D, CDec(γραμμές.GetFocusedRowCellValue("Αξία")))
        End Using

        ' The dialogs are not message boxes, so only the question about the available stock is
        ' recorded.
        Assert.Equal({"Να μεταφερθεί το ΔΙΑΘΕΣΙΜΟ;"}, Μηνύματα)
    End Sub

    ''' <summary>
    ''' Every item entry of the menu on a line with no item must open nothing and show no message.
    ''' </summary>
    <Fact>
    Public Sub ΓραμμήΧωρίςΕίδοςΔενΑνοίγειΤαΣτοιχείαΤουΕίδους()
        Dim πωλήσεις = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        Dim id = ΠαραστατικόΜε(πωλήσεις, 1, ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός), ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα " & Αριθμός, 10D), 2D)

        Using φόρμα As New Parast(Σύνδεση, id, Parast.νεαΜεταβοληΠροβολη.γιαΜεταβολη)
            φόρμα.Show()
            Dim γραμμές = ΜενούΓραμμής.Γραμμές(φόρμα)
            ' A new line whose item is not chosen yet: the item's entries of the menu have nothing to show.
            γραμμές.AddNewRow()
            ' Six entries are clicked one after another on the same new row.
            For Each επιλογή In {"υπόλοιποToolStripMenuItem", "προηγούμενεςΚινήσειςΤουΕίδουςToolStripMenuItem", "κινησηΕιδουςToolStripMenuItem",
                                 "ΓενικάΣτοιχείαToolStripMenuItem", "BarcodesToolStripMenuItem", "ΚωδικοποίησηΠρομηθευτώνToolStripMenuItem"}
                Μενού(φόρμα, "ΚινήσειςΕιδώνGridControl", επιλογή)
            Next
            ' The document form must be the only open form.
            Assert.Equal({φόρμα}, Application.OpenForms.Cast(Of Form)())
            ' The new row's item is still DBNull.
            Assert.IsType(Of DBNull)(γραμμές.GetFocusedRowCellValue("ΕίδουςGUID"))
        End Using

        Assert.Empty(Μηνύματα)
    End Sub

    ''' <summary>
    ''' A line carried from an order cannot take more than the order line still allows.
    ''' </summary>
    <Fact>
    Public Sub ΠοσότηταΑπόΜετασχηματισμόΜέχριΤοΕπιτρεπόμενο()
        Δεκαδικά()
        ' Orders move neither stock nor balance (0, 0, 0).
        Dim παραγγελίες = ΤύποςΠαραστατικού("20.01 Παραγγελίες", "ΠΑ", 0, 0, 0)
        Dim πωλήσεις = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        Dim πελάτης = ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός)
        Dim είδος = ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα " & Αριθμός, 10D)
        ' An order of 10 pending, carried into an invoice whose line has no quantity yet.
        Dim παραγγελία = ΠαραστατικόΜε(παραγγελίες, 1, πελάτης, είδος, 10D)
        Εκτέλεσε("UPDATE Παραστατικά SET ΣεΕκκρεμότητα = 1 WHERE id = @p0", παραγγελία)
        ' The invoice line has quantity 0 and is linked to the order line by a row with quantity
        ' 0, which is deleted with the invoice.
        Dim id = ΠαραστατικόΜε(πωλήσεις, 1, πελάτης, είδος, 0D)
        ΣβήσεΣτοΤέλος("ΚινήσειςΕιδώνΜετασχηματισμοί", "ΝέουΠαραστατικούGUID", id)
        Γραμμή("ΚινήσειςΕιδώνΜετασχηματισμοί", "ΑπόΚινήσειςΕιδώνGUID, ΣεΚινήσειςΕιδώνGUID, ΝέουΠαραστατικούGUID, Ποσότητα, ΠοσότηταΠροσωρινή",
               Εκτέλεσε("SELECT id FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0", παραγγελία),
               Εκτέλεσε("SELECT id FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0", id), id, 0, 0)

        Using φόρμα As New Parast(Σύνδεση, id, Parast.νεαΜεταβοληΠροβολη.γιαΜεταβολη)
            φόρμα.Show()
            Dim γραμμές = ΜενούΓραμμής.Γραμμές(φόρμα)
            γραμμές.FocusedRowHandle = 0
            ' The user asks for 12 from the order line; 10 is all it allows.
            ΌτανΑνοίξει(Of f_GridView)(Sub(δ)
                                           ' In the dialog, the user types 12 into the first
                                           ' source row's temporary quantity and confirms with
                                           ' SimpleButton1.
                                           Dim πηγές = DirectCast(Στοιχείο(Of GridControl)(δ, "GridControl1").MainView, GridView)
                                           πηγές.FocusedRowHandle = 0
                                           Κελί(πηγές, "ΠοσότηταΠροσωρινή", 12D)
                                           Στοιχείο(Of DevExpress.XtraEditors.SimpleButton)(δ, "SimpleButton1").PerformClick()
                                       End Sub)
            Μενού(φόρμα, "ΚινήσειςΕιδώνGridControl", "ΑπόToolStripMenuItem")
            ' 12 is capped to the order's 10.
            Assert.Equal(10D, CDec(γραμμές.GetFocusedRowCellValue("Ποσότητα")))
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
        End Using

        ' Two messages are expected, in this order: the warning that the document comes from a
        ' transformation, then the maximum.
        Assert.Equal("Προσοχή το παραστατικό προέρχεται από μετασχηματισμό.", Μηνύματα(0))
        ' The maximum is shown with the three quantity decimals set by Δεκαδικά.
        Assert.StartsWith("Η μέγιστη ποσότητα: 10,000" & vbNewLine, Μηνύματα(1))
        ' Saving stores the carried 10 in the link row, which held 0.
        Assert.Equal(10D, CDec(Εκτέλεσε("SELECT Ποσότητα FROM ΚινήσειςΕιδώνΜετασχηματισμοί WHERE ΝέουΠαραστατικούGUID = @p0", id)))
        ' The order is carried out in full, so it is no longer pending.
        Assert.False(CBool(Εκτέλεσε("SELECT ΣεΕκκρεμότητα FROM Παραστατικά WHERE id = @p0", παραγγελία)))
    End Sub

    ''' <summary>
    ''' Without a link row, the entry finds nothing and changes nothing.
    ''' </summary>
    <Fact>
    Public Sub ΑπόΧωρίςΜετασχηματισμόΑφήνειΤηνΠοσότητα()
        Dim πωλήσεις = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        Dim id = ΠαραστατικόΜε(πωλήσεις, 1, ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός), ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα " & Αριθμός, 10D), 2D)

        Using φόρμα As New Parast(Σύνδεση, id, Parast.νεαΜεταβοληΠροβολη.γιαΜεταβολη)
            φόρμα.Show()
            Dim γραμμές = ΜενούΓραμμής.Γραμμές(φόρμα)
            γραμμές.FocusedRowHandle = 0
            ' The line comes from no other document: nothing is found and its quantity stays.
            Μενού(φόρμα, "ΚινήσειςΕιδώνGridControl", "ΑπόToolStripMenuItem")
            ' The quantity stays at 2.
            Assert.Equal(2D, CDec(γραμμές.GetFocusedRowCellValue("Ποσότητα")))
        End Using

        Assert.Equal({"Δεν βρέθηκαν πληροφορίες"}, Μηνύματα)
    End Sub

    ''' <summary>
    ''' An item created from the menu fills a new line; deleting the first line then leaves only the
    ''' new one, renumbered.
    ''' </summary>
    <Fact>
    Public Sub ΝέοΕίδοςΜπαίνειΣεΓραμμήΚαιΓραμμήΔιαγράφεται()
        Δεκαδικά()
        Dim πωλήσεις = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        Dim id = ΠαραστατικόΜε(πωλήσεις, 1, ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός), ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα " & Αριθμός, 10D), 2D)
        ' Declared outside the Using so that it can be checked after the form is disposed.
        Dim νέο As Guid

        Using φόρμα As New Parast(Σύνδεση, id, Parast.νεαΜεταβοληΠροβολη.γιαΜεταβολη)
            φόρμα.Show()
            Dim γραμμές = ΜενούΓραμμής.Γραμμές(φόρμα)
            ' A new item from the line menu: its card opens, the user names it and saves; it comes in a new line.
            ΌτανΑνοίξει(Of TortaVex.Eidos)(Sub(κ)
                                               Γράψε(κ, "ΚωδικόςTextEdit", "ΝΕ" & Αριθμός)
                                               Γράψε(κ, "ΠεριγραφήTextEdit", "Παξιμάδι " & Αριθμός)
                                               Κουμπί(κ, "ΑποθήκευσηToolStripButton").PerformClick()
                                           End Sub)
            Μενού(φόρμα, "ΚινήσειςΕιδώνGridControl", "νεοΕιδοςToolStripMenuItem")
            νέο = CType(γραμμές.GetFocusedRowCellValue("ΕίδουςGUID"), Guid)
            ΣβήσεΣτοΤέλος("ΕίδηΕναλλΜΜ", "idΕίδους", νέο)
            ΣβήσεΣτοΤέλος("Είδη", "id", νέο)
            Assert.Equal("Παξιμάδι " & Αριθμός, γραμμές.GetFocusedRowCellValue("ΠεριγραφήΕίδους"))
            ' Commits the new row, so the grid holds the original line and the new one.
            Assert.True(γραμμές.UpdateCurrentRow())
            Assert.Equal(2, γραμμές.RowCount)
            ' The first line is deleted; the other becomes the first.
            γραμμές.FocusedRowHandle = 0
            Μενού(φόρμα, "ΚινήσειςΕιδώνGridControl", "διαγραφήΓραμμήςToolStripMenuItem")
            ' Deleting the original line leaves one row.
            Assert.Equal(1, γραμμές.RowCount)
            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
        End Using

        Assert.Empty(Μηνύματα)
        ' The only stored line is the new item.
        Assert.Equal(νέο, Εκτέλεσε("SELECT ΕίδουςGUID FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0", id))
        ' The remaining line is renumbered to 1.
        Assert.Equal(1, CInt(Εκτέλεσε("SELECT Σειρά FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0", id)))
    End Sub

    ''' <summary>
    ''' The order line links to invoice 5, which carried out all 4 of its units.
    ''' </summary>
    <Fact>
    Public Sub ΚινήσειςΚαιΜετασχηματισμοίΤουΕίδους()
        Dim παραγγελίες = ΤύποςΠαραστατικού("20.01 Παραγγελίες", "ΠΑ", 0, 0, 0)
        Dim πωλήσεις = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        Dim πελάτης = ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός)
        Dim είδος = ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα " & Αριθμός, 10D)
        Dim παραγγελία = ΠαραστατικόΜε(παραγγελίες, 1, πελάτης, είδος, 4D)
        Dim τιμολόγιο = ΠαραστατικόΜε(πωλήσεις, 5, πελάτης, είδος, 4D)
        ΣβήσεΣτοΤέλος("ΚινήσειςΕιδώνΜετασχηματισμοί", "ΝέουΠαραστατικούGUID", τιμολόγιο)
        Γραμμή("ΚινήσειςΕιδώνΜετασχηματισμοί", "ΑπόΚινήσειςΕιδώνGUID, ΣεΚινήσειςΕιδώνGUID, ΝέουΠαραστατικούGUID, Ποσότητα, ΠοσότηταΠροσωρινή",
               Εκτέλεσε("SELECT id FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0", παραγγελία),
               Εκτέλεσε("SELECT id FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0", τιμολόγιο), τιμολόγιο, 4, 4)

        ' The order is opened, not the invoice, so the menu looks forward to where its line went.
        Using φόρμα As New Parast(Σύνδεση, παραγγελία, Parast.νεαΜεταβοληΠροβολη.γιαΜεταβολη)
            φόρμα.Show()
            ΜενούΓραμμής.Γραμμές(φόρμα).FocusedRowHandle = 0
            ' Where the order line went: the invoice that carried it out.
            Dim παραστατικά As New List(Of Object)
            ΌτανΑνοίξει(Of f_GridView)(Sub(δ)
                                           ' Reads the Παραστατικό column of every listed row,
                                           ' then closes the dialog.
                                           Dim λίστα = DirectCast(Στοιχείο(Of GridControl)(δ, "GridControl1").MainView, GridView)
                                           παραστατικά.AddRange(Enumerable.Range(0, λίστα.RowCount).Select(Function(i) λίστα.GetRowCellValue(i, "Παραστατικό")))
                                           δ.Close()
                                       End Sub)
            Μενού(φόρμα, "ΚινήσειςΕιδώνGridControl", "ΣεToolStripMenuItem")
            ' "ΤΠ" with 5 padded to six digits.
            Assert.Equal({CObj("ΤΠ000005")}, παραστατικά)
            ' The item's movements open beside the document.
            Μενού(φόρμα, "ΚινήσειςΕιδώνGridControl", "κινησηΕιδουςToolStripMenuItem")
            ' The movements form opens without blocking and is titled with the item's code. Single
            ' fails unless exactly one such form is open.
            Assert.Equal("ΚΔ" & Αριθμός, Application.OpenForms.OfType(Of TortaVex.EidosKinisi)().Single().Text)
        End Using
    End Sub

End Class
