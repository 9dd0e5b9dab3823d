Imports GaltaRix

' The parameter records load a row of their table and write it back, as 002, 003, 005 and 007 use them.
Public Class ΕγγραφέςTests

    ''' <summary>
    ''' Seeds an appParams row with a few columns set, then checks the loaded values, what the
    ''' columns left out read as, and that a changed ΑΦΜ is written back.
    ''' </summary>
    <Fact>
    Public Sub ΠαράμετροιΕφαρμογής_ΦορτώνονταιΚαιΑποθηκεύονται()
        Dim id = Guid.NewGuid
        Εκτέλεσε("INSERT INTO appParams (id, Τίτλος1, ΔεκαδικάΑξιών, ΛογιστικοποίησηΕως, email_enableSSL, ΤιμήΠόντου) VALUES (@p0, @p1, 2, @p2, 1, 0.25)",
                 id, "Εταιρεία Α.Ε.", New Date(2024, 3, 31))
        ' Finally deletes the seeded row even when an assertion or the save fails.
        Try
            Using χ As New Χρήστης, p As New appParamsClass(Σύνδεση, id)
                ' Assert.Equal against "" needs an empty string here, not Nothing.
                Assert.Equal("", p.ΛαθοςΣτοΦορτωμαDataset)
                Assert.Equal("Εταιρεία Α.Ε.", p.Τίτλος1)
                Assert.Equal(2, p.ΔεκαδικάΑξιών)
                Assert.Equal(New Date(2024, 3, 31), p.ΛογιστικοποίησηΕως)
                Assert.True(p.email_enableSSL)
                ' The literal is Decimal, so the loaded rate is compared as a Decimal, 0.25
                ' exactly.
                Assert.Equal(0.25D, p.ΤιμήΠόντου)
                ' Columns the INSERT left out must read as an empty string and as 0, not as
                ' Nothing.
                Assert.Equal("", p.ΑΦΜ)
                Assert.Equal(0, p.ΔεκαδικάΤιμών)
                p.ΑΦΜ = "099999999"
                ' The save must report True and record no message.
                Assert.True(p.Αποθηκευση())
                Assert.Empty(χ.Μηνύματα)
            End Using
            ' Read back over a fresh connection after the record is disposed, so this checks what
            ' reached the table.
            Assert.Equal("099999999", Τιμή("SELECT ΑΦΜ FROM appParams WHERE id = @p0", id))
        Finally
            Εκτέλεσε("DELETE FROM appParams WHERE id = @p0", id)
        End Try
    End Sub

    ''' <summary>
    ''' Seeds an effect row and a document type that points at it, loads the type, opens the effect
    ''' through the GUID the type loaded, and changes and saves both.
    ''' </summary>
    <Fact>
    Public Sub ΠαράμετροιΠαραστατικούΚαιΕπιρροής_ΦορτώνονταιΚαιΑποθηκεύονται()
        Dim επιρροή = Guid.NewGuid, παραστατικό = Guid.NewGuid
        Εκτέλεσε("INSERT INTO ΠαραστατικάΠαράμετροιΕπιρεάζουν (id, Περιγραφή, ΣυναλλασΧρέωση, ΣυναλλασΠίστωση, ΑποθήκηςΠοσότητα, ΕπιρεάζειΚτήσεις) VALUES (@p0, @p1, 1, 0, -1, 1)",
                 επιρροή, "Πώληση (δοκιμή)")
        Εκτέλεσε("INSERT INTO ΠαραστατικάΠαράμετροι (id, Κωδικός, Περιγραφή, ΕπιρεάζειGUID, ΣκοπόςΔιακίνησης, Αντίγραφα, Εκκρεμότητα, ΦόρμαΧρηματοοικονομικών) VALUES (@p0, @p1, @p2, @p3, @p4, 2, 1, 3)",
                 παραστατικό, "ΤΔ-Τ", "Τιμολόγιο δοκιμής", επιρροή, "Πώληση")
        Try
            Using χ As New Χρήστης
                Using π As New ParamsParastClass(Σύνδεση, παραστατικό)
                    Assert.Equal("", π.ΛαθοςΣτοΦορτωμαDataset)
                    Assert.Equal("Τιμολόγιο δοκιμής", π.Περιγραφή)
                    Assert.Equal("Πώληση", π.ΣκοπόςΔιακίνησης)
                    Assert.Equal(2, π.Αντίγραφα)
                    Assert.True(π.Εκκρεμότητα)
                    Assert.Equal(3, π.ΦόρμαΧρηματοοικονομικών)
                    Assert.Equal(επιρροή, π.ΕπιρεάζειGUID)
                    ' Opened with the GUID the type loaded, so this also checks the link between
                    ' the two rows; 1, 0, -1 and 1 come back as seeded.
                    Using ε As New ParamsParastEpirClass(Σύνδεση, π.ΕπιρεάζειGUID)
                        Assert.Equal(1, ε.ΣυναλλασΧρέωση)
                        Assert.Equal(0, ε.ΣυναλλασΠίστωση)
                        Assert.Equal(-1, ε.ΑποθήκηςΠοσότητα)
                        Assert.True(ε.ΕπιρεάζειΚτήσεις)
                        ε.ΣυναλλασΠίστωση = -1
                        ' The effect is saved and disposed before the type's own save.
                        Assert.True(ε.Αποθηκευση())
                    End Using
                    π.ΣκοπόςΔιακίνησης = "Επιστροφή"
                    π.Εκκρεμότητα = False
                    Assert.True(π.Αποθηκευση())
                End Using
                ' Checked after both records are disposed: neither the loads nor the saves may
                ' record a message.
                Assert.Empty(χ.Μηνύματα)
            End Using
            Assert.Equal("Επιστροφή", Τιμή("SELECT ΣκοπόςΔιακίνησης FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", παραστατικό))
            ' The bit column comes back as Boolean, and CBool keeps that form for the check.
            Assert.False(CBool(Τιμή("SELECT Εκκρεμότητα FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", παραστατικό)))
            Assert.Equal(-1, CInt(Τιμή("SELECT ΣυναλλασΠίστωση FROM ΠαραστατικάΠαράμετροιΕπιρεάζουν WHERE id = @p0", επιρροή)))
        Finally
            Εκτέλεσε("DELETE FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", παραστατικό)
            Εκτέλεσε("DELETE FROM ΠαραστατικάΠαράμετροιΕπιρεάζουν WHERE id = @p0", επιρροή)
        End Try
    End Sub
    ' A new row that is added and then deleted as the current one goes; the loaded row stays.
    <Fact>
    Public Sub ΠαράμετροιΠαραστατικού_ΔιαγραφήΤρέχουσαςΣβήνειΤηΝέαΕγγραφή()
        ' Seeds one type, then starts a new record, gives it an id and a code, ends it, and
        ' deletes it as the current record before saving.
        Dim υπάρχον = Guid.NewGuid, νέο = Guid.NewGuid
        Εκτέλεσε("INSERT INTO ΠαραστατικάΠαράμετροι (id, Κωδικός, Περιγραφή) VALUES (@p0, @p1, @p2)", υπάρχον, "ΤΔ-Υ", "Υπάρχον δοκιμής")
        Try
            Using χ As New Χρήστης, π As New ParamsParastClass(Σύνδεση, υπάρχον)
                π.ΝεαΕγγραφηΕναρξη()
                π.id = νέο
                π.Κωδικός = "ΤΔ-Ν"
                ' The new record must be accepted, so that the delete acts on it and not on the
                ' loaded row.
                Assert.True(π.ΝεαΕγγραφηΤελος())
                π.ΔιαγραφήΤρέχουσαςΕγγραφής()
                Assert.True(π.Αποθηκευση())
                Assert.Empty(χ.Μηνύματα)
            End Using
            ' The loaded row survives, and the new id never reaches the table.
            Assert.Equal(1, CInt(Τιμή("SELECT COUNT(*) FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", υπάρχον)))
            Assert.Equal(0, CInt(Τιμή("SELECT COUNT(*) FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", νέο)))
        Finally
            Εκτέλεσε("DELETE FROM ΠαραστατικάΠαράμετροι WHERE id IN (@p0, @p1)", υπάρχον, νέο)
        End Try
    End Sub
End Class
