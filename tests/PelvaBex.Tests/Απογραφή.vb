Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraNavBar
Imports PelvaBex

''' <summary>
''' Tests finalising and undoing a pending stock count through the links of the count document's
''' options panel. Each test first calls ΑπογραφήΣεΕκκρεμότητα, which builds the data and stores the
''' correcting type, the count and both items in fields. The test then opens the count in the
''' document form for change, clicks a link, and reads the results back from the database once the
''' form is gone. Stock balances are summed from the item movements.
''' </summary>
Public Class ΦυσικήΑπογραφή
    Inherits Βάση

    ''' <summary>The one stock-count type whose documents show the count's options panel.</summary>
    Private Shared ReadOnly ΑπογραφήΧωρίςΤίτλο As New Guid("eb0d25cc-adcc-4454-9d89-326e72f9ace6")
    ''' <summary>
    ''' Guid.Empty until ΑπογραφήΣεΕκκρεμότητα fills them, so every test must call it before reading
    ''' these fields.
    ''' </summary>
    Private διορθωτική, απογραφή, είδοςΑ, είδοςΒ As Guid

    ''' <summary>Item A has 10 in stock and was counted 7; item B has 4 and was not counted. The count zeroes the uncounted.</summary>
    Private Sub ΑπογραφήΣεΕκκρεμότητα()
        Δεκαδικά()
        ' The same party is set as the GUIDΣυναλΕμείς parameter for the test and used on every
        ' document.
        Dim εμείς = ΣυναλλασσόμενοςΜε("Εμείς " & Αριθμός)
        ΠαράμετροςΕφαρμογής("GUIDΣυναλΕμείς", εμείς)
        είδοςΑ = ΕίδοςΜε("ΑΑ" & Αριθμός, "Είδος Α " & Αριθμός, 1D)
        είδοςΒ = ΕίδοςΜε("ΒΒ" & Αριθμός, "Είδος Β " & Αριθμός, 1D)
        ' Purchases carry quantity coefficient 1, so item A's balance is 10 and B's is 4. The
        ' correcting type also moves stock by its lines, while the count type moves nothing, so
        ' only a correction changes balances.
        Dim αγορές = ΤύποςΠαραστατικού("40.01 Αγορές", "ΤΑ", 1, 0, 1)
        ΠαραστατικόΜε(αγορές, 1, εμείς, είδοςΑ, 10D)
        ΠαραστατικόΜε(αγορές, 2, εμείς, είδοςΒ, 4D)
        διορθωτική = ΤύποςΠαραστατικού("315.02 Διορθωτικές", "ΔΚ", 1, 0, 0)
        ΤύποςΠαραστατικού("315.01 Απογραφές", "ΑΠ", 0, 0, 0, ΑπογραφήΧωρίςΤίτλο)
        Εκτέλεσε("UPDATE ΠαραστατικάΠαράμετροι SET ΣυνδεδεμένοςΚωδΠαραστGUID = @p1, Εκκρεμότητα = 1 WHERE id = @p0", ΑπογραφήΧωρίςΤίτλο, διορθωτική)
        απογραφή = ΠαραστατικόΜε(ΑπογραφήΧωρίςΤίτλο, 1, εμείς, είδοςΑ, 7D)
        Εκτέλεσε("UPDATE Παραστατικά SET ΣεΕκκρεμότητα = 1, flag3 = 1 WHERE id = @p0", απογραφή)
    End Sub

    ''' <summary>The user clicks a link of the count's options panel.</summary>
    Private Shared Sub Σύνδεσμος(φόρμα As Form, κείμενο As String)
        ' The panel must be visible before a link is clicked. Single fails the test if the
        ' designer name is missing or repeated.
        Assert.Equal(DockVisibility.Visible, DirectCast(φόρμα.Controls.Find("ΕπιλογέςDockPanel", True).Single(), DockPanel).Visibility)
        ' Each shown LinkLabel carries its NavBarItemLink in Tag, and PerformClick on that link
        ' acts as the user's click. Single fails if no link, or more than one, has the text.
        Dim πλοήγηση = DirectCast(φόρμα.Controls.Find("NavBarControl1", True).Single(), NavBarControl)
        πλοήγηση.PerformClick(DirectCast(πλοήγηση.ShownControls.OfType(Of LinkLabel)().Single(Function(c) c.Text = κείμενο).Tag, NavBarItemLink))
    End Sub

    Private Function Υπόλοιπο(είδος As Guid) As Decimal
        ' Sums quantity times (debit minus credit coefficient); a missing coefficient counts as 0.
        ' For example, a purchase line of 10 with coefficients 1 and 0 gives 10.
        Return CDec(Εκτέλεσε("SELECT SUM(Ποσότητα * (ISNULL(ΣυντΧρεώσηςΠοσότητας, 0) - ISNULL(ΣυντΠίστωσηςΠοσότητας, 0))) FROM ΚινήσειςΕιδών WHERE ΕίδουςGUID = @p0", είδος))
    End Function

    ''' <summary>
    ''' Item A was counted 7 against a stock of 10, so it is corrected by -3. Item B was not
    ''' counted, so it is corrected by -4.
    ''' </summary>
    <Fact>
    Public Sub ΟριστικοποίησηΔιορθώνειΤαΥπόλοιπα()
        ΑπογραφήΣεΕκκρεμότητα()

        Using φόρμα As New Parast(Σύνδεση, απογραφή, Parast.νεαΜεταβοληΠροβολη.γιαΜεταβολη)
            φόρμα.Show()
            Σύνδεσμος(φόρμα, "Οριστικοποίηση")
            ' Finalising is expected to close and dispose the form.
            Assert.True(φόρμα.IsDisposed)
        End Using

        Assert.Empty(Μηνύματα)
        ' The count links to the correction it produced through ΣυνδεδεμένοΠαραστGUID.
        Dim διόρθωση = Εκτέλεσε("SELECT ΣυνδεδεμένοΠαραστGUID FROM Παραστατικά WHERE id = @p0", απογραφή)
        Assert.Equal(διορθωτική, Εκτέλεσε("SELECT ΚωδικόςΠαραστατικούGUID FROM Παραστατικά WHERE id = @p0", διόρθωση))
        Assert.False(CBool(Εκτέλεσε("SELECT ΣεΕκκρεμότητα FROM Παραστατικά WHERE id = @p0", απογραφή)))
        Assert.Equal(-3D, CDec(Εκτέλεσε("SELECT Ποσότητα FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0 AND ΕίδουςGUID = @p1", διόρθωση, είδοςΑ)))
        Assert.Equal(-4D, CDec(Εκτέλεσε("SELECT Ποσότητα FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0 AND ΕίδουςGUID = @p1", διόρθωση, είδοςΒ)))
        ' 10 - 3 = 7.
        Assert.Equal(7D, Υπόλοιπο(είδοςΑ))
        ' 4 - 4 = 0.
        Assert.Equal(0D, Υπόλοιπο(είδοςΒ))
    End Sub

    ''' <summary>
    ''' With every line of the count deleted, every item is uncounted and is zeroed.
    ''' </summary>
    <Fact>
    Public Sub ΟριστικοποίησηΑπογραφήςΧωρίςΓραμμέςΜηδενίζειΌλαΤαΕίδη()
        ΑπογραφήΣεΕκκρεμότητα()
        Εκτέλεσε("DELETE FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0", απογραφή)

        Using φόρμα As New Parast(Σύνδεση, απογραφή, Parast.νεαΜεταβοληΠροβολη.γιαΜεταβολη)
            φόρμα.Show()
            Σύνδεσμος(φόρμα, "Οριστικοποίηση")
            Assert.True(φόρμα.IsDisposed)
        End Using

        Assert.Empty(Μηνύματα)
        ' A: 10 - 10; B: 4 - 4.
        Assert.Equal(0D, Υπόλοιπο(είδοςΑ))
        Assert.Equal(0D, Υπόλοιπο(είδοςΒ))
    End Sub

    <Fact>
    Public Sub ΑναίρεσηΞαναβάζειΣεΕκκρεμότητα()
        ΑπογραφήΣεΕκκρεμότητα()
        Using φόρμα As New Parast(Σύνδεση, απογραφή, Parast.νεαΜεταβοληΠροβολη.γιαΜεταβολη)
            φόρμα.Show()
            Σύνδεσμος(φόρμα, "Οριστικοποίηση")
        End Using
        ' The correction's id is read now because undoing is expected to delete it.
        Dim διόρθωση = Εκτέλεσε("SELECT ΣυνδεδεμένοΠαραστGUID FROM Παραστατικά WHERE id = @p0", απογραφή)

        ' The Yes answer is queued before the click so that the timer answers the confirmation
        ' box.
        Using φόρμα As New Parast(Σύνδεση, απογραφή, Parast.νεαΜεταβοληΠροβολη.γιαΜεταβολη)
            φόρμα.Show()
            Απάντησε(DialogResult.Yes)
            Σύνδεσμος(φόρμα, "Αναίρεση οριστικοποίησης")
            Assert.True(φόρμα.IsDisposed)
        End Using

        ' Exactly one message box is expected.
        Assert.Equal({"Θέλετε να αναιρεθεί η οριστικοποιημένη απογραφή;"}, Μηνύματα)
        Assert.True(CBool(Εκτέλεσε("SELECT ΣεΕκκρεμότητα FROM Παραστατικά WHERE id = @p0", απογραφή)))
        ' The correction and its lines are removed.
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM Παραστατικά WHERE id = @p0", διόρθωση)))
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0", διόρθωση)))
        ' Only the purchase of 10 is left for A.
        Assert.Equal(10D, Υπόλοιπο(είδοςΑ))
    End Sub

End Class
