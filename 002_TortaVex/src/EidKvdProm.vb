Imports FensaRo
Public Class EidKvdProm
    Dim ΕίδουςGUID As Guid
    Public ΣυναλλΠρομGUID As Guid = Nothing
    ''' <summary>
    ''' The connection string is written into the shared application setting that the data adapters
    ''' on this form connect through, and the item GUID is kept so that loading and new rows are
    ''' tied to that item.
    ''' </summary>
    Public Sub New(ByVal Evteno2ConnString As String, ByVal Είδους_GUID As Guid)

        ' This call is required by the designer.
        InitializeComponent()

        ΕίδουςGUID = Είδους_GUID
        ' Add any initialization after the InitializeComponent() call.
        My.Settings.Item("evteno2ConnectionString") = Evteno2ConnString
        Using ic As New icons
            Me.ΈξοδοςToolStripButton.Image = ic._exitImage16
            Me.ΑποθήκευσηToolStripButton.Image = ic._okImage16
            Me.ToolStripButton1.Image = ic._deleteImage16
        End Using
    End Sub
    ''' <summary>
    ''' Saving runs only after the single-primary check passes. EndEdit commits any pending grid
    ''' edit to the DataTable before Update writes it to the database. On an exception the full
    ''' error is shown and False is returned, so callers such as Εξοδος keep the form open.
    ''' </summary>
    Private Function Αποθηκευση() As Boolean
        If ΠέρασεΈλεγχοΓιαΒασικό() = False Then Return False
        Try
            Me.Validate()
            Me.ΕίδηΠρομηθευτέςBindingSource.EndEdit()
            Me.ΕίδηΠρομηθευτέςTableAdapter.Update(Me.Evteno2DataSet.ΕίδηΠρομηθευτές)
            Return True
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' A list with zero or one rows passes without checking its flag. Otherwise exactly one row
    ''' must have colΒασικός set. For example, three rows with two flagged give days = 2, which
    ''' shows the second message and returns False.
    ''' </summary>
    Private Function ΠέρασεΈλεγχοΓιαΒασικό() As Boolean
        If GridView1.RowCount <= 1 Then Return True
        Dim days As Integer
        days = 0
        Dim trueβασικός As Boolean
        trueβασικός = True
        Dim i As Integer
        For i = 0 To GridView1.RowCount - 1
            Dim ΥποστήριξηςΒασικός As Boolean = Convert.ToBoolean(GridView1.GetRowCellValue(i, colΒασικός))
            If ΥποστήριξηςΒασικός = trueβασικός Then days = days + 1
        Next i

        Select Case days
            Case 0
                MessageBox.Show("Πρέπει να επιλέξετε υποχρεωτικά έναν ως βασικό προμηθευτή.", "Έλεγχος", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Case 1
                Return True
            Case Is > 1
                MessageBox.Show("Πρόβλημα στο βασικό barcode. Πρέπει να έχετε επιλέξει μόνο ένα.", "Έλεγχος", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Case Else
                Return False
        End Select
    End Function
    ''' <summary>
    ''' UpdateCurrentRow pushes the grid's in-progress edit into the dataset first, so HasChanges
    ''' also sees a value still being typed.
    ''' </summary>
    Private Function Εξοδος() As Boolean
        GridView1.UpdateCurrentRow()
        ' Returns True when there is nothing to save, when the user declines saving, or when the
        ' save succeeds. It returns False only if the save fails or the primary check rejects it.
        If Evteno2DataSet.HasChanges Then
            'Εισαγωγή ερώτησης για αποθήκευση ή όχι
            If μηνυματα.ναΑποθηκευτουνΟιΑλλαγες("Να αποθηκευτούν οι αλλαγές;", "Αποθήκευση") Then
                If Αποθηκευση() Then Return True

                Return False
            Else
                Return True
            End If


        Else
            Return True
        End If
    End Function

    Private Sub EidKvdProm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            If Εξοδος() Then Me.DialogResult = DialogResult.Cancel : Exit Sub
        End If
    End Sub
    Private Sub EidKvdProm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The supplier list is filled before the item's rows, so the supplier column has its
        ' lookup values when the item's rows are shown.
        Me.ΣυναλλασσόμενοιTableAdapter.FillBy_Προμηθευτές(Me.Evteno2DataSet.Συναλλασσόμενοι)
        Me.ΕίδηΠρομηθευτέςTableAdapter.FillBy_idΕίδους(Me.Evteno2DataSet.ΕίδηΠρομηθευτές, ΕίδουςGUID)

    End Sub
    Private Sub ΑποθήκευσηToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΑποθήκευσηToolStripButton.Click
        Εξοδος()
    End Sub
    Private Sub ΈξοδοςToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΈξοδοςToolStripButton.Click
        If Εξοδος() Then Me.DialogResult = DialogResult.Cancel : Exit Sub
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        GridView1.DeleteSelectedRows()
    End Sub
    ''' <summary>
    ''' Each new row is bound to this item, gets a fresh id and starts as non-primary. If the caller
    ''' has set ΣυναλλΠρομGUID to a non-empty value, it is used as the row's supplier.
    ''' </summary>
    Private Sub GridView1_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        GridView1.SetFocusedRowCellValue(colidΕίδους, ΕίδουςGUID)
        GridView1.SetFocusedRowCellValue(colid, Guid.NewGuid)
        GridView1.SetFocusedRowCellValue(colΒασικός, False)
        Try
            If ΣυναλλΠρομGUID <> Nothing Then GridView1.SetFocusedRowCellValue(colΠρομηθευτήςGUID, ΣυναλλΠρομGUID)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        ΑποθήκευσηToolStripButton.Enabled = True
        ΈξοδοςToolStripButton.Enabled = True
    End Sub

    ''' <summary>
    ''' While a cell is being edited, save and exit are disabled. CellValueChanged turns them back
    ''' on once the value is committed.
    ''' </summary>
    Private Sub GridView1_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanging
        ΑποθήκευσηToolStripButton.Enabled = False
        ΈξοδοςToolStripButton.Enabled = False
    End Sub

End Class
