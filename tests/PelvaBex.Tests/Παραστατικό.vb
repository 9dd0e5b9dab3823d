Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports PelvaBex

''' <summary>
''' Drives the Parast document form as a user would, through its controls and its lines grid, then
''' checks the rows that reached the database with Εκτέλεσε and the prompts recorded in Μηνύματα.
''' Tests build their own document types, items and mostly parties with the Βάση helpers, with names
''' and codes suffixed by Αριθμός. Each opens the form in one of its modes: new, for change, or view
''' without money data. Answers to dialogs are registered with ΌτανΑνοίξει or Απάντησε before the
''' click that opens them. The form is usually disposed before its saved rows are read. The tests
''' cover numbering, line pricing and rounding, saving with a receipt, view-only behaviour, creating
''' a party from the form, and printing to a PDF spool directory.
''' </summary>
Public Class ΦόρμαΠαραστατικού
    Inherits Βάση

    ''' <summary>
    ''' Reaches the lines grid by its control name and casts its main view to GridView; the cast
    ''' throws if the view is of another kind, and every line step below goes through this.
    ''' </summary>
    Private Shared Function Γραμμές(φόρμα As Form) As GridView
        Return DirectCast(Στοιχείο(Of GridControl)(φόρμα, "ΚινήσειςΕιδώνGridControl").MainView, GridView)
    End Function

    <Fact>
    Public Sub ΝέοΠαραστατικόΜεΓραμμήΑποθηκεύεται()
        Δεκαδικά()
        ' A sales type with prefix ΤΠ; a document's number is the prefix followed by the counter
        ' value padded to six digits, so the first one here is ΤΠ000001.
        Dim τύπος = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        Dim πελάτης = ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός)
        Dim είδος = ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα " & Αριθμός, 10D)
        ' The id is chosen here and handed to the form, so the saved header can be queried by it
        ' after the form is disposed.
        Dim id = Guid.NewGuid()

        Using φόρμα As New Parast(Σύνδεση, id, Parast.νεαΜεταβοληΠροβολη.νεαΕγγραφη)
            φόρμα.Show()
            Γράψε(φόρμα, "ΚωδικόςΠαραστατικούGUIDLookUpEdit", τύπος)
            ' Choosing the type alone fills in the number, before any party or line is entered.
            Assert.Equal("ΤΠ000001", Στοιχείο(Of TextEdit)(φόρμα, "ΠαραστατικόTextEdit").Text)

            ' The party: its name is typed and searched, and the one found is picked from the list.
            ΌτανΑνοίξει(Of FensaRo.f_GridViewDialog)(Sub(δ) δ.DialogResult = DialogResult.OK)
            ' The OK answer is registered before the click because the pick list opens during
            ' PerformClick; Buttons(0) is the search button, while Buttons(1) is used in another
            ' test to create a party.
            Dim επωνυμία = Στοιχείο(Of ButtonEdit)(φόρμα, "ΕπωνυμιαButtonEdit")
            Assert.True(επωνυμία.Visible)
            Γράψε(φόρμα, "ΕπωνυμιαButtonEdit", "Πελάτης " & Αριθμός)
            επωνυμία.PerformClick(επωνυμία.Properties.Buttons(0))

            ' A line: the item's code, the quantity and the price.
            Dim γραμμές = ΦόρμαΠαραστατικού.Γραμμές(φόρμα)
            γραμμές.AddNewRow()
            Κελί(γραμμές, "ΚωδικόςΕίδους", "ΚΔ" & Αριθμός)
            ' Entering only the code fills the item's description and unit of measure, so the item
            ' lookup runs as soon as the code cell is set.
            Assert.Equal("Βίδα " & Αριθμός, γραμμές.GetFocusedRowCellValue("ΠεριγραφήΕίδους"))
            Assert.Equal("Τεμ", γραμμές.GetFocusedRowCellValue("ΠεριγραφήΜονΜέτρησης"))
            Κελί(γραμμές, "Ποσότητα", 3D)
            Κελί(γραμμές, "Τιμή", 10D)
            ' 3 × 10 = 30 net plus 24% VAT of 7.2 gives the final 37.2, already computed before
            ' the row is committed.
            Assert.Equal(37.2D, CDec(γραμμές.GetFocusedRowCellValue("ΤελικήΑξία")))
            ' UpdateCurrentRow commits the new row and returns False if it is refused, so a
            ' rejected line fails here rather than at save.
            Assert.True(γραμμές.UpdateCurrentRow())

            Κουμπί(φόρμα, "ΑποθήκευσηToolStripButton").PerformClick()
        End Using

        ' No message of any kind may have been shown during the entry and the save.
        Assert.Empty(Μηνύματα)
        Assert.Equal("ΤΠ000001", Εκτέλεσε("SELECT Παραστατικό FROM Παραστατικά WHERE id = @p0", id))
        Assert.Equal(πελάτης, Εκτέλεσε("SELECT ΣυναλλασσόμενοςGUID FROM Παραστατικά WHERE id = @p0", id))
        ' No address was typed, so the delivery address on the saved header comes with the picked
        ' party.
        Assert.Equal("Οδός 5 Πάτρα", Εκτέλεσε("SELECT ΔιεύθυνσηΠαράδοσης FROM Παραστατικά WHERE id = @p0", id))
        ' Header totals mirror the single line: 30 net and 37.2 payable, while the line carries
        ' the 7.2 VAT.
        Assert.Equal(30D, CDec(Εκτέλεσε("SELECT ΚαθαρήΑξία FROM Παραστατικά WHERE id = @p0", id)))
        Assert.Equal(37.2D, CDec(Εκτέλεσε("SELECT Πληρωτέο FROM Παραστατικά WHERE id = @p0", id)))
        ' The header's party-debit factor and the line's quantity-credit factor are both 1 for
        ' this sales type.
        Assert.Equal(1, CInt(Εκτέλεσε("SELECT ΣυντΧρεώσηςΣυναλ FROM Παραστατικά WHERE id = @p0", id)))
        Assert.Equal(7.2D, CDec(Εκτέλεσε("SELECT ΑξίαΦΠΑ FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0 AND ΕίδουςGUID = @p1", id, είδος)))
        Assert.Equal(1, CInt(Εκτέλεσε("SELECT ΣυντΠίστωσηςΠοσότητας FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0", id)))
        ' A fresh document of the same type opened for the next entry, with the next number.
        Dim επόμενο = Application.OpenForms.OfType(Of Parast)().Single()
        ' The counter moved on by one when ΤΠ000001 was saved.
        Assert.Equal("ΤΠ000002", Στοιχείο(Of TextEdit)(επόμενο, "ΠαραστατικόTextEdit").Text)
    End Sub

    <Fact>
    Public Sub ΜεταβολήΑποθηκεύεταιΜεΤηνΕίσπραξή()
        Δεκαδικά()
        ' A receipt type with prefix ΑΠΕ, used below as the document a cash payment produces.
        Dim απόδειξη = ΤύποςΠαραστατικού("38.01 Εισπράξεις", "ΑΠΕ", 0, 0, 1)
        ' Γραμμή inserts a row with the listed columns and returns its id; this cash payment
        ' method is tied to the receipt type, and passing it to ΠαραστατικόΜε gives the sale a
        ' cash payment.
        Dim μετρητά = Γραμμή("ΤρόποιΠληρωμής", "Περιγραφή, ΠαραστατικούΚωδικόςGUID", "Μετρητά " & Αριθμός, απόδειξη)
        Dim τύπος = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        Dim πελάτης = ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός)
        Dim είδος = ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα " & Αριθμός, 10D)
        ' A saved sale numbered 7 with one line of 2 items priced 10, paid by the cash method
        ' above.
        Dim id = ΠαραστατικόΜε(τύπος, 7, πελάτης, είδος, 2D, μετρητά)

        ' Opened for a change as a caller does with the Boolean constructor (False: not new).
        Using φόρμα As New Parast(Σύνδεση, id, False)
            φόρμα.Show()
            ' Opening an existing document loads its party's name into the party field.
            Assert.Equal("Πελάτης " & Αριθμός, Στοιχείο(Of ButtonEdit)(φόρμα, "ΕπωνυμιαButtonEdit").Text)
            Dim γραμμές = ΦόρμαΠαραστατικού.Γραμμές(φόρμα)
            ' One line, at row handle 0, which must be focused before its quantity cell is
            ' changed.
            Assert.Equal(1, γραμμές.RowCount)
            γραμμές.FocusedRowHandle = 0
            Κελί(γραμμές, "Ποσότητα", 5D)
            ' 5 × 10 = 50 net plus 24% VAT of 12 gives 62.
            Assert.Equal(62D, CDec(γραμμές.GetFocusedRowCellValue("ΤελικήΑξία")))
            ' Closing asks whether to save; the user answers yes.
            Απάντησε(DialogResult.Yes)
            Κουμπί(φόρμα, "ΈξοδοςToolStripButton1").PerformClick()
        End Using

        ' The save prompt is the only message recorded, and the queued Yes answered it.
        Assert.Equal({"Να αποθηκευτούν οι αλλαγές;"}, Μηνύματα)
        Assert.Equal(50D, CDec(Εκτέλεσε("SELECT ΚαθαρήΑξία FROM Παραστατικά WHERE id = @p0", id)))
        Assert.Equal(62D, CDec(Εκτέλεσε("SELECT Πληρωτέο FROM Παραστατικά WHERE id = @p0", id)))
        Assert.Equal(5D, CDec(Εκτέλεσε("SELECT Ποσότητα FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0", id)))
        ' The receipt of the cash payment: its own number, the payable amount in one money line, crediting the party.
        Dim είσπραξη = Εκτέλεσε("SELECT ΣχετικήΕίσπραξηΠληρωμήΠαρGUID FROM Παραστατικά WHERE id = @p0", id)
        ' The header points at its receipt, which must be of the receipt type and carry that
        ' type's first number.
        Assert.Equal("ΑΠΕ000001", Εκτέλεσε("SELECT Παραστατικό FROM Παραστατικά WHERE id = @p0 AND ΚωδικόςΠαραστατικούGUID = @p1", είσπραξη, απόδειξη))
        ' The receipt's money line carries the whole 62 payable.
        Assert.Equal(62D, CDec(Εκτέλεσε("SELECT Αξία FROM ΧρήματαΚινήσεις WHERE ΠαραστατικόGUID = @p0", είσπραξη)))
        ' The sale debits the party 62 and the receipt credits 62, leaving the party's balance at
        ' 0.
        Assert.Equal(0D, CDec(Εκτέλεσε("SELECT Υπόλοιπο FROM ΣυναλλΥπόλοιπα WHERE ΣυναλλασσόμενοςGUID = @p0", πελάτης)))
    End Sub

    <Fact>
    Public Sub ΤιμήΚαιΈκπτωσηΓραμμήςΣτρογγυλεύουνΤιςΑξίες()
        Δεκαδικά()
        Dim τύπος = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        Dim id = ΠαραστατικόΜε(τύπος, 1, ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός), ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα " & Αριθμός, 10D), 1.5D)

        ' Opened for change through the mode enumeration rather than the Boolean constructor.
        Using φόρμα As New Parast(Σύνδεση, id, Parast.νεαΜεταβοληΠροβολη.γιαΜεταβολη)
            φόρμα.Show()
            Dim γραμμές = ΦόρμαΠαραστατικού.Γραμμές(φόρμα)
            γραμμές.FocusedRowHandle = 0
            ' 1,5 at 0,33 is 0,495, less 10% 0,4455: values keep two decimals.
            Κελί(γραμμές, "Τιμή", 0.33D)
            ' 1.5 × 0.33 = 0.495 is kept as 0.50, rounded to two decimals as soon as the price is
            ' set.
            Assert.Equal(0.5D, CDec(γραμμές.GetFocusedRowCellValue("Αξία")))
            Κελί(γραμμές, "ΠοσοστόΕκπτωσης", 10D)
            ' 10% off takes the value to 0.4455, kept as 0.45.
            Assert.Equal(0.45D, CDec(γραμμές.GetFocusedRowCellValue("Αξία")))
            ' The final 0.55 equals 0.4455 × 1.24 = 0.55242 to two decimals, whereas 0.45 × 1.24 =
            ' 0.558 would round to 0.56.
            Assert.Equal(0.55D, CDec(γραμμές.GetFocusedRowCellValue("ΤελικήΑξία")))
        End Using
    End Sub

    <Fact>
    Public Sub ΠροβολήΧωρίςΟικονομικάΣτοιχεία()
        Dim τύπος = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        Dim id = ΠαραστατικόΜε(τύπος, 3, ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός), ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα", 10D), 2D)

        ' In this mode the form only displays the document, and a change made in it is not saved.
        Using φόρμα As New Parast(Σύνδεση, id, Parast.νεαΜεταβοληΠροβολη.προβοληΚαιΧωριςΟικονομικαΣτοιχεια)
            φόρμα.Show()
            ' The window title is the document's number, ΤΠ000003 for number 3.
            Assert.Equal("ΤΠ000003", φόρμα.Text)
            ' The one line still loads in this mode.
            Assert.Equal(1, ΦόρμαΠαραστατικού.Γραμμές(φόρμα).RowCount)
            ' No line menu, and the party's ledger is refused.
            Assert.Null(Στοιχείο(Of GridControl)(φόρμα, "ΚινήσειςΕιδώνGridControl").ContextMenuStrip)
            Κλικ(Στοιχείο(Of PictureEdit)(φόρμα, "ΟικονομικάΣτοιχείαPictureEdit"))
            ' A change is not offered for saving on close.
            ΦόρμαΠαραστατικού.Γραμμές(φόρμα).SetRowCellValue(0, "Σχόλιο", "αλλαγή")
            Κουμπί(φόρμα, "ΈξοδοςToolStripButton1").PerformClick()
        End Using

        ' The ledger refusal is the only message, so closing raised no save prompt.
        Assert.Equal({"Δεν επιτρέπεται η πρόσβαση"}, Μηνύματα)
        ' The comment set in the grid never reached the database.
        Assert.Equal(DBNull.Value, Εκτέλεσε("SELECT Σχόλιο FROM ΚινήσειςΕιδών WHERE ΠαραστατικόGUID = @p0", id))
    End Sub

    <Fact>
    Public Sub ΝέοςΣυναλλασσόμενοςΚαιΗΚαρτέλαΤου()
        Dim τύπος = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        ' Declared outside the Using so the new party's id is still at hand for the final query
        ' after the form is disposed.
        Dim νέος As Guid

        ' A new document through the Boolean constructor (True: new).
        Using φόρμα As New Parast(Σύνδεση, Guid.NewGuid(), True)
            φόρμα.Show()
            Γράψε(φόρμα, "ΚωδικόςΠαραστατικούGUIDLookUpEdit", τύπος)
            ' The "new" button of the party opens the party card for a new party; the user fills it in and saves.
            ΌτανΑνοίξει(Of ObdeLix.Synal)(Sub(κ)
                                              Γράψε(κ, "ΚωδικόςTextEdit", "ΣΝ" & Αριθμός)
                                              Γράψε(κ, "ΕπωνυμίαTextEdit", "Νέος πελάτης " & Αριθμός)
                                              Κουμπί(κ, "ΑποθήκευσηToolStripButton").PerformClick()
                                          End Sub)
            ' Buttons(1) is the party field's new-party button; the handler registered above fills
            ' in and saves the card while the click runs.
            Dim επωνυμία = Στοιχείο(Of ButtonEdit)(φόρμα, "ΕπωνυμιαButtonEdit")
            επωνυμία.PerformClick(επωνυμία.Properties.Buttons(1))
            νέος = φόρμα._ΣυναλλασσόμενοςGUID
            ΣβήσεΣτοΤέλος("Συναλλασσόμενοι", "id", νέος)
            ' The new party's row is queued for deletion before any assertion can fail, and the
            ' recorded messages are joined into the failure text so an unexpected prompt shows up.
            Assert.True(Μηνύματα.Count = 0, String.Join(vbLf, Μηνύματα))
            ' The party field now shows the name typed on the card.
            Assert.Equal("Νέος πελάτης " & Αριθμός, επωνυμία.Text)

            ' The card of the document's party opens with its data.
            Dim κάρτα As String = Nothing
            ΌτανΑνοίξει(Of ObdeLix.Synal)(Sub(κ)
                                              κάρτα = Στοιχείο(Of TextEdit)(κ, "ΕπωνυμίαTextEdit").Text
                                              κ.Close()
                                          End Sub)
            Κλικ(Στοιχείο(Of PictureEdit)(φόρμα, "ΓενικάΣτοιχείαPictureEdit"))
            ' The general-data picture opened the card of the party just created, and the handler
            ' read its name before closing it.
            Assert.Equal("Νέος πελάτης " & Αριθμός, κάρτα)
        End Using

        Assert.Empty(Μηνύματα)
        ' The code typed on the card was saved with the new party.
        Assert.Equal("ΣΝ" & Αριθμός, Εκτέλεσε("SELECT Κωδικός FROM Συναλλασσόμενοι WHERE id = @p0", νέος))
    End Sub

    <Fact>
    Public Sub ΕκτύπωσηΤουΠαραστατικού()
        ' A spool directory for this test under the temp path; PRINT_SPOOL points printing at it,
        ' and the directory with its contents is deleted at the end.
        Dim spool = IO.Path.Combine(IO.Path.GetTempPath(), "pelvabex-" & Αριθμός)
        IO.Directory.CreateDirectory(spool)
        Environment.SetEnvironmentVariable("PRINT_SPOOL", spool)
        ΣτοΤέλος(Sub() IO.Directory.Delete(spool, True))
        ' Any copy settings of the type are queued for deletion, then one copy row is inserted:
        ' title ΠΡΩΤΟΤΥΠΟ, print form Τιμολόγιο, printer Laser, first in order, with the printer
        ' and print flags set and email and PDF cleared.
        Dim τύπος = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        ΣβήσεΣτοΤέλος("ΠαραστατικάΠαράμετροιΛεπτΕκτ", "ΠαραστατικάΠαράμετροιGUID", τύπος)
        Εκτέλεσε("INSERT INTO ΠαραστατικάΠαράμετροιΛεπτΕκτ (ΠαραστατικάΠαράμετροιGUID, τίτλοςΑντιγράφου, ΑντίγραφοΛεκτικό, ΦόρμαΕκτύπωσης, Εκτυπωτής, Σειρά, ΣεΕκτυπωτή, ΝαΕκτυπωθεί, ΣεEmail, ΣεPdf) " &
                 "VALUES (@p0, 'ΠΡΩΤΟΤΥΠΟ', 'ΠΡΩΤΟΤΥΠΟ', 'Τιμολόγιο', 'Laser', 1, 1, 1, 0, 0)", τύπος)
        Dim id = ΠαραστατικόΜε(τύπος, 4, ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός), ΕίδοςΜε("ΚΔ" & Αριθμός, "Καρέκλα " & Αριθμός, 10D), 2D)

        ' Printing first asks through RepX_ΕρώτΕκύπΠαρ; the handler finds its print button by name
        ' among all nested controls and presses it when that dialog opens.
        Using φόρμα As New Parast(Σύνδεση, id, Parast.νεαΜεταβοληΠροβολη.γιαΜεταβολη)
            φόρμα.Show()
            ΌτανΑνοίξει(Of FensaRo.RepX_ΕρώτΕκύπΠαρ)(Sub(δ) DirectCast(δ.Controls.Find("εκτύπωσηSimpleButton", True).Single(), Button).PerformClick())
            Κουμπί(φόρμα, "ΕκτύπωσηToolStripButton").PerformClick()
        End Using

        ' Exactly one PDF, named after the Laser printer, must have been spooled for the single
        ' copy row.
        Dim εκτύπωση = IO.Directory.GetFiles(spool, "Laser-*.pdf").Single()
        ' The extracted text holds the printed fields as name: value pairs.
        Dim κείμενο = ΚείμενοPDF(εκτύπωση)
        Assert.Contains("Παραστατικό: ΤΠ000004", κείμενο)
        Assert.Contains("ΠεριγραφήΕίδους: Καρέκλα " & Αριθμός, κείμενο)
        ' Only the ΣκοπόςΔιακίνησης label is required, with any value or none after it.
        Assert.Contains("ΣκοπόςΔιακίνησης:", κείμενο)
        ' Printing also marks the document as printed.
        Assert.True(CBool(Εκτέλεσε("SELECT Εκτυπωμένο FROM Παραστατικά WHERE id = @p0", id)))
    End Sub

    ''' <summary>
    ''' Extracts a PDF's text by running pdftotext with -layout and "-" as the output, which writes
    ''' to standard output; the path is quoted so spaces in it survive.
    ''' </summary>
    Private Shared Function ΚείμενοPDF(αρχείο As String) As String
        Dim psi As New ProcessStartInfo("pdftotext", "-layout """ & αρχείο & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Using p = Process.Start(psi)
            ' Standard output is read to its end before waiting for exit, so a full pipe cannot
            ' leave the child blocked while the parent waits.
            Dim s = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return s
        End Using
    End Function

    ''' <summary>A line's price by the document's group: sales take the item's wholesale price, purchases the last purchase from the supplier.</summary>
    <Fact>
    Public Sub ΤιμήΓραμμήςΑπόΤηνΟμάδα()
        Δεκαδικά()
        Dim πωλήσεις = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        ' Sales and purchases types with different factors; the line price rule follows which of
        ' the two a document belongs to.
        Dim αγορές = ΤύποςΠαραστατικού("40.01 Αγορές", "ΤΑ", 1, 0, 1)
        Dim πελάτης = ΣυναλλασσόμενοςΜε("Πελάτης " & Αριθμός)
        Dim προμηθευτής = ΣυναλλασσόμενοςΜε("Προμηθευτής " & Αριθμός)
        ' A second item, used only as the existing line of each document built below.
        Dim άλλο = ΕίδοςΜε("ΑΛ" & Αριθμός, "Ροδέλα " & Αριθμός, 1D)
        ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα " & Αριθμός, 12D)
        ' An earlier purchase of item ΠΧ from the supplier, whose own price is 9; its line is then
        ' set to 7.5 with a 2% discount.
        Dim προηγούμενη = ΠαραστατικόΜε(αγορές, 1, προμηθευτής, ΕίδοςΜε("ΠΧ" & Αριθμός, "Πείρος " & Αριθμός, 9D), 5D)
        Εκτέλεσε("UPDATE ΚινήσειςΕιδών SET Τιμή = 7.5, ΠοσοστόΕκπτωσης = 2 WHERE ΠαραστατικόGUID = @p0", προηγούμενη)
        ' Opens a document for change, adds a row and types into one cell, returning the grid so
        ' the price the form chose can be read.
        Dim Γραμμή_ = Function(παραστατικό As Guid, πεδίο As String, κείμενο As String) As GridView
                          Dim φόρμα As New Parast(Σύνδεση, παραστατικό, Parast.νεαΜεταβοληΠροβολη.γιαΜεταβολη)
                          φόρμα.Show()
                          Dim γραμμές = ΦόρμαΠαραστατικού.Γραμμές(φόρμα)
                          γραμμές.AddNewRow()
                          Κελί(γραμμές, πεδίο, κείμενο)
                          Return γραμμές
                      End Function

        ' The sold item found by the start of its description.
        Dim πώληση = Γραμμή_(ΠαραστατικόΜε(πωλήσεις, 1, πελάτης, άλλο, 1D), "ΠεριγραφήΕίδους", "βιδα " & Αριθμός & "*")
        ' The lowercase, unaccented "βιδα …*" with its trailing * still finds Βίδα, and the sale
        ' takes the item's price 12.
        Assert.Equal(12D, CDec(πώληση.GetFocusedRowCellValue("Τιμή")))
        ' The purchase of ΠΧ from the same supplier reuses the earlier purchase's 7.5 and 2%, not
        ' the item's price 9.
        Dim αγορά = Γραμμή_(ΠαραστατικόΜε(αγορές, 2, προμηθευτής, άλλο, 1D), "ΚωδικόςΕίδους", "ΠΧ" & Αριθμός)
        Assert.Equal(7.5D, CDec(αγορά.GetFocusedRowCellValue("Τιμή")))
        Assert.Equal(2D, CDec(αγορά.GetFocusedRowCellValue("ΠοσοστόΕκπτωσης")))
        ' Neither lookup raised a prompt.
        Assert.Empty(Μηνύματα)
    End Sub

    ''' <summary>A new document opened with its group's pattern, as a caller opens one: its line is priced by the group.</summary>
    <Fact>
    Public Sub ΝέοΠαραστατικόΤηςΟμάδαςΤιμολογείΤηΓραμμή()
        Dim τύπος = ΤύποςΠαραστατικού("30.01 Πωλήσεις", "ΤΠ", -1, 1, 0)
        ΕίδοςΜε("ΚΔ" & Αριθμός, "Βίδα " & Αριθμός, 12D)
        ' The fourth argument "30%" is a pattern that matches the description "30.01 Πωλήσεις" of
        ' the type chosen below.
        Using φόρμα As New Parast(Σύνδεση, Guid.NewGuid(), True, "30%")
            φόρμα.Show()
            Γράψε(φόρμα, "ΚωδικόςΠαραστατικούGUIDLookUpEdit", τύπος)
            Dim γραμμές = ΦόρμαΠαραστατικού.Γραμμές(φόρμα)
            γραμμές.AddNewRow()
            Κελί(γραμμές, "ΚωδικόςΕίδους", "ΚΔ" & Αριθμός)
            ' The line is priced at the item's 12, as sales of the group are.
            Assert.Equal(12D, CDec(γραμμές.GetFocusedRowCellValue("Τιμή")))
        End Using
        Assert.Empty(Μηνύματα)
    End Sub

End Class
