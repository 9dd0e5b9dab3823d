Imports FensaRo
Imports GaltaRix

' ParamsUtils.επεξεργασιαΠινακα edits a table in the grid dialog and writes what the user confirms.
Public Class ParamsUtilsTests

    ''' <summary>
    ''' A referenced status is kept and a free one is deleted: one row of ΠαραστατικάΠαράμετροι
    ''' points at the first seeded status, and in the grid the test adds a third row and presses
    ''' delete on both seeded rows before OK.
    ''' </summary>
    <Fact>
    Public Sub ΕπεξεργασίαΠίνακα_ΓράφειΝέαΚαιΔιαγραφέςΕκτόςΑπόΌσαΧρησιμοποιούνται()
        ' Eight hex digits of a fresh GUID make the prefix unique to this run, so the LIKE filter
        ' of the grid's query and the cleanup reach only rows this test wrote, including the one
        ' the grid adds.
        Dim πρόθεμα = "Δοκιμή " & Guid.NewGuid.ToString("N").Substring(0, 8) & " "
        Dim χρησιμοποιείται = Guid.NewGuid, ελεύθερη = Guid.NewGuid, παραστατικό = Guid.NewGuid
        Εκτέλεσε("INSERT INTO ΧρήματαΚαταστάσεις (id, Περιγραφή) VALUES (@p0, @p1), (@p2, @p3)", χρησιμοποιείται, πρόθεμα & "Α", ελεύθερη, πρόθεμα & "Β")
        Εκτέλεσε("INSERT INTO ΠαραστατικάΠαράμετροι (id, Κωδικός, ΧρήματαΚαταστάσεις) VALUES (@p0, @p1, @p2)", παραστατικό, "ΔΚ", χρησιμοποιείται)
        ' The referencing row is deleted before the statuses so nothing still points at them when
        ' they go, and both deletes run even when an assertion fails.
        Try
            ' Declared outside the Using so it can be checked after the dialog's steps have run
            ' and ParamsUtils has been disposed.
            Dim αποθηκεύτηκε As Boolean
            Using χ As New Χρήστης, π As New ParamsUtils(Σύνδεση)
                χ.Όταν(Of f_GridViewDialog)(
                    Sub(f)
                        Dim v = Όψη(f, "GridControl1")
                        Dim διαγραφή = Κουμπί(f, "ΔιαγραφήToolStripButton")
                        ΝέαΓραμμή(v, "Περιγραφή", πρόθεμα & "Γ")
                        Πήγαινε(v, "Περιγραφή", πρόθεμα & "Α")
                        διαγραφή.PerformClick()
                        Πήγαινε(v, "Περιγραφή", πρόθεμα & "Β")
                        διαγραφή.PerformClick()
                        Βρες(Of Button)(f, "ΟΚSimpleButton").PerformClick()
                    End Sub)
                αποθηκεύτηκε = π.επεξεργασιαΠινακα("ΧρήματαΚαταστάσεις",
                    "SELECT COUNT(*) FROM ΠαραστατικάΠαράμετροι WHERE ΧρήματαΚαταστάσεις = '{0}'",
                    "SELECT id, Περιγραφή FROM ΧρήματαΚαταστάσεις WHERE Περιγραφή LIKE N'" & πρόθεμα & "%' ORDER BY Περιγραφή")
                ' Exactly these two messages, in this order: the refusal for the used status, then
                ' the prompt shown on OK. Deleting the free status adds no message.
                Assert.Equal({"Δεν επιτρέπεται η διαγραφή.", "Να αποθηκευτούν οι αλλαγές;"}, χ.Μηνύματα)
            End Using
            Assert.True(αποθηκεύτηκε)
            ' The refused delete left the used status in the table, while the free one is gone.
            Assert.Equal(1, CInt(Τιμή("SELECT COUNT(*) FROM ΧρήματαΚαταστάσεις WHERE id = @p0", χρησιμοποιείται)))
            Assert.Equal(0, CInt(Τιμή("SELECT COUNT(*) FROM ΧρήματαΚαταστάσεις WHERE id = @p0", ελεύθερη)))
            ' If no row carries the new description, ExecuteScalar returns Nothing and IsType
            ' fails. The grid never set an id, yet a Guid was stored.
            Dim νέα = Τιμή("SELECT id FROM ΧρήματαΚαταστάσεις WHERE Περιγραφή = @p0", πρόθεμα & "Γ")
            Assert.IsType(Of Guid)(νέα)
        Finally
            Εκτέλεσε("DELETE FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", παραστατικό)
            Εκτέλεσε("DELETE FROM ΧρήματαΚαταστάσεις WHERE Περιγραφή LIKE @p0", πρόθεμα & "%")
        End Try
    End Sub

    ' A cell still being edited when OK is pressed is written with it.
    <Fact>
    Public Sub ΕπεξεργασίαΠίνακα_ΓράφειΑλλαγήΚελιούΧωρίςΑλλαγήΓραμμής()
        Dim πρόθεμα = "Δοκιμή " & Guid.NewGuid.ToString("N").Substring(0, 8) & " "
        Dim κατάσταση = Guid.NewGuid
        Εκτέλεσε("INSERT INTO ΧρήματαΚαταστάσεις (id, Περιγραφή) VALUES (@p0, @p1)", κατάσταση, πρόθεμα & "Α")
        Try
            Dim αποθηκεύτηκε As Boolean
            Using χ As New Χρήστης, π As New ParamsUtils(Σύνδεση)
                χ.Όταν(Of f_GridViewDialog)(
                    Sub(f)
                        Dim v = Όψη(f, "GridControl1")
                        Πήγαινε(v, "Περιγραφή", πρόθεμα & "Α")
                        ' The value is set on the focused row, which is never left, so it reaches
                        ' the table only if OK ends the pending row edit before writing.
                        v.SetFocusedRowCellValue("Περιγραφή", πρόθεμα & "Β")
                        Βρες(Of Button)(f, "ΟΚSimpleButton").PerformClick()
                    End Sub)
                αποθηκεύτηκε = π.επεξεργασιαΠινακα("ΧρήματαΚαταστάσεις",
                    "SELECT COUNT(*) FROM ΠαραστατικάΠαράμετροι WHERE ΧρήματαΚαταστάσεις = '{0}'",
                    "SELECT id, Περιγραφή FROM ΧρήματαΚαταστάσεις WHERE Περιγραφή LIKE N'" & πρόθεμα & "%' ORDER BY Περιγραφή")
                ' Only the save prompt: nothing was deleted, so there is no refusal.
                Assert.Equal({"Να αποθηκευτούν οι αλλαγές;"}, χ.Μηνύματα)
            End Using
            Assert.True(αποθηκεύτηκε)
            ' Read back by the seeded id, so this checks an update of that row rather than a new
            ' one.
            Assert.Equal(πρόθεμα & "Β", Τιμή("SELECT Περιγραφή FROM ΧρήματαΚαταστάσεις WHERE id = @p0", κατάσταση))
        Finally
            Εκτέλεσε("DELETE FROM ΧρήματαΚαταστάσεις WHERE id = @p0", κατάσταση)
        End Try
    End Sub
End Class
