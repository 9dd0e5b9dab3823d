' A dialog form edits one item identified by a Guid that the caller supplies, either building a
' new row with a generated code or loading the stored one. On load it fills lookup tables and the
' item, then shows the VAT rate and stock balances. Each helper call opens its own EidosClassUtils
' with the saved connection string and that Guid. A successful save checks the code is unique,
' updates the row and switches the form from new to existing mode, which enables delete. Every
' closing path ends in Κλείσιμο, which sets DialogResult from whether any save happened.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports GaltaRix.Params

Public Class Eidos
    ''' <summary>
    ''' Fixed for the form's lifetime and used by every save, lookup, delete and child form, for new
    ''' and existing items alike.
    ''' </summary>
    Private ΕίδουςGUID As Guid
    ''' <summary>
    ''' True until the first successful save; it decides whether load builds a row and whether
    ''' ΥπάρχειΣτηΒάση must save first.
    ''' </summary>
    Private ΝέοΕίδος As Boolean
    ' Set once the item is stored: closing then returns OK, and 003 adds a new item as a line.
    Private Αποθηκεύτηκε As Boolean = False

    Sub New(ByVal Evteno2ConnString As String, ByVal Είδους_GUID As Guid, ByVal Νέο As Boolean)
        InitializeComponent()

        ΕίδουςGUID = Είδους_GUID
        ΝέοΕίδος = Νέο

        ' Every EidosClassUtils and child form below reads the connection string from this
        ' setting.
        My.Settings("evteno2ConnectionString") = Evteno2ConnString
        Using icon As New FensaRo.icons
            ΈξοδοςToolStripButton.Image = icon._exitImage16
            ΑποθήκευσηToolStripButton.Image = icon._okImage16
            ΔιαγραφήToolStripButton.Image = icon._deleteImage16
            BarcodesToolStripButton.Image = icon._barcodeImage16
            ΚωδικοποίησηΠρομηθευτώνToolStripButton.Image = icon._contactImage16
        End Using
    End Sub

    Private Sub Eidos_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.ΕίδηΚατηγορίεςTableAdapter.Fill(Me.Evteno2DataSet.ΕίδηΚατηγορίες)
        Me.ΕίδηΜονΜέτρTableAdapter.Fill(Me.Evteno2DataSet.ΕίδηΜονΜέτρ)
        Me.ΕίδηΚλάσηΦΠΑTableAdapter.Fill(Me.Evteno2DataSet.ΕίδηΚλάσηΦΠΑ)
        ' An existing item is loaded by its Guid alone. Delete stays disabled for a new item
        ' because it is not stored yet.
        If ΝέοΕίδος Then
            ΝέαΕγγραφή()
        Else
            Me.ΕίδηTableAdapter.FillBy_id(Me.Evteno2DataSet.Είδη, ΕίδουςGUID)
        End If
        ΔιαγραφήToolStripButton.Enabled = Not ΝέοΕίδος
        ΦέρεΥπόλοιπα()
    End Sub

    ''' <summary>
    ''' The next code comes from ΦερεΝεοΚωδικοΕιδους with an empty prefix. The description starts
    ''' empty and the item starts active.
    ''' </summary>
    Private Sub ΝέαΕγγραφή()
        Dim ΝέοςΚωδικός As String
        Using utils As New EidosClassUtils(My.Settings.evteno2ConnectionString, ΕίδουςGUID)
            ΝέοςΚωδικός = utils.ΦερεΝεοΚωδικοΕιδους("")
        End Using
        Me.ΕίδηBindingSource.AddNew()
        ' The key is the Guid the caller passed in, so that it can find the item once it is stored.
        Me.ΕίδηBindingSource.Current("id") = ΕίδουςGUID
        Me.ΕίδηBindingSource.Current("Κωδικός") = ΝέοςΚωδικός
        Me.ΕίδηBindingSource.Current("Περιγραφή") = ""
        Me.ΕίδηBindingSource.Current("Ανενεργό") = False
        ' EndEdit puts the row into the table as Added, so HasChanges is already true and leaving
        ' without saving prompts.
        Me.ΕίδηBindingSource.EndEdit()
    End Sub

    ''' <summary>
    ''' VAT rate (for the VAT category of the company itself) and stock balances of the stored item.
    ''' </summary>
    Private Sub ΦέρεΥπόλοιπα()
        Using utils As New EidosClassUtils(My.Settings.evteno2ConnectionString, ΕίδουςGUID)
            ΠοσοστόΦΠΑTextEdit.EditValue = utils(ΕίδουςGUID, Nothing)
            ΥπόλοιποTextEdit.EditValue = utils.Υπολοιπο()
            ΔιαθέσιμοTextEdit.EditValue = utils.ΥπολοιποΔιαθεσιμο()
            ΔεσμευμένοTextEdit.EditValue = utils.ΥπολοιποΔεσμευμενο()
            ΑναμενόμενοTextEdit.EditValue = utils.ΥπολοιποΑναμενομενο()
        End Using
    End Sub

    ' A code typed with "?" (for example "ΑΒ?") becomes the next free code of that prefix.
    Private Sub ΚωδικόςTextEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ΚωδικόςTextEdit.Validating
        Dim κωδικός As String = Convert.ToString(ΚωδικόςTextEdit.EditValue)
        ' InStr returns 0 when there is no "?", so a code such as "ΑΒ12" stays as typed.
        If InStr(κωδικός, "?") = 0 Then Exit Sub
        Using utils As New EidosClassUtils(My.Settings.evteno2ConnectionString, ΕίδουςGUID)
            ΚωδικόςTextEdit.EditValue = utils.ΦερεΝεοΚωδικοΕιδους(κωδικός)
        End Using
    End Sub

    ''' <summary>
    ''' Returns True only when the row is written. A duplicate code or an exception returns False,
    ''' so callers neither close nor open child forms.
    ''' </summary>
    Private Function Αποθηκευση() As Boolean
        Try
            ' Validate and EndEdit push pending editor values, including an expanded "?" code,
            ' into the row before the code is read.
            Me.Validate()
            Me.ΕίδηBindingSource.EndEdit()
            Dim κωδικός As String = Convert.ToString(Me.ΕίδηBindingSource.Current("Κωδικός"))
            Using utils As New EidosClassUtils(My.Settings.evteno2ConnectionString, ΕίδουςGUID)
                If utils.ΑνΥπαρχειΉδηΚωδικος(κωδικός, ΕίδουςGUID) Then
                    ' The message treats a match on another item as a conflict; nothing is written
                    ' and the form stays open for a new code.
                    MessageBox.Show("Ο κωδικός υπάρχει ήδη σε άλλο είδος.", "Έλεγχος", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                Me.ΕίδηTableAdapter.Update(Me.Evteno2DataSet.Είδη)
                ' The base unit of the item gets its row among the item's units.
                utils.ΚαταχώρησεΒασικήΜΜ_Στο_ΕίδηΕναλλΜΜ(ΕίδουςGUID)
            End Using
            Αποθηκεύτηκε = True
            ΝέοΕίδος = False
            ΔιαγραφήToolStripButton.Enabled = True
            ΦέρεΥπόλοιπα()
            Return True
        Catch ex As Exception
            ' Shows the full exception text and leaves Αποθηκεύτηκε and ΝέοΕίδος unchanged.
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the form may close: there are no changes, the user declines to save, or
    ''' the save succeeds.
    ''' </summary>
    Private Function Εξοδος() As Boolean
        Me.Validate()
        Me.ΕίδηBindingSource.EndEdit()
        If Me.Evteno2DataSet.HasChanges Then
            If FensaRo.μηνυματα.ναΑποθηκευτουνΟιΑλλαγες("Να αποθηκευτούν οι αλλαγές;", "Αποθήκευση") Then
                Return Αποθηκευση()
            End If
        End If
        Return True
    End Function

    Private Sub Κλείσιμο()
        ' OK is set if any save happened in this session, even if later edits were left unsaved.
        If Αποθηκεύτηκε Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub Eidos_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape takes the same path as the exit button.
        If e.KeyData = Keys.Escape AndAlso Εξοδος() Then Κλείσιμο()
    End Sub

    Private Sub ΈξοδοςToolStripButton_Click(sender As Object, e As EventArgs) Handles ΈξοδοςToolStripButton.Click
        If Εξοδος() Then Κλείσιμο()
    End Sub

    Private Sub ΑποθήκευσηToolStripButton_Click(sender As Object, e As EventArgs) Handles ΑποθήκευσηToolStripButton.Click
        If Αποθηκευση() Then Κλείσιμο()
    End Sub

    Private Sub ΔιαγραφήToolStripButton_Click(sender As Object, e As EventArgs) Handles ΔιαγραφήToolStripButton.Click
        ' Any answer other than Yes leaves the item untouched.
        If MessageBox.Show("Να διαγραφεί το είδος;", "Διαγραφή", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        Using utils As New EidosClassUtils(My.Settings.evteno2ConnectionString, ΕίδουςGUID)
            ' A False result keeps the item and the form open.
            If utils.Διαγραφη(ΕίδουςGUID) Then
                Αποθηκεύτηκε = False
                ' AcceptChanges clears the pending row state, so nothing is left to prompt about.
                ' The form closes with Cancel because Αποθηκεύτηκε was just reset.
                Me.Evteno2DataSet.Είδη.AcceptChanges()
                Κλείσιμο()
            Else
                MessageBox.Show("Το είδος έχει κινήσεις σε παραστατικά και δεν διαγράφεται.", "Διαγραφή", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Using
    End Sub

    ' Barcodes and supplier codes refer to the item, so a new item is stored before either opens.
    Private Function ΥπάρχειΣτηΒάση() As Boolean
        ' A stored item passes at once. A new item must save successfully, which also clears
        ' ΝέοΕίδος, so later clicks skip the save.
        If Not ΝέοΕίδος Then Return True
        Return Αποθηκευση()
    End Function

    Private Sub BarcodesToolStripButton_Click(sender As Object, e As EventArgs) Handles BarcodesToolStripButton.Click
        If Not ΥπάρχειΣτηΒάση() Then Exit Sub
        ' The child form receives the same connection string and Guid and takes this form's title.
        Using f As New EidosBarcodes(My.Settings.evteno2ConnectionString, ΕίδουςGUID)
            f.Text = Me.Text
            f.ShowDialog()
        End Using
    End Sub

    Private Sub ΚωδικοποίησηΠρομηθευτώνToolStripButton_Click(sender As Object, e As EventArgs) Handles ΚωδικοποίησηΠρομηθευτώνToolStripButton.Click
        If Not ΥπάρχειΣτηΒάση() Then Exit Sub
        Using f As New EidKvdProm(My.Settings.evteno2ConnectionString, ΕίδουςGUID)
            f.Text = Me.Text
            f.ShowDialog()
        End Using
    End Sub

End Class
