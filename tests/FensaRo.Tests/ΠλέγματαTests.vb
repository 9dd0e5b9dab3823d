Imports FensaRo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>Grid helpers, lookups and the simple grid window, over rows of the database.</summary>
Public Class ΠλέγματαTests

    ''' <summary>Three goods of one code prefix (amounts 10, 0, -5); returns the prefix.</summary>
    Private Shared Function ΝέαΕίδη() As String
        ' A random prefix keeps these rows apart from earlier runs, so each query below sees
        ' exactly three goods.
        Dim κ = "Ε" & Guid.NewGuid.ToString("N").Substring(0, 8)
        ' The amounts cover positive, zero and negative values, for the two colour rules and for
        ' the sum 10 + 0 − 5 = 5.
        Dim τιμές = {10D, 0D, -5D}
        For i = 0 To 2
            Sql("INSERT INTO Είδη (id, Κωδικός, Περιγραφή, ΤιμήΠώλησηςΧ) VALUES (@p0, @p1, @p2, @p3)", Guid.NewGuid, κ & i, "Είδος " & i, τιμές(i))
        Next
        Return κ
    End Function

    ''' <summary>
    ''' The form is returned ByRef so the caller can close it; the grid is shown so the view lays
    ''' out its rows.
    ''' </summary>
    Private Shared Function ΝέοΠλέγμα(ByRef φόρμα As Form) As GridView
        φόρμα = New Form
        Dim g As New GridControl With {.Dock = DockStyle.Fill}
        Dim gv As New GridView
        g.MainView = gv
        φόρμα.Controls.Add(g)
        φόρμα.Show()
        Return gv
    End Function

    ''' <summary>A view filled by SQL: helper columns hidden, the amount formatted and summed, exports and checks.</summary>
    <Fact>
    Public Sub ΠλέγμαΑπόSQL_ΜορφήΣύνολοΚαιΕξαγωγή()
        Dim κ = ΝέαΕίδη()
        Dim φόρμα As Form = Nothing
        Dim gv = ΝέοΠλέγμα(φόρμα)
        Using gr As New Grid
            ' Besides the connection, SQL and view, ΓέμισεGridView takes seven flags; with this
            ' call, id and LastUpdate end up hidden, as the checks below show.
            Assert.True(gr.ΓέμισεGridView(ConnStr, String.Format("SELECT id, Κωδικός, ΤιμήΠώλησηςΧ, LastUpdate FROM Είδη WHERE Κωδικός LIKE '{0}%' ORDER BY Κωδικός", κ), gv, False, False, False, True, True, True, False))
            Assert.Equal(3, gv.RowCount)
            Assert.Equal(-1, gv.Columns("id").VisibleIndex)
            Assert.Equal(-1, gv.Columns("LastUpdate").VisibleIndex)
            ' Formats the amount with two decimals and adds a sum footer captioned "Σύνολο".
            gr.ΡυθμίσειςΣτήληςΑριθμού(gv, "ΤιμήΠώλησηςΧ", 2, True, "Σύνολο")
            Dim άθροισμα = gv.Columns("ΤιμήΠώλησηςΧ").Summary.Single(Function(s) s.SummaryType = DevExpress.Data.SummaryItemType.Sum)
            Assert.Equal(5D, CDec(άθροισμα.SummaryValue))
            ' The expected text uses the current culture's "n2", so the check holds whatever the
            ' decimal separator.
            Assert.Equal((-5D).ToString("n2"), gv.GetRowCellDisplayText(2, "ΤιμήΠώλησηςΧ"))
            gr.ΕμφάνισηΑρνητικώνΑριθμώνΚόκκινα(gv, "ΤιμήΠώλησηςΧ")
            gr.ΕμφάνισηΜηδενικώνΑριθμώνΓκρι(gv, "ΤιμήΠώλησηςΧ")
            ' The format conditions keep the order they were added in: red for negatives, then
            ' light grey for zeros.
            Assert.Equal({Drawing.Color.Red, Drawing.Color.LightGray}, gv.FormatConditions.Select(Function(c) c.Appearance.ForeColor).ToArray)

            ' Row 1 holds code κ1, which no other row has, so the check passes.
            gv.FocusedRowHandle = 1
            Assert.True(gr.ΔενΥπαρχειΙδιαΤιμηΣεΑλληΓραμμηΤουGridView(gv, "Κωδικός"))
            ' Row 0 now also holds κ1, so the same check on focused row 1 finds a duplicate.
            gv.SetRowCellValue(0, "Κωδικός", κ & "1")
            Assert.False(gr.ΔενΥπαρχειΙδιαΤιμηΣεΑλληΓραμμηΤουGridView(gv, "Κωδικός"))

            Dim csv = Path.Combine(ΝέοςΦάκελος(), "είδη.csv")
            Assert.True(gr.ΕξαγωγήΣεCSVFileStream(gv, False, csv))
            ' Only visible columns are written, separated by ";" with no header row, and amounts
            ' appear in "n2" display form; row 0 shows its edited code κ1.
            Assert.Equal({κ & "1;" & (10D).ToString("n2"), κ & "1;" & (0D).ToString("n2"), κ & "2;" & (-5D).ToString("n2")},
                         File.ReadAllLines(csv, Text.Encoding.Default))
            ' A file that cannot be written (its folder is missing) is reported as a failure.
            Using μηνύματα As New ΜηνύματαΠουΕμφανίστηκαν
                ' The "όχι" subfolder is never created, so the file cannot be opened.
                Assert.False(gr.ΕξαγωγήΣεCSVFileStream(gv, False, Path.Combine(Path.GetDirectoryName(csv), "όχι", "είδη.csv")))
            End Using
        End Using
        φόρμα.Close()
    End Sub

    ''' <summary>
    ''' The print preview asks for orientation and heading; the heading and the title go above the grid's rows.
    ''' The selected rows are copied as tab text; a value picked from a SQL dialog goes into the focused cell.
    ''' </summary>
    <Fact>
    Public Sub ΠλέγμαΠροεπισκόπησηΑντιγραφήΚαιΕπιλογήΑπόΔιάλογο()
        Dim κ = ΝέαΕίδη()
        Dim φόρμα As Form = Nothing
        Dim gv = ΝέοΠλέγμα(φόρμα)
        Using gr As New Grid
            gr.ΓέμισεGridView(ConnStr, String.Format("SELECT id, Κωδικός, Περιγραφή FROM Είδη WHERE Κωδικός LIKE '{0}%' ORDER BY Κωδικός", κ), gv, False, False, False, False, True, True, False)
            ΌτανΑνοίξει(Of f_ΚάνεΕρώτηση)(Sub(d)
                                              Όλα(d).Single(Function(c) c.Name = "MemoEdit1").Text = "Αποθήκη Κεντρική"
                                              ' Ticking the box adds the title to the page; the
                                              ' memo supplies the heading.
                                              CType(Όλα(d).Single(Function(c) c.Name = "ΝαΕμφανιστείΟΤίτλοςCheckEdit"), DevExpress.XtraEditors.CheckEdit).Checked = True
                                              ΚάνεΚλικ(d, "ΟΚ")
                                          End Sub)
            ' Before opening the preview, the call asks through f_ΚάνεΕρώτηση, which the handler
            ' above fills in and confirms.
            gr.ΠροεπισκόπισηGridView(gv.GridControl, False, False, "", "Κατάλογος ειδών")
            Dim προεπισκόπηση = Application.OpenForms.OfType(Of DevExpress.XtraPrinting.PrintPreviewFormEx).Last
            Dim σελίδα = Όλα(προεπισκόπηση).OfType(Of PictureBox).First.AccessibleDescription.Split(CChar(vbLf))
            προεπισκόπηση.Close()
            ' The heading comes first, then the title, both above the rows.
            Assert.Equal({"Αποθήκη Κεντρική", "Κατάλογος ειδών"}, σελίδα.Take(2).ToArray)
            ' Cells are tab-separated, and the hidden id column is absent, so each row's text
            ' starts with the code.
            Assert.Contains(κ & "2" & vbTab & "Είδος 2", σελίδα)

            gv.SelectRow(0)
            gv.SelectRow(2)
            gr.Αντιγραφή_Copy(gv)
            ' Each selected row's visible cells are each followed by a tab, and rows end with
            ' CRLF; the unselected row 1 is left out.
            Assert.Equal(κ & "0" & vbTab & "Είδος 0" & vbTab & vbCrLf & κ & "2" & vbTab & "Είδος 2" & vbTab & vbCrLf, Clipboard.GetText)

            gv.FocusedRowHandle = 0
            gv.FocusedColumn = gv.Columns("Περιγραφή")
            ΌτανΑνοίξει(Of f_GridViewDialog)(Sub(d)
                                                 d.GridView1.FocusedRowHandle = 2
                                                 Πάτα(d, Keys.Enter)
                                             End Sub)
            ' The dialog's SQL returns Περιγραφή first; the picked row's "Περιγραφή" value is
            ' written into the focused cell.
            gr.Βαλε_setFocused_Απο_gridDialog(gv, String.Format("SELECT Περιγραφή, id FROM Είδη WHERE Κωδικός LIKE '{0}%' ORDER BY Κωδικός", κ), "Περιγραφή", ConnStr)
            Assert.Equal("Είδος 2", gv.GetRowCellValue(0, "Περιγραφή"))
        End Using
        φόρμα.Close()
    End Sub

    ''' <summary>Lookups filled from SQL (value, text, hidden Guid columns), another column of the chosen row, and a grid column's lookup.</summary>
    <Fact>
    Public Sub ΛίστεςΕπιλογής_ΑπόSQLΚαιΣτηλήςΠλέγματος()
        Dim κ = ΝέαΕίδη()
        Dim sq = String.Format("SELECT Κωδικός, Περιγραφή, id FROM Είδη WHERE Κωδικός LIKE '{0}%' ORDER BY Κωδικός", κ)
        Dim le As New DevExpress.XtraEditors.LookUpEdit
        Using l As New FensaRo.LookUpEdit
            ' With this SQL, the first column becomes the value member and the second the display
            ' member, and the Guid column is hidden.
            l.ΓέμισεLookUpEdit_ΑπόSQL(le, ConnStr, sq, True, False)
            Assert.Equal("Κωδικός", le.Properties.ValueMember)
            Assert.Equal("Περιγραφή", le.Properties.DisplayMember)
            Assert.False(le.Properties.Columns("id").Visible)
            ' The dropdown height equals the row count, 3.
            Assert.Equal(3, le.Properties.DropDownRows)
            le.EditValue = κ & "1"
            Assert.Equal("Είδος 1", le.Text)
            ' Returns the chosen row's id, which must match the database row with code κ1.
            Assert.Equal(Sql("SELECT id FROM Είδη WHERE Κωδικός = @p0", κ & "1"), l.ΦέρεΠεριεχόμενοΕπιλεγμένηςΓράμμηςΆλληςΣτήλης(le, "id"))

            ' With an array, each item's index is its value: index 0 is the empty string, so
            ' EditValue 2 shows the third item, "Επιταγή".
            l.ΓέμισεLookUpEdit_ΑπόSTRarray_DisplayMemberΠεριγραφή({"", "Μετρητά", "Επιταγή"}, False, le)
            le.EditValue = 2
            Assert.Equal("Επιταγή", le.Text)
        End Using

        Dim φόρμα As Form = Nothing
        Dim gv = ΝέοΠλέγμα(φόρμα)
        Dim dt As New DataTable
        ' The column is typed Guid so its value matches the lookup's id values.
        dt.Columns.Add("Είδος", GetType(Guid))
        dt.Rows.Add(Sql("SELECT id FROM Είδη WHERE Κωδικός = @p0", κ & "2"))
        gv.GridControl.DataSource = dt
        Using r As New LookUpRepository
            r.γεμισεLookUpRepository(gv, "Είδος", ConnStr, String.Format("SELECT id, Περιγραφή FROM Είδη WHERE Κωδικός LIKE '{0}%'", κ), "id", "Περιγραφή")
        End Using
        ' The cell shows the description looked up through its Guid, not the Guid itself.
        Assert.Equal("Είδος 2", gv.GetRowCellDisplayText(0, "Είδος"))
        Dim ripe = CType(gv.Columns("Είδος").ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
        ' The lookup's first column, the id, is hidden in the dropdown.
        Assert.False(ripe.Columns(0).Visible)
        φόρμα.Close()
    End Sub

    ''' <summary>The simple grid window shows table 0 and prints it.</summary>
    <Fact>
    Public Sub ΑπλόΠαράθυροΠλέγματος_ΔείχνειΚαιΤυπώνει()
        Dim κ = ΝέαΕίδη()
        Using m As New MdlExecuteSQL(ConnStr)
            Dim ds = m.SelectRows_ToDataset_ΜεΕνανΠίνακα(String.Format("SELECT Κωδικός, Περιγραφή FROM Είδη WHERE Κωδικός LIKE '{0}%' ORDER BY Κωδικός", κ))
            ' DX_FormFather shows table 0 of the given DataSet in its grid.
            Using f As New DX_FormFather(ds)
                f.Show()
                Dim gv = CType(Όλα(f).OfType(Of GridControl).Single.MainView, GridView)
                Assert.Equal(3, gv.RowCount)
                ' The toolbar's "Εκτύπωση" item opens a print preview of the grid.
                f.Controls.OfType(Of ToolStrip).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)).Single(Function(b) b.Text = "Εκτύπωση").PerformClick()
                Dim προεπισκόπηση = Application.OpenForms.OfType(Of DevExpress.XtraPrinting.PrintPreviewFormEx).Last
                Dim σελίδα = Όλα(προεπισκόπηση).OfType(Of PictureBox).First.AccessibleDescription
                προεπισκόπηση.Close()
                ' Printed rows keep their cells tab-separated.
                Assert.Contains(κ & "1" & vbTab & "Είδος 1", σελίδα)
            End Using
        End Using
    End Sub
End Class
