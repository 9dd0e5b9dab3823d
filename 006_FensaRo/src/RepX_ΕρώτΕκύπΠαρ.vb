''' <summary>
''' A dialog that loads one document's number, date, counterparty and email by its id, then copies
''' that document type's print-form rows into a grid. In the grid the user can change the form,
''' printer and print flag of each copy. Each action button or menu item stores a RepX.ενεργειαRepX
''' value in the public _ενεργεια field and closes the dialog with DialogResult.Yes, so the choice
''' can be read after the dialog returns. The constructor must run first, because it fills the
''' fields that Load displays. Shown then cancels when no forms are defined, or returns OK at once
''' when _αμεσηΕκτυπωση is set.
''' </summary>
Public Class RepX_ΕρώτΕκύπΠαρ

    ''' <summary>
    ''' _idΚωδΠαρ is the document-type key read from ΚωδικόςΠαραστατικούGUID; Load passes it to
    ''' FillBy to fetch that type's print forms.
    ''' </summary>
    Dim _id, _idΚωδΠαρ As Guid
    Dim _παραστατικο, _ημερομηνια, _συναλλασσομενος As String
    Dim cl_mdlExecuteSql As MdlExecuteSQL
    Dim _ενοτηταΦορμων As RepX.ενοτηταΦορμων
    Dim _connStr As String = ""
    ''' <summary>
    ''' It keeps its default value until one of the action handlers below assigns it, just before
    ''' the dialog closes with Yes.
    ''' </summary>
    Public _ενεργεια As RepX.ενεργειαRepX
    Private __αμεσηΕκτυπωση As Boolean = False
    ''' <summary>
    ''' This must be set before the form is shown, since only Shown reads it; when True the dialog
    ''' closes with OK as soon as it appears, provided forms exist.
    ''' </summary>
    Public Property _αμεσηΕκτυπωση As Boolean
        Get
            Return __αμεσηΕκτυπωση
        End Get
        Set(value As Boolean)
            __αμεσηΕκτυπωση = value
        End Set
    End Property

    Sub New(ConnStr As String, idPar As Guid)
        ' With no section given, the ΠωλησειςΑγορες form section is used.
        MyClass.New(ConnStr, idPar, RepX.ενοτηταΦορμων.ΠωλησειςΑγορες)
    End Sub
    Sub New(ConnStr As String, idPar As Guid, ενοτηταΦορμων As RepX.ενοτηταΦορμων)

        ' This call is required by the designer.
        InitializeComponent()
        _connStr = ConnStr
        Me._ενοτηταΦορμων = ενοτηταΦορμων
        ' Add any initialization after the InitializeComponent() call.
        _id = idPar

        cl_mdlExecuteSql = New MdlExecuteSQL(_connStr)
        Dim Sql As String = ""
        Sql += " SELECT Παραστατικά.Παραστατικό, Συναλλασσόμενοι.Επωνυμία, Παραστατικά.ΗμερομηνίαΠαραστατικού, Παραστατικά.ΚωδικόςΠαραστατικούGUID,Συναλλασσόμενοι.email"
        Sql += " FROM Παραστατικά INNER JOIN Συναλλασσόμενοι ON Παραστατικά.ΣυναλλασσόμενοςGUID = Συναλλασσόμενοι.id"
        Sql += " WHERE (Παραστατικά.id = '{0}')"
        ' The Guid's string form replaces {0} inside the quotes of the WHERE clause.
        Sql = String.Format(Sql, _id.ToString)
        ' Only the first row is read; if no document matches, Rows(0) throws and the form is never
        ' constructed.
        Using dt = cl_mdlExecuteSql.SelectRows_ToDataset_ΜεΕνανΠίνακα(Sql)
            _παραστατικο = dt.Tables(0).Rows(0)("Παραστατικό")
            _ημερομηνια = dt.Tables(0).Rows(0)("ΗμερομηνίαΠαραστατικού")
            _συναλλασσομενος = dt.Tables(0).Rows(0)("Επωνυμία")
            _idΚωδΠαρ = dt.Tables(0).Rows(0)("ΚωδικόςΠαραστατικούGUID")
            emailsButtonEdit.EditValue = dt.Tables(0).Rows(0)("email")
            θεμαButtonEdit.EditValue = String.Format("{0} {1}", _παραστατικο, _συναλλασσομενος)
        End Using

    End Sub
    ''' <summary>
    ''' Runs from Load and depends on the fields the constructor filled.
    ''' </summary>
    Private Sub RepX_ΕρώτΕκύπΠαρ_LoadExtracted()
        Me.παραστατικόTextEdit.EditValue = _παραστατικο
        Me.ημερομηνίαDateEdit.EditValue = _ημερομηνια
        Me.συναλλασσόμενοςTextEdit.EditValue = _συναλλασσομενος
        Try
            ' The parameter table is filled for the document type, then each of its rows is copied
            ' field by field, ids included, as a new row of ΠαρΠαρΛεπτΕκτBindingSource.
            Me.ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter.FillBy(Me.Evteno2DataSet.ΠαραστατικάΠαράμετροιΛεπτΕκτ, _idΚωδΠαρ)
            For i As Integer = 0 To Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Count - 1
                With ΠαρΠαρΛεπτΕκτBindingSource
                    .AddNew()
                    .Position = .Count - 1 ' Mono's BindingSource.AddNew leaves Position on the row before.
                    .Current("τίτλοςΑντιγράφου") = ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource(i)("τίτλοςΑντιγράφου")
                    .Current("ΑντίγραφοΛεκτικό") = ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource(i)("ΑντίγραφοΛεκτικό")
                    .Current("ΦόρμαΕκτύπωσης") = ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource(i)("ΦόρμαΕκτύπωσης")
                    .Current("Εκτυπωτής") = ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource(i)("Εκτυπωτής")
                    .Current("ΝαΕκτυπωθεί") = ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource(i)("ΝαΕκτυπωθεί")
                    .Current("ΣεΕκτυπωτή") = ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource(i)("ΣεΕκτυπωτή")
                    .Current("ΣεEmail") = ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource(i)("ΣεEmail")
                    .Current("ΣεPdf") = ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource(i)("ΣεPdf")
                    .Current("pdf_Φάκελος") = ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource(i)("pdf_Φάκελος")
                    .Current("id") = ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource(i)("id")
                    .Current("ΠαραστατικάΠαράμετροιGUID") = ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource(i)("ΠαραστατικάΠαράμετροιGUID")
                    .Current("Σειρά") = ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource(i)("Σειρά")
                    .Current("ΠεριγραφήΕντύπου") = ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource(i)("ΠεριγραφήΕντύπου")
                    ' EndEdit commits the row before the next AddNew starts another one.
                    .EndEdit()
                End With
            Next
        Catch ex As Exception
            ' On failure the message is shown and the grid setup below still runs; any rows copied
            ' before the error remain.
            MessageBox.Show(ex.Message)
        End Try
        ' A VisibleIndex of -1 hides a column while its values stay in the bound rows.
        AdvBandedGridView1.Columns("ΣεΕκτυπωτή").VisibleIndex = -1
        AdvBandedGridView1.Columns("ΣεEmail").VisibleIndex = -1
        AdvBandedGridView1.Columns("ΣεPdf").VisibleIndex = -1
        AdvBandedGridView1.Columns("pdf_Φάκελος").VisibleIndex = -1
        AdvBandedGridView1.Columns("id").VisibleIndex = -1
        AdvBandedGridView1.Columns("ΠαραστατικάΠαράμετροιGUID").VisibleIndex = -1
        AdvBandedGridView1.Columns("Σειρά").VisibleIndex = -1
        AdvBandedGridView1.Columns("τίτλοςΑντιγράφου").Caption = "Εντυπο"
        AdvBandedGridView1.Columns("ΑντίγραφοΛεκτικό").Caption = "Λεκτικό"
        AdvBandedGridView1.Columns("ΦόρμαΕκτύπωσης").Caption = "Φόρμα"
        ' Only the form, printer and print-flag columns stay editable; every other column becomes
        ' read-only.
        For i As Integer = 0 To AdvBandedGridView1.Columns.Count - 1
            Select Case AdvBandedGridView1.Columns(i).FieldName
                Case "ΦόρμαΕκτύπωσης", "Εκτυπωτής", "ΝαΕκτυπωθεί"
                    AdvBandedGridView1.Columns(AdvBandedGridView1.Columns(i).FieldName).OptionsColumn.AllowEdit = True
                Case Else
                    AdvBandedGridView1.Columns(AdvBandedGridView1.Columns(i).FieldName).OptionsColumn.AllowEdit = False
            End Select
        Next

        ' A temporary RepX for the same section fills the form and printer combo lists, and it is
        ' disposed straight after.
        Using εφ As New RepX(_connStr, Me._ενοτηταΦορμων)
            εφ.φορμαΕκτυπωσηςComboRepositoryBoxΓεμισε(Me.RepositoryItemComboBoxΦορμα)
            εφ.ΓεμισεΕκτυπωτες_RepositoryComboBox(Me.RepositoryItemComboBoxΕκτυπωτές)
        End Using

        ' This is the collapsed height; the email button raises it to 550.
        Me.Height = 450

    End Sub
    Private Sub RepX_ΕρώτΕκύπΠαρ_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        RepX_ΕρώτΕκύπΠαρ_LoadExtracted()

    End Sub

    Private Sub ΤεστToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' Clears the print flag of the focused grid row.
        AdvBandedGridView1.SetFocusedRowCellValue(Me.colΝαΕκτυπωθεί, False)
    End Sub

    ''' <summary>
    ''' Position is zero-based, so the first row is labelled 1ου.
    ''' </summary>
    Private Sub ΠαρΠαρΛεπτΕκτBindingSource_PositionChanged(sender As System.Object, e As System.EventArgs) Handles ΠαρΠαρΛεπτΕκτBindingSource.PositionChanged
        προεπισκόπισηSimpleButton.Text = String.Format("Προεπισκόπιση στην οθόνη {0}ου εντύπου", ΠαρΠαρΛεπτΕκτBindingSource.Position + 1)
    End Sub

    Private Sub RepX_ΕρώτΕκύπΠαρ_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The filled source is checked, not the copy; closing a modal dialog here makes it return
        ' Cancel.
        If ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Count = 0 Then
            Windows.Forms.MessageBox.Show("Δεν έχουν οριστεί έντυπα στις παραμέτρους του παραστατικού. Η εντολή εκτύπωσης ακυρώθηκε.", "Πληροφορία", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
        If _αμεσηΕκτυπωση = True Then
            ' Setting DialogResult on a modal dialog closes it; OK is distinct from the Yes that
            ' every action handler returns.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub ΣχεδίασηΕντύπουToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ΣχεδίασηΕντύπουToolStripMenuItem.Click
        ' This and the following handlers all record their action and close with Yes, leaving the
        ' grid rows as edited.
        _ενεργεια = RepX.ενεργειαRepX.Σχεδιαση
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub προεπισκόπισηSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles προεπισκόπισηSimpleButton.Click
        _ενεργεια = RepX.ενεργειαRepX.Προεπισκοπιση
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub σεPDFSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles σεPDFSimpleButton.Click
        _ενεργεια = RepX.ενεργειαRepX.ΣεPDF
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub emailSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles emailSimpleButton.Click
        _ενεργεια = RepX.ενεργειαRepX.email
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub ΆνοιγμαΕρωτηματοςSQLToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ΆνοιγμαΕρωτηματοςSQLToolStripMenuItem.Click
        _ενεργεια = RepX.ενεργειαRepX.ερωτημαSQL
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub ΔημιουργίαToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ΔημιουργίαToolStripMenuItem.Click
        _ενεργεια = RepX.ενεργειαRepX.δημιουργιαΕρωτημαSQL
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles emailΕμφανισηSimpleButton.Click
        ' Shows the email group and hides its own button, so the reveal happens once.
        Me.Height = 550
        emailLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        emailLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        emailΕμφάνισηLayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub
End Class
