' Edits inventory-count records on a Windows Forms screen, with header rows and detail rows kept
' in one dataset and written back through two table adapters. The constructor stores the
' connection string in settings before Load runs the Fill calls. Toolbar buttons move between the
' list tab (index 0) and the editing tab (index 1). Saving and leaving the editing tab both commit
' pending edits first, then write header rows before detail rows.
Imports FensaRo

Public Class ΛισταΑπογραφών
    Dim cl_wait As New Wait, cl_grid As New Grid
    Public Sub New(ByVal connStr As String)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        My.Settings("evteno2ConnectionString") = connStr
        Using ic As New FensaRo.icons
            Me.ΕξοδοςToolStripButton.Image = ic._exitImage16                    'Έξοδος
            Me.ΝέαΕγγραφήToolStripButton.Image = ic._addImage16                 'Νέα εγγραφή
            Me.ΜεταβολήToolStripButton.Image = ic._editImage16                  'Μεταβολή
            Me.ΔιαγραφήToolStripButton.Image = ic._deleteImage16                'Διαγραφή
            Me.ΑποθήκευσηToolStripButton.Image = ic._okImage16                  'Αποθήκευση
            Me.ΕξοδοςΜετρήσειςToolStripButton.Image = ic._exitImage16           'Έξοδος
        End Using

    End Sub
    Private Sub ΛισταΑπογραφών_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub ΛισταΑπογραφών_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ΑπογραφέςΕιδώνΛεπτTableAdapter.Fill(Me.Evteno2DataSetΑπογραφέςΕιδών.ΑπογραφέςΕιδώνΛεπτ)
        Me.ΑπογραφέςΕιδώνΕπικεφTableAdapter.Fill(Me.Evteno2DataSetΑπογραφέςΕιδών.ΑπογραφέςΕιδώνΕπικεφ)
        ' These calls configure three numeric columns of the detail grid, each with its own
        ' caption text.
        cl_grid.ΡυθμίσειςΣτήληςΑριθμού(Me.GridView2, "ΚωδικόςΕίδους", 0, True, "Καταχωρήσεις:", 1, False, False)
        cl_grid.ΡυθμίσειςΣτήληςΑριθμού(Me.GridView2, "Ποσότητα", 2, True, "Ποσότητα:", 0, False, False)
        cl_grid.ΡυθμίσειςΣτήληςΑριθμού(Me.GridView2, "Αξία", 2, True, "Αξία:", 0, False, False)
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
    End Sub
    Private Sub ΝέαΕγγραφή()
        Me.TabbedControlGroup1.SelectedTabPageIndex = 1
        ' A new header row is given a fresh Guid id, a fixed parameters GUID, the current time and
        ' default values for the other fields.
        Me.ΑπογραφέςΕιδώνΕπικεφBindingSource.AddNew()
        Me.ΑπογραφέςΕιδώνΕπικεφBindingSource.Current("id") = System.Guid.NewGuid()
        Me.ΑπογραφέςΕιδώνΕπικεφBindingSource.Current("ΚωδΠαραστατικάΠαράμετροιGUID") = New System.Guid("eb0d25cc-adcc-4454-9d89-326e72f9ace6")
        Me.ΑπογραφέςΕιδώνΕπικεφBindingSource.Current("Ημερομηνία") = System.DateTime.Now
        Me.ΑπογραφέςΕιδώνΕπικεφBindingSource.Current("Παραστατικό") = "Φ.Α."
        Me.ΑπογραφέςΕιδώνΕπικεφBindingSource.Current("Περιγραφή") = ""
        Me.ΑπογραφέςΕιδώνΕπικεφBindingSource.Current("ΑποτίμησηΒάσει") = 1
        Me.ΑπογραφέςΕιδώνΕπικεφBindingSource.Current("ΛογιστικήΑπογραφή") = False
        ' EndEdit commits the new row into the table, so it counts as a change for HasChanges and
        ' for the next Update.
        Me.ΑπογραφέςΕιδώνΕπικεφBindingSource.EndEdit()
    End Sub
    Private Sub GridView2_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView2.InitNewRow
        ' Each detail row gets its own Guid id as soon as the grid creates it.
        GridView2.SetFocusedRowCellValue("id", Guid.NewGuid())
    End Sub
#Region "Toolbar_Navigator2"
    Private Sub ΕξοδοςToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΕξοδοςToolStripButton.Click
        Me.Close()
    End Sub
    Private Sub ΝέαΕγγραφήToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΝέαΕγγραφήToolStripButton.Click
        ΝέαΕγγραφή()
    End Sub
    Private Sub ΜεταβολήToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΜεταβολήToolStripButton.Click
        Me.TabbedControlGroup1.SelectedTabPageIndex = 1
    End Sub
    Private Sub ΕξοδοςΜετρήσειςToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΕξοδοςΜετρήσειςToolStripButton.Click
        ' Both EndEdit calls come before HasChanges so that an edit still in progress is counted.
        ' If the user declines to save, the changes stay pending in the dataset and the tab still
        ' switches.
        Me.ΑπογραφέςΕιδώνΕπικεφBindingSource.EndEdit()
        Me.ΑπογραφέςΕιδώνΛεπτBindingSource.EndEdit()
        If Me.Evteno2DataSetΑπογραφέςΕιδών.HasChanges Then
            If μηνυματα.ναΑποθηκευτουνΟιΑλλαγες("Να αποθηκευτούν οι αλλαγές;", "Αποθήκευση") Then
                Αποθηκευση()
            End If
        End If
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
    End Sub
    Private Sub ΑποθήκευσηToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΑποθήκευσηToolStripButton.Click
        Αποθηκευση()
        ' The tab switches back even when saving failed, because Αποθηκευση catches its own
        ' exceptions.
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
    End Sub
    Private Sub Αποθηκευση()
        Try
            ' Header rows are sent before detail rows. If the header update throws, the detail
            ' update is skipped and the full exception text is shown in a message box instead of
            ' being rethrown.
            Me.Validate()
            Me.ΑπογραφέςΕιδώνΕπικεφBindingSource.EndEdit()
            Me.ΑπογραφέςΕιδώνΕπικεφTableAdapter.Update(Me.Evteno2DataSetΑπογραφέςΕιδών.ΑπογραφέςΕιδώνΕπικεφ)
            Me.ΑπογραφέςΕιδώνΛεπτBindingSource.EndEdit()
            Me.ΑπογραφέςΕιδώνΛεπτTableAdapter.Update(Me.Evteno2DataSetΑπογραφέςΕιδών.ΑπογραφέςΕιδώνΛεπτ)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
#End Region
End Class
