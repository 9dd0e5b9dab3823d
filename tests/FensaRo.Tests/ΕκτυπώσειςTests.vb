Imports FensaRo

''' <summary>Documents and reports through RepX and the report stand-in (printers are the stand-in's spool folder).</summary>
Public Class ΕκτυπώσειςTests

    ''' <summary>
    ''' Reads every PDF this printer left in the spool folder, matched by the printer name and a
    ''' dash, and returns their text; the number of files shows how many copies that printer got.
    ''' </summary>
    Private Shared Function Εκτυπώσεις(ByVal spool As String, ByVal εκτυπωτής As String) As String()
        Return Directory.GetFiles(spool, εκτυπωτής & "-*.pdf").Select(Function(f) ΚείμενοPDF(f)).ToArray
    End Function

    ''' <summary>
    ''' The print dialog lists the document type's copies; the user unticks the third and presses print: each
    ''' ticked copy goes to its printer with its own label, and the document is marked printed.
    ''' </summary>
    <Fact>
    Public Sub ΕκτύπωσηΠαραστατικού_ΚάθεΑντίγραφοΣτονΕκτυπωτήΤου()
        Dim spool = ΝέοςΦάκελος()
        ' Printing is directed to a fresh empty folder, so every file counted later comes from
        ' this run only.
        Environment.SetEnvironmentVariable("PRINT_SPOOL", spool)
        Dim αρ = "ΤΔΑ " & Guid.NewGuid.ToString("N").Substring(0, 6)
        ' The arguments after the number pair up as label and printer: three copies, two on Laser
        ' and one on Inkjet.
        Dim id = ΝέοΠαραστατικό(αρ, "ΠΡΩΤΟΤΥΠΟ", "Laser", "ΑΝΤΙΓΡΑΦΟ ΠΕΛΑΤΗ", "Inkjet", "ΑΡΧΕΙΟ", "Laser")
        Dim εκτυπωτές As String() = Nothing
        ΌτανΑνοίξει(Function(f) f.Text = "Προετοιμασία εκτύπωσης",
                    Sub(f)
                        ' The dialog holds a single grid whose view lists one row per copy, in the
                        ' document type's order.
                        Dim gv = CType(Όλα(f).OfType(Of DevExpress.XtraGrid.GridControl).Single.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                        εκτυπωτές = Enumerable.Range(0, gv.RowCount).Select(Function(i) CStr(gv.GetRowCellValue(i, "Εκτυπωτής"))).ToArray
                        ' Row 2 is the third copy, "ΑΡΧΕΙΟ" on Laser; unticking it leaves Laser
                        ' with a single print.
                        gv.SetRowCellValue(2, "ΝαΕκτυπωθεί", False)
                        ΚάνεΚλικ(f, "Συνέχεια - εκτύπωση")
                    End Sub)
        ' ΕκτυπωσηΠαραστατικου blocks inside the modal print dialog, and the timer registered
        ' above acts on that dialog from within its loop.
        Using r As New RepX(ConnStr, RepX.ενοτηταΦορμων.Παραστατικά)
            Assert.True(r.ΕκτυπωσηΠαραστατικου(id))
        End Using
        Assert.Equal({"Laser", "Inkjet", "Laser"}, εκτυπωτές)
        Dim laser = Εκτυπώσεις(spool, "Laser"), inkjet = Εκτυπώσεις(spool, "Inkjet")
        ' Laser was given two copies but the third was unticked, so each printer holds exactly one
        ' file.
        Assert.Equal(1, laser.Length)
        Assert.Equal(1, inkjet.Length)
        ' Each print carries its own copy's label, not the first copy's.
        Assert.Contains("ΛεκτικόΕντύπου: ΠΡΩΤΟΤΥΠΟ", laser(0))
        Assert.Contains("ΛεκτικόΕντύπου: ΑΝΤΙΓΡΑΦΟ ΠΕΛΑΤΗ", inkjet(0))
        ' The document number and the line's description made by ΝέοΠαραστατικό reach the printed
        ' page.
        Assert.Contains("Παραστατικό: " & αρ, inkjet(0))
        Assert.Contains("ΠεριγραφήΕίδους: Καρέκλα " & αρ, inkjet(0))
        ' Εκτυπωμένο was inserted as 0, so True here shows the print call set it.
        Assert.Equal(True, Sql("SELECT Εκτυπωμένο FROM Παραστατικά WHERE id = @p0", id))
    End Sub


    ''' <summary>A report with no layout file yet, from the caller's data: to a PDF file and to the preview.</summary>
    <Fact>
    Public Sub ΑπόδοσηΑναφοράς_ΤαΔεδομέναΣεPDFΚαιΠροεπισκόπηση()
        Dim ds As New DataSet
        ds.Tables.Add("Καρτέλα")
        ds.Tables(0).Columns.Add("Παραστατικό")
        ds.Tables(0).Columns.Add("Επωνυμία")
        ds.Tables(0).Rows.Add("ΤΔΑ 7", "Γεωργίου Ε.Π.Ε.")
        ds.Tables(0).Rows.Add("ΤΔΑ 8", "Ζαχαρίου Ο.Ε.")
        Dim pdf = Path.Combine(ΝέοςΦάκελος(), "καρτέλα.pdf")
        Using r As New RepX(ConnStr, RepX.ενοτηταΦορμων.Φακελος_Forms)
            ' No layout file exists under this name, yet the PDF still lists each column as "name:
            ' value".
            r.Εκτυπωση_Προεπισκοπιση_Σχεδίαση_PDF_Εντύπων(ds, "ΚαρτέλαΧωρίςΦόρμα", "Καρτέλα", RepX.ενεργειαRepX.ΣεPDF, "", pdf)
            Dim κείμενο = ΚείμενοPDF(pdf)
            Assert.Contains("Παραστατικό: ΤΔΑ 8", κείμενο)
            Assert.Contains("Επωνυμία: Ζαχαρίου Ο.Ε.", κείμενο)
            ' After the call, the caller's table is named "Table" rather than "Καρτέλα"; the
            ' assertion pins this renaming of the passed DataSet.
            Assert.Equal("Table", ds.Tables(0).TableName)

            ' The preview form is not modal and stays open after RepX is disposed, so it is looked
            ' up afterwards.
            r.Εκτυπωση_Προεπισκοπιση_Σχεδίαση_PDF_Εντύπων(ds, "ΚαρτέλαΧωρίςΦόρμα", "Καρτέλα", RepX.ενεργειαRepX.Προεπισκοπιση)
        End Using
        Dim προεπισκόπηση = Application.OpenForms.OfType(Of DevExpress.XtraPrinting.PrintPreviewFormEx).Last
        ' The page text is read from each page PictureBox's AccessibleDescription, and the pages
        ' are joined with line feeds.
        Dim σελίδες = String.Join(vbLf, Όλα(προεπισκόπηση).OfType(Of PictureBox).Select(Function(p) p.AccessibleDescription))
        προεπισκόπηση.Close()
        ' The first row reaches the preview as well, not only the last one seen in the PDF.
        Assert.Contains("Επωνυμία: Γεωργίου Ε.Π.Ε.", σελίδες)
    End Sub

    ''' <summary>The user picks one of the section's forms; its designer opens over a sample of the report SQL.</summary>
    <Fact>
    Public Sub ΣχεδίασηΕντύπων_ΑνοίγειΤονΣχεδιαστήΜεΔείγμα()
        ' A random form name lets the designer window be found by its title.
        Dim φόρμα = "Δελτίο" & Guid.NewGuid.ToString("N").Substring(0, 6)
        Using r As New RepX(ConnStr, RepX.ενοτηταΦορμων.ΠωλησειςΑγορες)
            ' For the ΠωλησειςΑγορες section, forms are listed from Forms\Trans under the
            ' program's folder; an empty layout file is enough to be listed.
            Dim αρχείο = Path.Combine(ΦάκελοςΠρογράμματος, "Forms", "Trans", φόρμα & ".repx")
            File.WriteAllText(αρχείο, "<XtraReportsLayout />")
            Try
                ΌτανΑνοίξει(Of f_GridViewDialog)(Sub(d)
                                                     ' The picker lists form names in a "Φόρμες" column;
                                                     ' the handler focuses the new form's row and presses
                                                     ' Enter.
                                                     d.GridView1.FocusedRowHandle = Enumerable.Range(0, d.GridView1.RowCount).First(Function(i) CStr(d.GridView1.GetRowCellValue(i, "Φόρμες")) = φόρμα)
                                                     Πάτα(d, Keys.Enter)
                                                 End Sub)
                r.ΣχεδίασηΕντύπωνΠαραστατικών()
            Finally
                ' The file is deleted in Finally; by then the designer has already opened it.
                File.Delete(αρχείο)
            End Try
        End Using
        ' The designer stays open after RepX is disposed, and its title is the form's name.
        Dim σχεδιαστής = Application.OpenForms.OfType(Of DevExpress.XtraReports.UserDesigner.XRDesignFormEx).Single(Function(f) f.Text = φόρμα)
        ' The designer's single ListBox lists the fields of the sample data.
        Dim πεδία = Όλα(σχεδιαστής).OfType(Of ListBox).Single.Items.Cast(Of String).ToList
        σχεδιαστής.Close()
        Assert.EndsWith(φόρμα & ".repx", σχεδιαστής.FileName)
        Assert.Contains("Trans", σχεδιαστής.FileName)
        ' FILTER_REPORT appears among the fields next to document-line columns such as
        ' ΠεριγραφήΕίδους.
        Assert.Contains("FILTER_REPORT", πεδία)
        Assert.Contains("ΠεριγραφήΕίδους", πεδία)
    End Sub

    ''' <summary>The pickers of the parameters form: the section's forms, the printers and "PDF"; the ledger SQL runs.</summary>
    <Fact>
    Public Sub ΕπιλογείςΕκτυπωτήΚαιΦόρμας()
        Dim φόρμα = "Απόδειξη" & Guid.NewGuid.ToString("N").Substring(0, 6)
        Using r As New RepX(ConnStr, RepX.ενοτηταΦορμων.Καταχωρήσεις)
            ' For the Καταχωρήσεις section, forms are listed from Forms\Money.
            Dim αρχείο = Path.Combine(ΦάκελοςΠρογράμματος, "Forms", "Money", φόρμα & ".repx")
            File.WriteAllText(αρχείο, "<XtraReportsLayout />")
            Dim φόρμες As New DevExpress.XtraEditors.ComboBoxEdit
            r.φορμαΕκτυπωσηςComboBoxΓεμισε(φόρμες)
            ' The combo is filled when called, so deleting the file right after does not remove
            ' the item.
            File.Delete(αρχείο)
            Assert.Contains(φόρμα, φόρμες.Properties.Items.Cast(Of Object).Select(Function(x) CStr(x)))
            Dim εκτυπωτές As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
            r.ΓεμισεΕκτυπωτες_RepositoryComboBox(εκτυπωτές)
            ' "PDF" comes after the printers, as the last item.
            Assert.Equal("PDF", CStr(εκτυπωτές.Items(εκτυπωτές.Items.Count - 1)))

            Dim αρ = "ΤΠΑ " & Guid.NewGuid.ToString("N").Substring(0, 6)
            Dim id = ΝέοΠαραστατικό(αρ)
            ' Payable 120, with debit flag 1, credit flag 0 and not cancelled, should give one
            ' ledger row whose Χρέωση is 120.
            Sql("UPDATE Παραστατικά SET Πληρωτέο = 120, ΣυντΧρεώσηςΣυναλ = 1, ΣυντΠίστωσηςΣυναλ = 0, ΕίναιΑκυρωμένο = 0 WHERE id = @p0", id)
            Dim συναλ = Sql("SELECT ΣυναλλασσόμενοςGUID FROM Παραστατικά WHERE id = @p0", id)
            Using m As New MdlExecuteSQL(ConnStr)
                ' The ledger SQL is wrapped as a subquery and filtered on FILTER_REPORT equal to
                ' the trader's Guid, so only this trader's rows come back.
                Dim ds = m.SelectRows_ToDataset_ΜεΕνανΠίνακα(String.Format("select * from ({0}) as t where FILTER_REPORT = '{1}'", r.φερεSQLSynalKin(), συναλ))
                Assert.Equal(1, ds.Tables(0).Rows.Count)
                Assert.Equal(120D, CDec(ds.Tables(0).Rows(0)("Χρέωση")))
                Assert.Equal(αρ, ds.Tables(0).Rows(0)("Παραστατικό"))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' From the print dialog the user opens the e-mail part, adds a recipient and sends: the focused copy goes as a
    ''' PDF attachment to each recipient, with the dialog's subject.
    ''' </summary>
    <Fact>
    Public Sub ΕκτύπωσηΠαραστατικού_ΑποστολήΜεEmail()
        ΑποστολέςTests.ΡυθμίσειςEmail()
        ' A random tag makes the added recipient's address unique, so its message can be picked
        ' out among others.
        Dim σήμα = Guid.NewGuid.ToString("N").Substring(0, 10)
        Dim αρ = "ΔΑ " & σήμα
        ' With a single copy, the focused copy in the dialog is this one.
        Dim id = ΝέοΠαραστατικό(αρ, "ΠΡΩΤΟΤΥΠΟ", "Laser")
        ΌτανΑνοίξει(Function(f) f.Text = "Προετοιμασία εκτύπωσης",
                    Sub(f)
                        ΚάνεΚλικ(f, "Αποστολή με e-mail >>")
                        ' The recipients box comes filled with the trader's address; a second
                        ' address is appended after "; ".
                        Dim παραλήπτες = Όλα(f).Single(Function(c) c.Name = "emailsButtonEdit")
                        παραλήπτες.Text &= "; logistis" & σήμα & "@example.org"
                        Όλα(f).Single(Function(c) c.Name = "μηνυμαRichEditControl").Text = "Σας στέλνουμε το παραστατικό."
                        ΌτανΑνοίξει(Function(m) m.GetType.Name = "MessageBoxForm", Sub(m) ΚάνεΚλικ(m, "Yes"))
                        ΚάνεΚλικ(f, "Αποστολή με e-mail")
                    End Sub)
        Using r As New RepX(ConnStr, RepX.ενοτηταΦορμων.Παραστατικά)
            Assert.True(r.ΕκτυπωσηΠαραστατικου(id))
        End Using
        Dim πελάτης = ΑποστολέςTests.ΜήνυμαΜε("To: pelatis@example.org")
        ' The message to the added recipient must exist and carry both a PDF part and an HTML
        ' body.
        Dim λογιστής = ΑποστολέςTests.ΜήνυμαΜε("logistis" & σήμα & "@example.org")
        Assert.NotNull(λογιστής)
        Assert.Contains("application/pdf", λογιστής)
        Assert.Contains("text/html", λογιστής)
        ' The attachment is also left in the program's folder, named from the number and the
        ' trader with spaces turned to underscores: "ΔΑ x Παπαδόπουλος ΔΑ x" becomes
        ' "ΔΑ_x_Παπαδόπουλος_ΔΑ_x.pdf".
        Dim pdf = Path.Combine(ΦάκελοςΠρογράμματος, (αρ & " Παπαδόπουλος " & αρ).Replace(" ", "_") & ".pdf")
        Assert.Contains("ΛεκτικόΕντύπου: ΠΡΩΤΟΤΥΠΟ", ΚείμενοPDF(pdf))
        ' The file is deleted so these PDFs do not pile up in the program's folder.
        File.Delete(pdf)
    End Sub
End Class
