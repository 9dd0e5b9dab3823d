Imports FensaRo

''' <summary>The save prompt and the row-picker dialog, driven as a user does.</summary>
Public Class ΔιάλογοιTests

    <Fact>
    Public Sub ΕρώτησηΑποθήκευσης_ΜόνοΤοΝαιΑποθηκεύει()
        ΌτανΑνοίξει(Function(f) f.Text = "Αποθήκευση", Sub(f) ΚάνεΚλικ(f, "Yes"))
        Assert.True(μηνυματα.ναΑποθηκευτουνΟιΑλλαγες())
        ΌτανΑνοίξει(Function(f) f.Text = "Κλείσιμο", Sub(f) ΚάνεΚλικ(f, "No"))
        Assert.False(μηνυματα.ναΑποθηκευτουνΟιΑλλαγες("Να κλείσει;", "Κλείσιμο"))
    End Sub

    ''' <summary>Three traders listed by SQL; the user moves to the second row and presses Enter.</summary>
    <Fact>
    Public Sub ΔιάλογοςΓραμμών_EnterΕπιλέγειΤηνΕστιασμένη()
        Dim κ = "Δ" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim ids = Enumerable.Range(1, 3).Select(Function(i) Guid.NewGuid).ToArray
        For i = 0 To 2
            Sql("INSERT INTO Συναλλασσόμενοι (id, Κωδικός, Επωνυμία) VALUES (@p0, @p1, @p2)", ids(i), κ & i, "Πελάτης " & i)
        Next
        ' The database compares text without case (as SQL Server's Greek_CI_AS does): the lower-case prefix finds them.
        Dim sq = String.Format("SELECT id, Κωδικός, Επωνυμία FROM Συναλλασσόμενοι WHERE Κωδικός LIKE '{0}%' ORDER BY Κωδικός", κ.ToLower)
        Using f As New f_GridViewDialog(ConnStr, sq, True, True)
            ΌτανΑνοίξει(Of f_GridViewDialog)(Sub(d)
                                                 d.GridView1.FocusedRowHandle = 1
                                                 Πάτα(d, Keys.Enter)
                                             End Sub)
            Assert.Equal(DialogResult.OK, f.ShowDialog())
            Assert.Equal(ids(1), f.id)
            Assert.Equal(-1, f.GridView1.Columns("id").VisibleIndex)
        End Using
        ' Esc cancels with no id; the focus starts on the row whose first column holds the given value.
        Using f As New f_GridViewDialog(ConnStr, sq.Replace("id, Κωδικός", "Κωδικός, id"), True, True)
            f._τιμηColumn_0_ΓιαFocus = κ & "2"
            Dim εστιασμένο As Object = Nothing
            ΌτανΑνοίξει(Of f_GridViewDialog)(Sub(d)
                                                 εστιασμένο = d.GridView1.GetFocusedRowCellValue("id")
                                                 Πάτα(d, Keys.Escape)
                                             End Sub)
            Assert.Equal(DialogResult.Cancel, f.ShowDialog())
            Assert.Equal(ids(2), εστιασμένο)
            Assert.Equal(Guid.Empty, f.id)
        End Using
        ' A single row is picked at once; no row cancels at once.
        Using f As New f_GridViewDialog(ConnStr, sq.Replace("LIKE '" & κ.ToLower & "%'", "= '" & κ.ToLower & "0'"), True, True)
            Assert.Equal(DialogResult.OK, f.ShowDialog())
            Assert.Equal(ids(0), f.id)
        End Using
        Using f As New f_GridViewDialog(ConnStr, sq.Replace("LIKE '" & κ.ToLower & "%'", "= 'κανένας'"), True, True)
            Assert.Equal(DialogResult.Cancel, f.ShowDialog())
        End Using
    End Sub

    ''' <summary>The focus goes to the row of the given value also past a row whose first column is empty.</summary>
    <Fact>
    Public Sub ΔιάλογοςΓραμμών_ΕστίασηΠέραΑπόΚενήΤιμή()
        Dim κ = "Δ" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim ids = {Guid.NewGuid, Guid.NewGuid}
        Sql("INSERT INTO Συναλλασσόμενοι (id, Κωδικός) VALUES (@p0, @p1)", ids(0), κ & "0")
        Sql("INSERT INTO Συναλλασσόμενοι (id, Κωδικός, Επωνυμία) VALUES (@p0, @p1, @p2)", ids(1), κ & "1", "Πελάτης 1")
        Using f As New f_GridViewDialog(ConnStr, String.Format("SELECT Επωνυμία, id FROM Συναλλασσόμενοι WHERE Κωδικός LIKE '{0}%' ORDER BY Κωδικός", κ), True, True)
            f._τιμηColumn_0_ΓιαFocus = "Πελάτης 1"
            ΌτανΑνοίξει(Of f_GridViewDialog)(Sub(d) Πάτα(d, Keys.Enter))
            Assert.Equal(DialogResult.OK, f.ShowDialog())
            Assert.Equal(ids(1), f.id)
        End Using
    End Sub

End Class
