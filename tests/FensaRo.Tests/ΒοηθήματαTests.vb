Imports FensaRo

''' <summary>Search normalisation and its database objects, SQL literals, form utilities, icons and Greeklish.</summary>
Public Class ΒοηθήματαTests

    ''' <summary>
    ''' The map turns Greek and Latin keys to one Latin form; set up in the database, dbo.SearchAny and the
    ''' triggers keep the search columns in the same form, so a LIKE on them finds what the user typed.
    ''' </summary>
    <Fact>
    Public Sub SearchAny_ΟΧάρτηςΚαιΤαΑντικείμεναΤηςΒάσης()
        ' The watcher is opened before the map is set up, so any message box raised while setting
        ' up is answered and its text kept; the empty-text check below then proves that none
        ' appeared.
        Using μηνύματα As New ΜηνύματαΠουΕμφανίστηκαν, φ As New Φίλτρο(ConnStr)
            ' A trailing asterisk becomes the LIKE wildcard, and the Greek name comes back in
            ' upper-case Latin: "Άρης*" gives "ARHS%".
            Assert.Equal("ARHS%", φ._SearchAny_new("Άρης*"))
            ' Empty input still yields a usable pattern, a lone "%", which matches every row.
            Assert.Equal("%", φ._SearchAny_new(""))
            ' ΦίλτροΓιαLike only swaps the asterisk for "%"; unlike _SearchAny_new, it leaves the
            ' Greek letters and the accent as typed.
            Assert.Equal("ΆΡΗΣ%", φ.ΦίλτροΓιαLike("ΆΡΗΣ*"))
            φ.SearchAny_Από__Σε__Αρχικοποίηση()
            Assert.Empty(μηνύματα.Κείμενα)
            ' The database map must hold one row in AppSearchAny for each entry of the program's
            ' SearchAny_Από array.
            Assert.Equal(φ.SearchAny_Από.Length, CInt(Sql("SELECT COUNT(*) FROM AppSearchAny")))

            ' A random six-character suffix keeps the code unique when runs share one database.
            Dim id = Guid.NewGuid, κ = "Κ" & Guid.NewGuid.ToString("N").Substring(0, 6)
            Sql("INSERT INTO Συναλλασσόμενοι (id, Κωδικός, Επωνυμία) VALUES (@p0, @p1, @p2)", id, κ, "Ψαράς Θωμάς")
            ' The insert trigger fills ΕπωνυμίαSearchAny, and its value must equal the program's
            ' own normalisation of the same name.
            Assert.Equal(φ._SearchAny_new("Ψαράς Θωμάς"), Sql("SELECT ΕπωνυμίαSearchAny FROM Συναλλασσόμενοι WHERE id = @p0", id))
            ' The update must refresh the search column too; otherwise the LIKE below would still
            ' see "Ψαράς Θωμάς".
            Sql("UPDATE Συναλλασσόμενοι SET Επωνυμία = @p1 WHERE id = @p0", id, "Ρήγας Φεραίος")
            ' The lower-case fragment "φερ" is normalised the same way and wrapped in "%" on both
            ' sides, so it is found inside the normalised "Ρήγας Φεραίος". The code column is
            ' matched exactly.
            Dim βρέθηκε = Sql("SELECT id FROM Συναλλασσόμενοι WHERE ΕπωνυμίαSearchAny LIKE @p0 AND ΚωδικόςSearchAny = @p1", "%" & φ._SearchAny_new("φερ") & "%", φ._SearchAny_new(κ))
            Assert.Equal(id, βρέθηκε)
        End Using
    End Sub

    ''' <summary>Literals and tolerant conversions, read back through the SQL Server stand-in.</summary>
    <Fact>
    Public Sub ΤύποιSQL_ΗμερομηνίεςΚαιΑριθμοί()
        ' Each literal built by MDL_vartypes is run as a bare SELECT, so the server parses it back
        ' into a value.
        Using v As New MDL_vartypes
            Dim d = New Date(2024, 3, 5, 14, 7, 9)
            ' With True, the literal keeps the time of day, so d comes back whole.
            Assert.Equal(d, Sql("SELECT " & v.SQL_Date(d, True)))
            ' Without the flag only the date is written, so 14:07:09 is dropped.
            Assert.Equal(d.Date, Sql("SELECT " & v.SQL_Date(d)))
            ' SQL_Now keeps hours and minutes but drops seconds: 14:07:09 reads back as 14:07:00.
            Assert.Equal(New Date(2024, 3, 5, 14, 7, 0), Sql("SELECT " & v.SQL_Now(d)))
            Assert.Equal(1, CInt(Sql("SELECT CASE WHEN " & v.SQL_Boolean(True) & " = 1 THEN 1 ELSE 0 END")))
            ' This asks for 2 decimals, a width of 8 padded with leading spaces, and "." as
            ' separator: 3.14159 rounds to "3.14", which is padded to "    3.14".
            Assert.Equal("    3.14", v.SQL_ToNum(3.14159D, 2, 8, "."))
            ' A width of 0 adds no padding, and the separator argument is used as given, so the
            ' result is "12,50".
            Assert.Equal("12,50", v.SQL_ToNum(12.5D, 2, 0, ","))
            ' Unparsable text gives a date that HasValue_DATE reports as empty, rather than
            ' raising an error.
            Assert.False(v.HasValue_DATE(v.ConvAnyTo_DATE("όχι ημερομηνία")))
            ' A string too short to be a Guid gives the empty Guid's text.
            Assert.Equal(Guid.Empty.ToString, v.Parse_GUIDLIKE_AS_STRING("123"))
            Using m As New MdlExecuteSQL(ConnStr)
                Dim πίνακας = "Δοκιμή" & Guid.NewGuid.ToString("N").Substring(0, 6)
                Try
                    Assert.True(m.CreateNewTable_sql(πίνακας, True, True))
                    Assert.True(m.AddNewColumn(πίνακας, "Ποσό", v._decimal(18, 2)))
                    Assert.True(m.AddNewColumn(πίνακας, "Πότε", v._datetime))
                    ' The amount passes through SQL_ToNum with two decimals, so 7.456 is already
                    ' written as 7.46 in the statement.
                    Assert.True(m.SQLExecuteFromString(ConnStr, String.Format("INSERT INTO {0} (Ποσό, Πότε) VALUES ({1}, {2})", πίνακας, v.SQL_ToNum(7.456D, 2, 0, "."), v.SQL_Date(d)), False))
                    Assert.Equal(7.46D, m.SQLExecuteFromStringReturnFirstNumericlValueOrZero("SELECT Ποσό FROM " & πίνακας, False))
                    ' The date literal carried no time, so the stored value is midnight of d's
                    ' day.
                    Assert.Equal(d.Date, CDate(m.SQLExecuteFromStringReturnFirstValueOrError("SELECT Πότε FROM " & πίνακας, False, "")))
                Finally
                    ' The drop sits in Finally, so a failed assertion does not leave the table
                    ' behind.
                    m.SQLExecuteFromString(ConnStr, "DROP TABLE " & πίνακας, False)
                End Try
            End Using
        End Using
    End Sub

    ''' <summary>An MDI child with a title is found (and brought forward) under a DevExpress or a plain parent.</summary>
    <Fact>
    Public Sub ΒοηθήματαΦορμών_ΠαιδίΜεΤονΊδιοΤίτλο()
        Using γονέας As New DevExpress.XtraEditors.XtraForm With {.IsMdiContainer = True}
            γονέας.Show()
            Dim α As New Form With {.Text = "Καρτέλα", .MdiParent = γονέας}, β As New Form With {.Text = "Ευρετήριο", .MdiParent = γονέας}
            α.Show()
            β.Show()
            Dim u As New FormUtils
            ' With True, the matching child is also activated: α becomes the active child even
            ' though β was shown after it.
            Assert.True(u.φορμαΥπαρχειΜεΤονΙδιοΤιτλο_DXForm("Καρτέλα", True, γονέας))
            Assert.Same(α, γονέας.ActiveMdiChild)
            Assert.False(u.φορμαΥπαρχειΜεΤονΙδιοΤιτλο_DXForm("Άλλη", True, γονέας))
            Assert.True(u.φορμαΥπαρχειΜεΤονΙδιοΤιτλο_WinForm("Ευρετήριο", False, γονέας))
            ' With no parent there are no children to search, so even an existing title gives
            ' False.
            Assert.False(u.φορμαΥπαρχειΜεΤονΙδιοΤιτλο_WinForm("Καρτέλα", True, Nothing))
            Dim γ As New Form
            ' The expected width is twice a quarter of the working area, with the quarter rounded
            ' first. For a 1366-pixel area, CInt(341.5) rounds to even as 342, and 342 × 2 = 684.
            u.ΣτοΚέντρο(γονέας, γ, 3)
            Assert.Equal(CInt(Screen.PrimaryScreen.WorkingArea.Width / 4) * 2, γ.Width)
        End Using
    End Sub

    ''' <summary>The icons come from the program's icons folder (the blank placeholders it ships); a missing file gives Nothing.</summary>
    <Fact>
    Public Sub Εικονίδια_ΑπόΤονΦάκελοΤουΠρογράμματος()
        ' The icons class reads from the "icons" folder beside the entry assembly, not the test
        ' assembly.
        Dim φάκελος = Path.Combine(ΦάκελοςΠρογράμματος, "icons")
        Using i As New icons
            Assert.True(Directory.Exists(φάκελος))
            ' The test assembly's icons are copied over the program's, overwriting same-named
            ' files, so the images loaded below are known ones.
            For Each f In Directory.GetFiles(Path.Combine(Path.GetDirectoryName(GetType(ΒοηθήματαTests).Assembly.Location), "icons"))
                File.Copy(f, Path.Combine(φάκελος, Path.GetFileName(f)), True)
            Next
            Using ok = i._okImage16, exit32 = i._exitImage
                Assert.Equal(16, ok.Width)
                Assert.Equal(32, exit32.Width)
            End Using
            ' Once the print icon's file is gone, its property returns Nothing rather than
            ' throwing.
            File.Delete(Path.Combine(φάκελος, "05print16.png"))
            Assert.Null(i._printImage16)
        End Using
    End Sub

    ''' <summary>
    ''' Greeklish converts single words and also rewrites a whole text file in place; a fresh temp
    ''' folder keeps the file private to this run.
    ''' </summary>
    <Fact>
    Public Sub Greeklish_ΞαναγράφειΤοΑρχείο()
        Dim αρχείο = Path.Combine(ΝέοςΦάκελος(), "κείμενο.txt")
        File.WriteAllLines(αρχείο, {"Καλημέρα Θεσσαλονίκη", "Ψωμί 2 τεμ."})
        Using g As New Greeklish
            Assert.Equal("Kalimera", g.ΣεGreeklish("Καλημέρα"))
            g.ΜετατροπηΣεGreeklish(αρχείο)
        End Using
        ' The file is overwritten line by line: "Θεσσαλονίκη" becomes "Tessaloniki" and "Ψωμί"
        ' becomes "Comi", while the digit, the spaces and the full stop pass through unchanged.
        Assert.Equal({"Kalimera Tessaloniki", "Comi 2 tem."}, File.ReadAllLines(αρχείο))
    End Sub
End Class
