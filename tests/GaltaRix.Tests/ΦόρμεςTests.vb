Imports GaltaRix

' The library's forms, opened as README's example opens them, edited through their grids and editors and
' saved through their own buttons.
Public Class ΦόρμεςTests

    ''' <summary>
    ''' Seeds two groups with one type each, two payment methods and a document that uses one of
    ''' them. In the form the test adds a method linked to both types and deletes both seeded
    ''' methods, so only the unused one should go.
    ''' </summary>
    <Fact>
    Public Sub ΤρόποιΠληρωμής_ΝέοςΜεΠαραστατικάΕίσπραξηςΠληρωμήςΚαιΔιαγραφήΜόνοΑχρησιμοποίητου()
        ' The suffix is " δοκιμή " plus eight hex digits of a fresh GUID. It tags every
        ' description, so lookups by text and the LIKE cleanup match only this run's rows.
        Dim δ = " δοκιμή " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim ομάδα310 = Guid.NewGuid, ομάδα311 = Guid.NewGuid, είσπραξη = Guid.NewGuid, πληρωμή = Guid.NewGuid
        ' χρησιμοποιείται is referenced by the seeded document and ελεύθερος by nothing, which
        ' sets which delete is refused.
        Dim χρησιμοποιείται = Guid.NewGuid, ελεύθερος = Guid.NewGuid, έγγραφο = Guid.NewGuid
        Εκτέλεσε("INSERT INTO ΠαραστατικάΟμάδα (id, Περιγραφή) VALUES (@p0, @p1), (@p2, @p3)", ομάδα310, "310 - Εισπράξεις" & δ, ομάδα311, "311 - Πληρωμές" & δ)
        Εκτέλεσε("INSERT INTO ΠαραστατικάΠαράμετροι (id, Κωδικός, Περιγραφή, ΟμάδαΠαραστατικώνGUID) VALUES (@p0, 'ΑΠΕ', @p1, @p2), (@p3, 'ΑΠΠ', @p4, @p5)",
                 είσπραξη, "Απόδειξη είσπραξης" & δ, ομάδα310, πληρωμή, "Απόδειξη πληρωμής" & δ, ομάδα311)
        Εκτέλεσε("INSERT INTO ΤρόποιΠληρωμής (id, Περιγραφή) VALUES (@p0, @p1), (@p2, @p3)", χρησιμοποιείται, "Επιταγή" & δ, ελεύθερος, "Κάρτα" & δ)
        Εκτέλεσε("INSERT INTO Παραστατικά (id, ΤρόποςΠληρωμήςGUID) VALUES (@p0, @p1)", έγγραφο, χρησιμοποιείται)
        ' Finally deletes in the reverse order of reference: the document, the methods, the types
        ' and then the groups. Each delete runs even if an assertion fails.
        Try
            Using χ As New Χρήστης
                χ.Όταν(Of ΤρόποιΠληρωμής)(
                    Sub(f)
                        Dim v = Όψη(f, "GridControl1")
                        ' Single throws InvalidOperationException when no item or more than one
                        ' item matches, so the payment type must not appear in the sales column's
                        ' lookup. It is picked from the purchases column below.
                        Assert.Throws(Of InvalidOperationException)(Function() Επιλογή(v, "ΠαραστατικούΚωδικόςGUID", "Απόδειξη πληρωμής" & δ))
                        ' ΝέαΓραμμή returns UpdateCurrentRow's result, so True means the grid
                        ' accepted the new row with all five values: the description, 30 days, the
                        ' flag, and the two type keys.
                        Assert.True(ΝέαΓραμμή(v, "Περιγραφή", "Μετρητά" & δ, "ΗμέρεςΕξόφλησης", 30, "ΕμφάνισηΚίνησηςΕίσπραξης", True,
                                              "ΠαραστατικούΚωδικόςGUID", Επιλογή(v, "ΠαραστατικούΚωδικόςGUID", "Απόδειξη είσπραξης" & δ),
                                              "ΠαραστατικούΚωδικόςGUIDΑγορών", Επιλογή(v, "ΠαραστατικούΚωδικόςGUIDΑγορών", "Απόδειξη πληρωμής" & δ)))
                        Πήγαινε(v, "Περιγραφή", "Επιταγή" & δ)
                        Κουμπί(f, "ΔιαγραφήToolStripButton").PerformClick()
                        Πήγαινε(v, "Περιγραφή", "Κάρτα" & δ)
                        Κουμπί(f, "ΔιαγραφήToolStripButton").PerformClick()
                        Βρες(Of Button)(f, "ΟΚSimpleButton").PerformClick()
                    End Sub)
                ' The form is shown modally after its steps were handed to χ.Όταν. The test
                ' expects it to close with OK once those steps press OK.
                Using f As New ΤρόποιΠληρωμής(Σύνδεση)
                    Assert.Equal(DialogResult.OK, f.ShowDialog())
                End Using
                ' Exactly two messages, in this order: the refusal for the used method, then the
                ' save prompt. Deleting the free method shows nothing.
                Assert.Equal({"Δεν επιτρέπεται η διαγραφή.", "Να αποθηκευτούν οι αλλαγές;"}, χ.Μηνύματα)
            End Using
            ' The refused delete left the used method in place, while the free one is gone.
            Assert.Equal(1, CInt(Τιμή("SELECT COUNT(*) FROM ΤρόποιΠληρωμής WHERE id = @p0", χρησιμοποιείται)))
            Assert.Equal(0, CInt(Τιμή("SELECT COUNT(*) FROM ΤρόποιΠληρωμής WHERE id = @p0", ελεύθερος)))
            ' The new method is found by its description because the test never set its id; 30
            ' must come back as an integer.
            Assert.Equal(30, CInt(Τιμή("SELECT ΗμέρεςΕξόφλησης FROM ΤρόποιΠληρωμής WHERE Περιγραφή = @p0", "Μετρητά" & δ)))
            ' Each lookup column stored the id of the type picked in it: the receipt for sales and
            ' the payment for purchases.
            Assert.Equal(είσπραξη, Τιμή("SELECT ΠαραστατικούΚωδικόςGUID FROM ΤρόποιΠληρωμής WHERE Περιγραφή = @p0", "Μετρητά" & δ))
            Assert.Equal(πληρωμή, Τιμή("SELECT ΠαραστατικούΚωδικόςGUIDΑγορών FROM ΤρόποιΠληρωμής WHERE Περιγραφή = @p0", "Μετρητά" & δ))
        Finally
            Εκτέλεσε("DELETE FROM Παραστατικά WHERE id = @p0", έγγραφο)
            Εκτέλεσε("DELETE FROM ΤρόποιΠληρωμής WHERE Περιγραφή LIKE @p0", "%" & δ)
            Εκτέλεσε("DELETE FROM ΠαραστατικάΠαράμετροι WHERE id IN (@p0, @p1)", είσπραξη, πληρωμή)
            Εκτέλεσε("DELETE FROM ΠαραστατικάΟμάδα WHERE id IN (@p0, @p1)", ομάδα310, ομάδα311)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a rate for one class and category, then a second row with the same pair, which the grid
    ''' must refuse. That row is switched to the exempt category and 0 before the grid accepts it.
    ''' </summary>
    <Fact>
    Public Sub ΦΠΑΠοσοστά_ΝέαΠοσοστάΜεΑπόρριψηΔιπλήςΕγγραφής()
        Dim δ = " δοκιμή " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim κανονικό = Guid.NewGuid, απαλλαγή = Guid.NewGuid, κλάση = Guid.NewGuid
        Εκτέλεσε("INSERT INTO ΣυναλΚατΦΠΑ (id, Περιγραφή) VALUES (@p0, @p1), (@p2, @p3)", κανονικό, "Κανονικό" & δ, απαλλαγή, "Απαλλαγή" & δ)
        Εκτέλεσε("INSERT INTO ΕίδηΚλάσηΦΠΑ (id, Περιγραφή) VALUES (@p0, @p1)", κλάση, "Τρόφιμα" & δ)
        Try
            Using χ As New Χρήστης
                χ.Όταν(Of ΦΠΑΠοσοστά)(
                    Sub(f)
                        ' The rates live in the grid named ΕίδηΚατΦΠΑGridControl, not in
                        ' GridControl1 as in the payment-method form.
                        Dim v = Όψη(f, "ΕίδηΚατΦΠΑGridControl")
                        ' The cells take the keys the lookup columns hold for the seeded rows, not
                        ' their texts, so the keys are read before any row is added.
                        Dim κ = Επιλογή(v, "ΣυναλΚατΦΠΑ", "Κανονικό" & δ), α = Επιλογή(v, "ΣυναλΚατΦΠΑ", "Απαλλαγή" & δ)
                        Dim τ = Επιλογή(v, "ΕίδηΚλάσηΦΠΑ", "Τρόφιμα" & δ)
                        Assert.True(ΝέαΓραμμή(v, "ΣυναλΚατΦΠΑ", κ, "ΕίδηΚλάσηΦΠΑ", τ, "Ποσοστό", 13))
                        ' The same pair again: UpdateCurrentRow returns False, and the duplicate
                        ' message is recorded. The rejected row stays focused, since the next
                        ' lines edit it.
                        Assert.False(ΝέαΓραμμή(v, "ΣυναλΚατΦΠΑ", κ, "ΕίδηΚλάσηΦΠΑ", τ, "Ποσοστό", 24))
                        ' Changing the category on the still focused rejected row makes the pair
                        ' unique, and the rate becomes 0, so the retry is accepted.
                        v.SetFocusedRowCellValue("ΣυναλΚατΦΠΑ", α)
                        v.SetFocusedRowCellValue("Ποσοστό", 0)
                        Assert.True(v.UpdateCurrentRow())
                        Βρες(Of Button)(f, "SimpleButton1").PerformClick()
                    End Sub)
                ' Shown after its steps were handed to χ.Όταν; SimpleButton1 must close it with
                ' OK.
                Using f As New ΦΠΑΠοσοστά(Σύνδεση)
                    Assert.Equal(DialogResult.OK, f.ShowDialog())
                End Using
                ' The duplicate warning comes once, before the save prompt, even though the row
                ' was retried.
                Assert.Equal({"Υπάρχει διπλή εγγραφή!", "Να αποθηκευτούν οι αλλαγές;"}, χ.Μηνύματα)
            End Using
            ' CSng converts whatever numeric type the column returns. The ordinary pair holds 13,
            ' and the 24 of the rejected attempt was never written.
            Assert.Equal(13.0F, CSng(Τιμή("SELECT Ποσοστό FROM ΕίδηΚατΦΠΑ WHERE ΣυναλΚατΦΠΑ = @p0 AND ΕίδηΚλάσηΦΠΑ = @p1", κανονικό, κλάση)))
            ' The retried row kept its class and carries the exempt category and rate 0.
            Assert.Equal(0.0F, CSng(Τιμή("SELECT Ποσοστό FROM ΕίδηΚατΦΠΑ WHERE ΣυναλΚατΦΠΑ = @p0 AND ΕίδηΚλάσηΦΠΑ = @p1", απαλλαγή, κλάση)))
            ' Exactly two rates exist for the class, so the rejected attempt left no third row.
            Assert.Equal(2, CInt(Τιμή("SELECT COUNT(*) FROM ΕίδηΚατΦΠΑ WHERE ΕίδηΚλάσηΦΠΑ = @p0", κλάση)))
        Finally
            Εκτέλεσε("DELETE FROM ΕίδηΚατΦΠΑ WHERE ΕίδηΚλάσηΦΠΑ = @p0", κλάση)
            Εκτέλεσε("DELETE FROM ΕίδηΚλάσηΦΠΑ WHERE id = @p0", κλάση)
            Εκτέλεσε("DELETE FROM ΣυναλΚατΦΠΑ WHERE id IN (@p0, @p1)", κανονικό, απαλλαγή)
        End Try
    End Sub

    ' A cell still being edited when OK is pressed is saved with it.
    <Fact>
    Public Sub ΤρόποιΠληρωμής_ΑλλαγήΚελιούΧωρίςΑλλαγήΓραμμήςΑποθηκεύεται()
        Dim δ = " δοκιμή " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim τρόπος = Guid.NewGuid
        Εκτέλεσε("INSERT INTO ΤρόποιΠληρωμής (id, Περιγραφή, ΗμέρεςΕξόφλησης) VALUES (@p0, @p1, 30)", τρόπος, "Επιταγή" & δ)
        Try
            Using χ As New Χρήστης
                χ.Όταν(Of ΤρόποιΠληρωμής)(
                    Sub(f)
                        Dim v = Όψη(f, "GridControl1")
                        Πήγαινε(v, "Περιγραφή", "Επιταγή" & δ)
                        ' The focused row is never left after this, so the grid holds the 60 only
                        ' as an edit of the current row when OK is pressed.
                        v.SetFocusedRowCellValue("ΗμέρεςΕξόφλησης", 60)
                        Βρες(Of Button)(f, "ΟΚSimpleButton").PerformClick()
                    End Sub)
                Using f As New ΤρόποιΠληρωμής(Σύνδεση)
                    Assert.Equal(DialogResult.OK, f.ShowDialog())
                End Using
                ' Only the save prompt: nothing was deleted or refused.
                Assert.Equal({"Να αποθηκευτούν οι αλλαγές;"}, χ.Μηνύματα)
            End Using
            ' 60, not the seeded 30, is now stored for the same id.
            Assert.Equal(60, CInt(Τιμή("SELECT ΗμέρεςΕξόφλησης FROM ΤρόποιΠληρωμής WHERE id = @p0", τρόπος)))
        Finally
            Εκτέλεσε("DELETE FROM ΤρόποιΠληρωμής WHERE id = @p0", τρόπος)
        End Try
    End Sub

    ' A rate still being edited when OK is pressed is saved with it.
    <Fact>
    Public Sub ΦΠΑΠοσοστά_ΑλλαγήΚελιούΧωρίςΑλλαγήΓραμμήςΑποθηκεύεται()
        Dim δ = " δοκιμή " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim κανονικό = Guid.NewGuid, κλάση = Guid.NewGuid, ποσοστό = Guid.NewGuid
        Εκτέλεσε("INSERT INTO ΣυναλΚατΦΠΑ (id, Περιγραφή) VALUES (@p0, @p1)", κανονικό, "Κανονικό" & δ)
        Εκτέλεσε("INSERT INTO ΕίδηΚλάσηΦΠΑ (id, Περιγραφή) VALUES (@p0, @p1)", κλάση, "Τρόφιμα" & δ)
        Εκτέλεσε("INSERT INTO ΕίδηΚατΦΠΑ (id, ΣυναλΚατΦΠΑ, ΕίδηΚλάσηΦΠΑ, Ποσοστό) VALUES (@p0, @p1, @p2, 13)", ποσοστό, κανονικό, κλάση)
        Try
            Using χ As New Χρήστης
                χ.Όταν(Of ΦΠΑΠοσοστά)(
                    Sub(f)
                        ' The row is found by the text the class lookup column displays, not by
                        ' its key.
                        Dim v = Όψη(f, "ΕίδηΚατΦΠΑGridControl")
                        Πήγαινε(v, "ΕίδηΚλάσηΦΠΑ", "Τρόφιμα" & δ)
                        ' The seeded 13 becomes 24 without the row being left.
                        v.SetFocusedRowCellValue("Ποσοστό", 24)
                        Βρες(Of Button)(f, "SimpleButton1").PerformClick()
                    End Sub)
                Using f As New ΦΠΑΠοσοστά(Σύνδεση)
                    Assert.Equal(DialogResult.OK, f.ShowDialog())
                End Using
                Assert.Equal({"Να αποθηκευτούν οι αλλαγές;"}, χ.Μηνύματα)
            End Using
            ' Read back by the seeded id, so this checks an update of that row rather than a new
            ' one.
            Assert.Equal(24.0F, CSng(Τιμή("SELECT Ποσοστό FROM ΕίδηΚατΦΠΑ WHERE id = @p0", ποσοστό)))
        Finally
            Εκτέλεσε("DELETE FROM ΕίδηΚατΦΠΑ WHERE id = @p0", ποσοστό)
            Εκτέλεσε("DELETE FROM ΕίδηΚλάσηΦΠΑ WHERE id = @p0", κλάση)
            Εκτέλεσε("DELETE FROM ΣυναλΚατΦΠΑ WHERE id = @p0", κανονικό)
        End Try
    End Sub

    ''' <summary>
    ''' Seeds a group, an effect and one type in that group. Through the form the test adds a type
    ''' with code, description, purpose and group, plus a print form with a copy text, and saves. It
    ''' then checks the values the test never typed, and the counter and print row written with the
    ''' type.
    ''' </summary>
    <Fact>
    Public Sub ΠαραστατικάΠαράμετροι_ΝέοΠαραστατικόΜεΑριθμητήΚαιΈντυπο()
        ' δ alone, eight hex digits, builds the group name and the code, so the cleanup can find
        ' the counter by the code.
        Dim δ = Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim ομάδα = Guid.NewGuid, επιρροή = Guid.NewGuid, υπάρχον = Guid.NewGuid
        ' The new type's code. A counter row with the same code is expected to be written with it.
        Dim όνομαΟμάδας = "Τιμολόγια δοκιμή " & δ, κωδικός = "Ν" & δ
        Εκτέλεσε("INSERT INTO ΠαραστατικάΟμάδα (id, Περιγραφή) VALUES (@p0, @p1)", ομάδα, όνομαΟμάδας)
        Εκτέλεσε("INSERT INTO ΠαραστατικάΠαράμετροιΕπιρεάζουν (id, Περιγραφή, ΣυναλλασΧρέωση) VALUES (@p0, @p1, 1)", επιρροή, "Πώληση δοκιμή " & δ)
        Εκτέλεσε("INSERT INTO ΠαραστατικάΠαράμετροι (id, Κωδικός, Περιγραφή, ΣκοπόςΔιακίνησης, ΟμάδαΠαραστατικώνGUID, ΕπιρεάζειGUID, Εκκρεμότητα) VALUES (@p0, @p1, @p2, 'Πώληση', @p3, @p4, 1)",
                 υπάρχον, "Υ" & δ, "Υπάρχον δοκιμή " & δ, ομάδα, επιρροή)
        ' Finally deletes the print rows before the types they belong to, and the counter by code,
        ' since its id is never read; every delete runs even if an assertion fails.
        Try
            Using χ As New Χρήστης
                χ.Όταν(Of ΠαραστατικάΠαράμετροι)(
                    Sub(f)
                        Κουμπί(f, "ΝέαΕγγραφήToolStripButton").PerformClick()
                        Γράψε(f, "ΚωδικόςTextEdit", κωδικός)
                        Γράψε(f, "ΠεριγραφήTextEdit", "Νέο δοκιμή " & δ)
                        Γράψε(f, "ΣκοπόςΔιακίνησηςTextEdit", "Πώληση")
                        Διάλεξε(f, "ΟμάδαΠαραστατικώνGUIDLookUpEdit", όνομαΟμάδας)
                        Καρτέλα(f, "Εκτύπωση")
                        Κουμπί(f, "ΝέοΈντυποToolStripButton").PerformClick()
                        Γράψε(f, "ΑντίγραφοΛεκτικόTextEdit", "Πρωτότυπο")
                        Κουμπί(f, "ΑποθήκευσηΕκτΛεπτToolStripButton").PerformClick()
                        ' Focus moves to the save button before its click, as a real click would
                        ' move it, so the last editor is left before the save runs.
                        Dim αποθήκευση = Βρες(Of Button)(f, "ΑποθήκευσηSimpleButton")
                        αποθήκευση.Focus()
                        αποθήκευση.PerformClick()
                    End Sub)
                ' Opened for the group by its description, in the Παραστατικά section, after its
                ' steps were handed to χ.Όταν; it must close with OK.
                Using f As New ΠαραστατικάΠαράμετροι(Σύνδεση, όνομαΟμάδας, FensaRo.RepX.ενοτηταΦορμων.Παραστατικά)
                    Assert.Equal(DialogResult.OK, f.ShowDialog())
                End Using
                ' One message only, the save prompt: neither the new type nor its print row raises
                ' another.
                Assert.Equal({"Να αποθηκευτούν οι αλλαγές;"}, χ.Μηνύματα)
            End Using
            ' The new type is found by its code, and every check below uses its id.
            Dim νέο = Τιμή("SELECT id FROM ΠαραστατικάΠαράμετροι WHERE Κωδικός = @p0", κωδικός)
            Assert.Equal("Νέο δοκιμή " & δ, Τιμή("SELECT Περιγραφή FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", νέο))
            Assert.Equal(ομάδα, Τιμή("SELECT ΟμάδαΠαραστατικώνGUID FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", νέο))
            ' The test never set the effect or the pending flag on the new type; both must equal
            ' the values of the seeded type in the same group.
            Assert.Equal(επιρροή, Τιμή("SELECT ΕπιρεάζειGUID FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", νέο))
            Assert.True(CBool(Τιμή("SELECT Εκκρεμότητα FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", νέο)))
            ' ΚωδικόςΑριθμητήΑκυρωτικούGUID must hold exactly this fixed GUID, which the test
            ' never writes.
            Assert.Equal(New Guid("61591F64-BBBF-4923-B15B-43FDB8E81A69"), Τιμή("SELECT ΚωδικόςΑριθμητήΑκυρωτικούGUID FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", νέο))
            ' A counter with the type's code must be linked through ΚωδικόςΑριθμητήGUID, so the
            ' save both created the counter and linked it.
            Assert.Equal(κωδικός, Τιμή("SELECT α.Κωδικός FROM Αριθμητές α INNER JOIN ΠαραστατικάΠαράμετροι π ON π.ΚωδικόςΑριθμητήGUID = α.id WHERE π.id = @p0", νέο))
            ' The print row's description is the type's description, then " / ", then the copy
            ' text typed in ΑντίγραφοΛεκτικόTextEdit.
            Assert.Equal("Νέο δοκιμή " & δ & " / Πρωτότυπο", Τιμή("SELECT ΠεριγραφήΕντύπου FROM ΠαραστατικάΠαράμετροιΛεπτΕκτ WHERE ΠαραστατικάΠαράμετροιGUID = @p0", νέο))
        Finally
            Εκτέλεσε("DELETE FROM ΠαραστατικάΠαράμετροιΛεπτΕκτ WHERE ΠαραστατικάΠαράμετροιGUID IN (SELECT id FROM ΠαραστατικάΠαράμετροι WHERE ΟμάδαΠαραστατικώνGUID = @p0)", ομάδα)
            Εκτέλεσε("DELETE FROM ΠαραστατικάΠαράμετροι WHERE ΟμάδαΠαραστατικώνGUID = @p0", ομάδα)
            Εκτέλεσε("DELETE FROM Αριθμητές WHERE Κωδικός = @p0", κωδικός)
            Εκτέλεσε("DELETE FROM ΠαραστατικάΠαράμετροιΕπιρεάζουν WHERE id = @p0", επιρροή)
            Εκτέλεσε("DELETE FROM ΠαραστατικάΟμάδα WHERE id = @p0", ομάδα)
        End Try
    End Sub

    ' The rules the document-type form's save and delete rest on: a type that has documents keeps its behaviour and is
    ' not deleted, and a new type without a description is not written until it has one.
    <Fact>
    Public Sub ΠαραστατικάΠαράμετροι_ΚινημένοΔενΑλλάζειΟύτεΔιαγράφεταιΚαιΧωρίςΠεριγραφήΔενΑποθηκεύεται()
        ' The type seeded here has a document pointing at it. A new type is saved once without a
        ' description and then again with one.
        Dim δ = Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim ομάδα = Guid.NewGuid, επιρροή = Guid.NewGuid, κινημένο = Guid.NewGuid, έγγραφο = Guid.NewGuid
        Dim όνομαΟμάδας = "Δελτία δοκιμή " & δ, κωδικός = "Β" & δ
        Εκτέλεσε("INSERT INTO ΠαραστατικάΟμάδα (id, Περιγραφή) VALUES (@p0, @p1)", ομάδα, όνομαΟμάδας)
        Εκτέλεσε("INSERT INTO ΠαραστατικάΠαράμετροιΕπιρεάζουν (id, Περιγραφή) VALUES (@p0, @p1)", επιρροή, "Αποστολή δοκιμή " & δ)
        Εκτέλεσε("INSERT INTO ΠαραστατικάΠαράμετροι (id, Κωδικός, Περιγραφή, ΣκοπόςΔιακίνησης, ΟμάδαΠαραστατικώνGUID, ΕπιρεάζειGUID) VALUES (@p0, @p1, @p2, 'Αποστολή', @p3, @p4)",
                 κινημένο, "Κ" & δ, "Κινημένο δοκιμή " & δ, ομάδα, επιρροή)
        Εκτέλεσε("INSERT INTO Παραστατικά (id, ΚωδικόςΠαραστατικούGUID) VALUES (@p0, @p1)", έγγραφο, κινημένο)
        ' Finally deletes the document first, since it points at the type, then the types of the
        ' group, the counter by code, the effect and the group.
        Try
            ' Both flags are read inside the dialog's steps and asserted only after the form has
            ' closed.
            Dim κλειδωμένο, ξεκλείδωτο As Boolean
            Using χ As New Χρήστης
                χ.Όταν(Of ΠαραστατικάΠαράμετροι)(
                    Sub(f)
                        ' ReadOnly of the effect lookup is read first for the current type, the
                        ' only one in the group, which has a document. It is read again after a
                        ' new record is started.
                        Dim επηρεάζει = Βρες(Of DevExpress.XtraEditors.LookUpEdit)(f, "ΕπιρεάζειGUIDLookUpEdit")
                        κλειδωμένο = επηρεάζει.Properties.ReadOnly
                        Κουμπί(f, "ΔιαγραφήToolStripButton").PerformClick()
                        Κουμπί(f, "ΝέαΕγγραφήToolStripButton").PerformClick()
                        ξεκλείδωτο = Not επηρεάζει.Properties.ReadOnly
                        Γράψε(f, "ΚωδικόςTextEdit", κωδικός)
                        Γράψε(f, "ΣκοπόςΔιακίνησηςTextEdit", "Αποστολή")
                        Διάλεξε(f, "ΟμάδαΠαραστατικώνGUIDLookUpEdit", όνομαΟμάδας)
                        ' The first save runs with no description and must not write. The second
                        ' save, after the description is typed, must write.
                        Dim αποθήκευση = Βρες(Of Button)(f, "ΑποθήκευσηSimpleButton")
                        αποθήκευση.Focus()
                        αποθήκευση.PerformClick()
                        Γράψε(f, "ΠεριγραφήTextEdit", "Δελτίο δοκιμή " & δ)
                        αποθήκευση.Focus()
                        αποθήκευση.PerformClick()
                    End Sub)
                Using f As New ΠαραστατικάΠαράμετροι(Σύνδεση, όνομαΟμάδας, FensaRo.RepX.ενοτηταΦορμων.Παραστατικά)
                    Assert.Equal(DialogResult.OK, f.ShowDialog())
                End Using
                ' Four messages: the refused delete, one left unchecked, an error that names
                ' 'Περιγραφή', and the final save prompt.
                Assert.Equal(4, χ.Μηνύματα.Count)
                Assert.Equal("Δεν διαγράφεται. Το παραστατικό έχει κινηθεί.", χ.Μηνύματα(0))
                Assert.Contains("'Περιγραφή'", χ.Μηνύματα(2))
                Assert.Equal("Να αποθηκευτούν οι αλλαγές;", χ.Μηνύματα(3))
            End Using
            ' The type with a document kept its effect lookup locked, while a new record got it
            ' unlocked.
            Assert.True(κλειδωμένο)
            Assert.True(ξεκλείδωτο)
            ' The refused delete left the used type in place.
            Assert.Equal(1, CInt(Τιμή("SELECT COUNT(*) FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", κινημένο)))
            ' The new type was written with the description typed before the second save.
            Assert.Equal("Δελτίο δοκιμή " & δ, Τιμή("SELECT Περιγραφή FROM ΠαραστατικάΠαράμετροι WHERE Κωδικός = @p0", κωδικός))
            ' Its effect was never picked in the form, yet it carries the seeded effect.
            Assert.Equal(επιρροή, Τιμή("SELECT ΕπιρεάζειGUID FROM ΠαραστατικάΠαράμετροι WHERE Κωδικός = @p0", κωδικός))
        Finally
            Εκτέλεσε("DELETE FROM Παραστατικά WHERE id = @p0", έγγραφο)
            Εκτέλεσε("DELETE FROM ΠαραστατικάΠαράμετροι WHERE ΟμάδαΠαραστατικώνGUID = @p0", ομάδα)
            Εκτέλεσε("DELETE FROM Αριθμητές WHERE Κωδικός = @p0", κωδικός)
            Εκτέλεσε("DELETE FROM ΠαραστατικάΠαράμετροιΕπιρεάζουν WHERE id = @p0", επιρροή)
            Εκτέλεσε("DELETE FROM ΠαραστατικάΟμάδα WHERE id = @p0", ομάδα)
        End Try
    End Sub

    ' A group that has no types yet opens, and takes its first one.
    <Fact>
    Public Sub ΠαραστατικάΠαράμετροι_ΚενήΟμάδαΠαίρνειΤοΠρώτοΠαραστατικό()
        Dim δ = Guid.NewGuid.ToString("N").Substring(0, 8)
        ' Only the group and an effect are seeded, so the group has no types when the form opens.
        Dim ομάδα = Guid.NewGuid, επιρροή = Guid.NewGuid
        Dim όνομαΟμάδας = "Κενή δοκιμή " & δ, κωδικός = "Π" & δ
        Εκτέλεσε("INSERT INTO ΠαραστατικάΟμάδα (id, Περιγραφή) VALUES (@p0, @p1)", ομάδα, όνομαΟμάδας)
        Εκτέλεσε("INSERT INTO ΠαραστατικάΠαράμετροιΕπιρεάζουν (id, Περιγραφή) VALUES (@p0, @p1)", επιρροή, "Πώληση δοκιμή " & δ)
        Try
            Using χ As New Χρήστης
                χ.Όταν(Of ΠαραστατικάΠαράμετροι)(
                    Sub(f)
                        Κουμπί(f, "ΝέαΕγγραφήToolStripButton").PerformClick()
                        Γράψε(f, "ΚωδικόςTextEdit", κωδικός)
                        Γράψε(f, "ΠεριγραφήTextEdit", "Πρώτο δοκιμή " & δ)
                        Γράψε(f, "ΣκοπόςΔιακίνησηςTextEdit", "Πώληση")
                        Διάλεξε(f, "ΟμάδαΠαραστατικώνGUIDLookUpEdit", όνομαΟμάδας)
                        Γράψε(f, "ΕπιρεάζειGUIDLookUpEdit", επιρροή)
                        ' The save runs once, after the effect lookup got its key straight through
                        ' EditValue instead of a pick by text.
                        Dim αποθήκευση = Βρες(Of Button)(f, "ΑποθήκευσηSimpleButton")
                        αποθήκευση.Focus()
                        αποθήκευση.PerformClick()
                    End Sub)
                ' Opened by the description of a group with no types; it must still open and close
                ' with OK.
                Using f As New ΠαραστατικάΠαράμετροι(Σύνδεση, όνομαΟμάδας, FensaRo.RepX.ενοτηταΦορμων.Παραστατικά)
                    Assert.Equal(DialogResult.OK, f.ShowDialog())
                End Using
            End Using
            ' The group holds only this one type, so the scalar read by group is its description.
            Assert.Equal("Πρώτο δοκιμή " & δ, Τιμή("SELECT Περιγραφή FROM ΠαραστατικάΠαράμετροι WHERE ΟμάδαΠαραστατικώνGUID = @p0", ομάδα))
        Finally
            Εκτέλεσε("DELETE FROM ΠαραστατικάΠαράμετροι WHERE ΟμάδαΠαραστατικώνGUID = @p0", ομάδα)
            Εκτέλεσε("DELETE FROM Αριθμητές WHERE Κωδικός = @p0", κωδικός)
            Εκτέλεσε("DELETE FROM ΠαραστατικάΠαράμετροιΕπιρεάζουν WHERE id = @p0", επιρροή)
            Εκτέλεσε("DELETE FROM ΠαραστατικάΟμάδα WHERE id = @p0", ομάδα)
        End Try
    End Sub

    ' An edit the user declines to save is not written with the next one that is saved.
    <Fact>
    Public Sub ΠαραστατικάΠαράμετροι_ΑλλαγήΠουΔενΑποθηκεύτηκεΔενΓράφεταιΑργότερα()
        Dim δ = Guid.NewGuid.ToString("N").Substring(0, 8)
        ' α and β are two types in one group, and only β's edit is meant to reach the table.
        Dim ομάδα = Guid.NewGuid, επιρροή = Guid.NewGuid, α = Guid.NewGuid, β = Guid.NewGuid
        Dim όνομαΟμάδας = "Δελτία δοκιμή " & δ
        Εκτέλεσε("INSERT INTO ΠαραστατικάΟμάδα (id, Περιγραφή) VALUES (@p0, @p1)", ομάδα, όνομαΟμάδας)
        Εκτέλεσε("INSERT INTO ΠαραστατικάΠαράμετροιΕπιρεάζουν (id, Περιγραφή) VALUES (@p0, @p1)", επιρροή, "Αποστολή δοκιμή " & δ)
        Εκτέλεσε("INSERT INTO ΠαραστατικάΠαράμετροι (id, Κωδικός, Περιγραφή, ΣκοπόςΔιακίνησης, ΟμάδαΠαραστατικώνGUID, ΕπιρεάζειGUID) VALUES (@p0, @p1, @p2, 'Αποστολή', @p3, @p4), (@p5, @p6, @p7, 'Αποστολή', @p3, @p4)",
                 α, "Α" & δ, "Α δοκιμή " & δ, ομάδα, επιρροή, β, "Β" & δ, "Β δοκιμή " & δ)
        ' Finally removes any counters with the two codes as well as the seeded types, effect and
        ' group, even if an assertion fails.
        Try
            Using χ As New Χρήστης
                χ.Όταν(Of ΠαραστατικάΠαράμετροι)(
                    Sub(f)
                        Dim v = Όψη(f, "ΠαραστατικάΠαράμετροιGridControl")
                        ' Answering No to the save prompt declines α's edit, and the answer is set
                        ' back to Yes before β is edited and saved.
                        Dim αποθήκευση = Βρες(Of Button)(f, "ΑποθήκευσηSimpleButton")
                        Πήγαινε(v, "Περιγραφή", "Α δοκιμή " & δ)
                        Γράψε(f, "ΠεριγραφήTextEdit", "Α αλλαγή " & δ)
                        χ.Απάντηση = DialogResult.No
                        αποθήκευση.Focus()
                        αποθήκευση.PerformClick()
                        χ.Απάντηση = DialogResult.Yes
                        Πήγαινε(v, "Περιγραφή", "Β δοκιμή " & δ)
                        Γράψε(f, "ΠεριγραφήTextEdit", "Β αλλαγή " & δ)
                        αποθήκευση.Focus()
                        αποθήκευση.PerformClick()
                    End Sub)
                ' Shown after its steps were handed to χ.Όταν; both saves run inside it, and it
                ' must close with OK.
                Using f As New ΠαραστατικάΠαράμετροι(Σύνδεση, όνομαΟμάδας, FensaRo.RepX.ενοτηταΦορμων.Παραστατικά)
                    Assert.Equal(DialogResult.OK, f.ShowDialog())
                End Using
            End Using
            ' α keeps its seeded description, even though its declined edit was made in the form
            ' before β was saved.
            Assert.Equal("Α δοκιμή " & δ, Τιμή("SELECT Περιγραφή FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", α))
            ' β's edit was written.
            Assert.Equal("Β αλλαγή " & δ, Τιμή("SELECT Περιγραφή FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", β))
        Finally
            Εκτέλεσε("DELETE FROM ΠαραστατικάΠαράμετροι WHERE ΟμάδαΠαραστατικώνGUID = @p0", ομάδα)
            Εκτέλεσε("DELETE FROM Αριθμητές WHERE Κωδικός IN (@p0, @p1)", "Α" & δ, "Β" & δ)
            Εκτέλεσε("DELETE FROM ΠαραστατικάΠαράμετροιΕπιρεάζουν WHERE id = @p0", επιρροή)
            Εκτέλεσε("DELETE FROM ΠαραστατικάΟμάδα WHERE id = @p0", ομάδα)
        End Try
    End Sub
End Class
