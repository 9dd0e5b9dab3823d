' Lets the user maintain the barcodes of one item in a DevExpress grid bound to a typed dataset
' table, which is loaded for the item's GUID and written back through its table adapter. Grid
' events handle new rows: each gets its own key, the item link, and a default primary flag. Each
' row's barcode is checked for duplicates before the row is accepted. Saving requires exactly one
' primary barcode. Closing by the Exit button or Escape goes through Εξοδος, which offers to save
' pending changes first.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Controls
Imports TortaVex.Evteno2DataSetTableAdapters

Public Class EidosBarcodes
    Private ΕίδουςGUID As Guid

    Sub New(ByVal Evteno2ConnString As String, ByVal Είδους_GUID As Guid)
        InitializeComponent()

        ΕίδουςGUID = Είδους_GUID

        ' Set before Load runs the first query, so the table adapter connects to the database
        ' passed in by the caller.
        My.Settings("evteno2ConnectionString") = Evteno2ConnString
        Using icon As New FensaRo.icons
            ΈξοδοςToolStripButton.Image = icon._exitImage16
            ΑποθήκευσηToolStripButton.Image = icon._okImage16
            ToolStripButton1.Image = icon._deleteImage16
        End Using

    End Sub

    Private Sub EidosBarcodes_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' AndAlso makes the save prompt appear only for Escape, and the form closes only when
        ' Εξοδος allows it.
        If e.KeyData = Keys.Escape AndAlso Εξοδος() Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub EidosBarcodes_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.ΕίδηBarCodesTableAdapter.FillBy_idΕίδους(Me.Evteno2DataSet.ΕίδηBarCodes, Me.ΕίδουςGUID)
    End Sub

    Private Sub ΑποθήκευσηToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΑποθήκευσηToolStripButton.Click
        Αποθηκευση()
    End Sub

    Private Function Αποθηκευση() As Boolean
        ' When barcodes exist, a count of primaries other than 1 blocks the save before anything is written.
        If Not ΠέρασεΈλεγχοΓιαΒασικό() Then
            Return False
        End If
        Try
            ' Validate commits the active editor and EndEdit pushes the pending row into the
            ' DataTable, so Update sees every inserted, modified and deleted row.
            Me.Validate()
            Me.ΕίδηBarCodesBindingSource.EndEdit()
            Me.ΕίδηBarCodesTableAdapter.Update(Me.Evteno2DataSet.ΕίδηBarCodes)
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Αποθήκευση", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try

    End Function
    Private Function ΠέρασεΈλεγχοΓιαΒασικό() As Boolean

        'aν δεν υπάρχει κανένα barcode τότε do nothing 
        If Me.GridView1.RowCount() = 0 Then
            Return True
        End If

        Dim rowhandle As Integer
        Dim cnt As Integer = 0
        ' Example: three rows with Βασικο set on two gives cnt = 2, which selects the "only one"
        ' message below.
        For rowhandle = 0 To Me.GridView1.RowCount - 1
            If Convert.ToBoolean(GridView1.GetRowCellValue(rowhandle, "Βασικο")) = True Then
                cnt = cnt + 1
            End If
        Next

        Select Case cnt
            Case 0
                MessageBox.Show("Πρόβλημα στο βασικό barcode. Πρέπει να επιλέξετε ένα.", "Έλεγχος", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Case 1
                Return True
            Case Is > 1
                MessageBox.Show("Πρόβλημα στο βασικό barcode. Πρέπει να έχετε επιλέξει μόνο ένα.", "Έλεγχος", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False

        End Select

        Return False


    End Function
    
    Private Function ΥπαρχειBarcode(ByVal barcode As String, ΕιδBarCodeGUID As Guid) As Boolean
        Try
            Dim RecordsAffected As Integer


            ' A result of 1 means the barcode is taken. A result of 0, or any other count, is
            ' treated as free.
            RecordsAffected = CType(Me.ΕίδηBarCodesTableAdapter.ScalarQuery_ΥπάρχειΤοBarcodeΚαταχωρημένο(barcode, ΕιδBarCodeGUID), Integer)
            Select Case RecordsAffected
                Case 0
                    Return False
                Case 1
                    Return True
                Case Else
                    Return False
            End Select
        Catch ex As Exception

            MsgBox(ex.ToString)
        End Try
        Return False
    End Function

    Private Sub GridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Me.ΑποθήκευσηToolStripButton.Enabled = True
        Me.ΈξοδοςToolStripButton.Enabled = True
    End Sub

    ''' <summary>
    ''' Save and Exit stay disabled while a cell edit is in progress and are re-enabled once the
    ''' value is committed.
    ''' </summary>
    Private Sub GridView1_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles GridView1.CellValueChanging
        Me.ΑποθήκευσηToolStripButton.Enabled = False
        Me.ΈξοδοςToolStripButton.Enabled = False
    End Sub

    ''' <summary>
    ''' Each new row gets a fresh GUID key and the item's GUID. It becomes primary only when no
    ''' existing row is, so the first barcode of an empty list is primary automatically.
    ''' </summary>
    Private Sub GridView1_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView1.InitNewRow
        GridView1.SetFocusedRowCellValue("id", Guid.NewGuid())
        GridView1.SetFocusedRowCellValue(Me.colidΕίδους, Me.ΕίδουςGUID)

        Dim ΥπάρχειΒασικό As Boolean = False
        Dim rowhandle As Integer
        For rowhandle = 0 To Me.GridView1.RowCount - 1
            If Convert.ToBoolean(GridView1.GetRowCellValue(rowhandle, "Βασικο")) = True Then
                ΥπάρχειΒασικό = True
            End If
        Next
        If ΥπάρχειΒασικό Then
            GridView1.SetFocusedRowCellValue(Me.colΒασικο, False)
        Else
            GridView1.SetFocusedRowCellValue(Me.colΒασικο, True)
        End If

    End Sub

    Private Sub GridView1_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        ' ValidateRow has already shown its own message, so the grid's default error dialog is
        ' suppressed while the row stays invalid and focused.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub GridView1_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView1.ValidateRow

        'Check το barcode

        Dim str As String = Me.GridView1.GetFocusedRowCellDisplayText(Me.colBarCode)
        Dim BarCodeGUID As Guid = CType(Me.GridView1.GetFocusedRowCellValue(Me.colid), Guid)


        If ΥπαρχειBarcode(str, BarCodeGUID) Then

            e.Valid = False
            e.ErrorText = "Το barcode είναι ήδη καταχωρημένο" + vbCrLf
            MessageBox.Show(e.ErrorText, "Έλεγχος", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If



    End Sub

    Private Sub ΈξοδοςToolStripButton_Click(sender As Object, e As EventArgs) Handles ΈξοδοςToolStripButton.Click
        If Εξοδος() Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Function Εξοδος() As Boolean

        ' Commits the row being edited so HasChanges reflects it.
        GridView1.UpdateCurrentRow()

        If Me.Evteno2DataSet.HasChanges Then
            If FensaRo.μηνυματα.ναΑποθηκευτουνΟιΑλλαγες("Να αποθηκευτούν οι αλλαγές;", "Αποθήκευση") Then
                If Αποθηκευση() Then
                    Return True
                Else
                    Return False
                End If
            End If
        End If
        ' Closing is allowed when nothing changed or the user declines to save, in which case
        ' unsaved edits are dropped. A failed save blocks closing.
        Return True

    End Function

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Rows are only marked deleted in the dataset and reach the database on the next save.
        Me.GridView1.DeleteSelectedRows()
    End Sub

End Class
