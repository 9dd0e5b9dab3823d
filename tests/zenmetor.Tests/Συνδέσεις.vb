Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>The mappings of evteno2's tables to the AADE codes ("Συνδέσεις"), set in their windows and saved.</summary>
Public Class ΣυνδέσειςTests
    Inherits ΤοΠρόγραμμα

    ''' <summary>The view of a window's grid and the handle of the row whose id is given.</summary>
    Private Function ΘέσηΣτο(φόρμα As Form, πλέγμα As String, id As Guid, ByRef γραμμές As GridView) As Integer
        γραμμές = DirectCast(Στοιχείο(Of GridControl)(φόρμα, πλέγμα).MainView, GridView)
        ' Scans the row handles 0 to RowCount - 1 and compares each "id" cell with the Guid
        ' through Equals.
        For i = 0 To γραμμές.RowCount - 1
            If id.Equals(γραμμές.GetRowCellValue(i, "id")) Then Return i
        Next
        ' No row carries the id; the VAT test treats any θέση below 0 as not yet found.
        Return -1
    End Function

    <Fact>
    Public Sub Σειρά_παραστατικών_παίρνει_είδος_και_ενέργεια_ΑΑΔΕ()
        Ξεκίνα()
        ' The series is given only a code and a description, so both AADE columns start empty.
        Dim σειρά = Γραμμή("ΠαραστατικάΠαράμετροι", "Κωδικός, Περιγραφή", "Σ" & Αριθμός, "Τιμολόγιο " & Αριθμός)

        Κλικ("Σειρών παραστατικών")
        Dim φόρμα = Παράθυρο(GetType(zenmetor.xf_ΣυνδεσηΠαραστατικων))
        Στο(Sub()
                ' Starts as Nothing and is filled by ΘέσηΣτο through its ByRef parameter.
                Dim γραμμές As GridView = Nothing
                Dim θέση = ΘέσηΣτο(φόρμα, "ΠαραστατικάΠαράμετροιGridControl", σειρά, γραμμές)
                γραμμές.FocusedRowHandle = θέση
                γραμμές.SetFocusedRowCellValue("ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", "1.1")
                γραμμές.SetFocusedRowCellValue("ΑΑΔΕΕνέργεια", "Διαβίβαση")
                ' Commits the edited row to the grid's data source so that the save button sees
                ' it; UpdateCurrentRow returns True when the commit succeeds.
                Assert.True(γραμμές.UpdateCurrentRow())
            End Sub)
        Πάτα(φόρμα, "SimpleButton2")
        ' Save asks first.
        Assert.Contains("αποθήκευση", Απάντησε(DialogResult.Yes))
        ' The save runs after the question is answered, so the value is polled for up to 10 s. A
        ' NULL column comes back as DBNull, which TryCast turns into Nothing, so polling continues
        ' until the kind is written.
        Assert.Equal("1.1", Περίμενε(Function() TryCast(Εκτέλεσε("SELECT ΑΑΔΕκωδικόςΕίδουςΠαραστατικού FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", σειρά), String), 10))
        ' The action is saved in the same save as the kind, so one read is enough here.
        Assert.Equal("Διαβίβαση", CStr(Εκτέλεσε("SELECT ΑΑΔΕΕνέργεια FROM ΠαραστατικάΠαράμετροι WHERE id = @p0", σειρά)))
    End Sub

    <Fact>
    Public Sub Τρόπος_πληρωμής_παίρνει_κωδικό_ΑΑΔΕ()
        Ξεκίνα()
        Dim τρόπος = Γραμμή("ΤρόποιΠληρωμής", "Περιγραφή", "Μετρητά " & Αριθμός)

        Κλικ("Τρόπων πληρωμής")
        ' The payment method is saved by its own window type, reached from the "Τρόπων πληρωμής"
        ' nav link.
        Dim φόρμα = Παράθυρο(GetType(zenmetor.xf_συνδεσηΤροπωνΠληρωμης))
        Στο(Sub()
                Assert.Equal("Τρόπων πληρωμής", φόρμα.Text)
                Dim γραμμές As GridView = Nothing
                Dim θέση = ΘέσηΣτο(φόρμα, "GridControl1", τρόπος, γραμμές)
                γραμμές.FocusedRowHandle = θέση
                ' Confirms that the focused handle is the inserted method before its AADE code "3"
                ' is written.
                Assert.Equal("Μετρητά " & Αριθμός, CStr(γραμμές.GetFocusedRowCellValue("Περιγραφή")))
                γραμμές.SetFocusedRowCellValue("ΑΑΔΕκωδικόςΤρόπουΠληρωμής", "3")
            End Sub)
        Πάτα(φόρμα, "αποθηκευσηSimpleButton")
        Απάντησε(DialogResult.OK)
        ' Read without polling: the OK message box has already been answered, and the test treats
        ' that as the save having run.
        Assert.Equal("3", CStr(Εκτέλεσε("SELECT ΑΑΔΕκωδικόςΤρόπουΠληρωμής FROM ΤρόποιΠληρωμής WHERE id = @p0", τρόπος)))
    End Sub

    <Fact>
    Public Sub Κατηγορία_ΦΠΑ_παίρνει_την_κατηγορία_ΑΑΔΕ_του_ποσοστού_της()
        Ξεκίνα()
        Dim κλάση = Γραμμή("ΕίδηΚλάσηΦΠΑ", "Περιγραφή", "Κανονική " & Αριθμός)
        Dim συναλλαγή = Γραμμή("ΣυναλΚατΦΠΑ", "Περιγραφή", "Εσωτερικό " & Αριθμός)
        ' The category joins the new transaction category and the new class at rate 24, with its
        ' AADE category left empty.
        Dim κατηγορία = Γραμμή("ΕίδηΚατΦΠΑ", "ΣυναλΚατΦΠΑ, ΕίδηΚλάσηΦΠΑ, Ποσοστό", συναλλαγή, κλάση, 24)
        ' The expected code is the first row the server returns whose ΠοσοστόΦΠΑ is '24'.
        Dim κωδικός = CStr(Εκτέλεσε("SELECT TOP 1 Κωδικός FROM ΑΑΔΕΚατηγορίαΦΠΑ WHERE ΠοσοστόΦΠΑ = '24'"))

        ' The window fills the empty AADE categories by their rate as it shows; the user saves.
        Κλικ("Κατηγοριών ΦΠΑ")
        Dim φόρμα = Παράθυρο(GetType(zenmetor.xf_συνδεσηΦΠΑ))
        ' The grid lookup runs on the program's thread through Στο. It returns False until the row
        ' exists and holds the code, and Περίμενε keeps polling on False for up to 20 s.
        Assert.True(Περίμενε(Function() Στο(Function()
                                                Dim γραμμές As GridView = Nothing
                                                Dim θέση = ΘέσηΣτο(φόρμα, "ΕίδηΚατΦΠΑGridControl", κατηγορία, γραμμές)
                                                Return θέση >= 0 AndAlso CStr(γραμμές.GetRowCellValue(θέση, "ΑΑΔΕΚατηγορίαΦΠΑ")) = κωδικός
                                            End Function), 20))
        Πάτα(φόρμα, "αποθηκευσηSimpleButton")
        Απάντησε(DialogResult.Yes)
        ' Polled for the same reason as the series test: a NULL value gives Nothing until the save
        ' has written it.
        Assert.Equal(κωδικός, Περίμενε(Function() TryCast(Εκτέλεσε("SELECT ΑΑΔΕΚατηγορίαΦΠΑ FROM ΕίδηΚατΦΠΑ WHERE id = @p0", κατηγορία), String), 10))
    End Sub

    <Fact>
    Public Sub Συνδυασμός_λογιστικής_ομάδας_προστίθεται()
        Ξεκίνα()
        Dim ομάδα = Γραμμή("ΕιδώνΛογιστικήΟμάδα", "Περιγραφή", "Εμπορεύματα " & Αριθμός)
        Dim φπα = Γραμμή("ΣυναλΚατΦΠΑ", "Περιγραφή", "Κανονικό " & Αριθμός)
        ' ΣτοΤέλος actions run in reverse order, so the combination row added through the form is
        ' deleted before these three referenced rows.
        Dim μοντέλο = Γραμμή("ΜοντέλοΣύνδεσηςΜεΛογιστική", "Περιγραφή", "Πωλήσεις " & Αριθμός)
        ΣτοΤέλος(Sub() Εκτέλεσε("DELETE FROM ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων WHERE ΕιδώνΛογιστικήΟμάδαGUID = @p0", ομάδα))

        Κλικ("Συνδυασμοί λογιστικών ομάδων ειδών ")
        Dim φόρμα = Παράθυρο(GetType(zenmetor.xf_συνδυασμοιΛογιστικωνΟμαδων))
        Στο(Sub()
                ' AddNewRow focuses the new-item row, so each SetFocusedRowCellValue that follows
                ' fills that row.
                Dim γραμμές = DirectCast(Στοιχείο(Of GridControl)(φόρμα, "ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl").MainView, GridView)
                γραμμές.AddNewRow()
                γραμμές.SetFocusedRowCellValue("ΕιδώνΛογιστικήΟμάδαGUID", ομάδα)
                γραμμές.SetFocusedRowCellValue("ΚατηγορίαΦορολογίαςGUID", φπα)
                γραμμές.SetFocusedRowCellValue("ΜοντέλοΣύνδεσηςΓΛGUID", μοντέλο)
                γραμμές.SetFocusedRowCellValue("ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", "1.1")
                γραμμές.SetFocusedRowCellValue("ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", "category1_1")
                γραμμές.SetFocusedRowCellValue("ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων", "E3_561_001")
                ' Commits the new row; without this the save would not include it.
                Assert.True(γραμμές.UpdateCurrentRow())
            End Sub)
        Πάτα(φόρμα, "αποθηκευσηSimpleButton")
        Απάντησε(DialogResult.Yes)
        ' All four key columns are matched, so only the row this test added can satisfy the query.
        Assert.Equal("category1_1", Περίμενε(Function() TryCast(Εκτέλεσε("SELECT ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων FROM ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων " &
            "WHERE ΕιδώνΛογιστικήΟμάδαGUID = @p0 AND ΚατηγορίαΦορολογίαςGUID = @p1 AND ΜοντέλοΣύνδεσηςΓΛGUID = @p2 AND ΑΑΔΕκωδικόςΕίδουςΠαραστατικού = '1.1'",
            ομάδα, φπα, μοντέλο), String), 10))
    End Sub

End Class
