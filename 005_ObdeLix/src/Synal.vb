' Edits one transacting party as a dialog card. Load fills four tables, then either adds a new row
' keyed by the caller's Guid with a suggested code, or loads the stored row with that Guid. Codes
' ending in "?" and the ΑΦΜ button fill fields through SynalClassUtils, built each time from the
' connection string the constructor puts in My.Settings. Saving refuses a code another party
' holds, writes the row and marks the card saved. Exit, Escape and save all close through
' Κλείσιμο, which turns that mark into OK or Cancel.
Imports DevExpress.XtraEditors

''' <summary>
''' The card of a transacting party (edit, or a new party with the next code). Base class XtraForm comes
''' from the designer-generated partial declaration.
''' </summary>
Public Class Synal
    Private ΣυναλλασσόμενουGUID As Guid
    Private ΝέοςΣυναλλασσόμενος As Boolean
    ' Set once the party is stored: closing then returns OK.
    Private Αποθηκεύτηκε As Boolean = False
    ''' <summary>The id of the stored party, which 003 puts on its document (Guid.Empty until then).</summary>
    Public ΣυναλGUID_fromPublic As Guid = Guid.Empty

    Sub New(ByVal Evteno2ConnString As String, ByVal Συναλλασσόμενου_GUID As Guid, ByVal Νέος As Boolean)
        InitializeComponent()

        ΣυναλλασσόμενουGUID = Συναλλασσόμενου_GUID
        ΝέοςΣυναλλασσόμενος = Νέος

        ' Every SynalClassUtils call later reads the connection string back from here, so it must
        ' be set before Load runs.
        My.Settings("evteno2ConnectionString") = Evteno2ConnString
        Using icon As New FensaRo.icons
            ΈξοδοςToolStripButton.Image = icon._exitImage16
            ΑποθήκευσηToolStripButton.Image = icon._okImage16
            ΔιαγραφήToolStripButton.Image = icon._deleteImage16
        End Using
    End Sub

    Private Sub Synal_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.ΣυναλΚατηγορίεςTableAdapter.Fill(Me.Evteno2DataSet.ΣυναλΚατηγορίες)
            Me.ΣυναλλΟμάδαTableAdapter.Fill(Me.Evteno2DataSet.ΣυναλλΟμάδα)
            Me.ΣυναλΚατΦΠΑTableAdapter.Fill(Me.Evteno2DataSet.ΣυναλΚατΦΠΑ)
            Me.ΤρόποιΠληρωμήςTableAdapter.Fill(Me.Evteno2DataSet.ΤρόποιΠληρωμής)
            ' A new party gets a row in memory only; an existing one loads just its own row.
            ' Delete stays off until something is stored.
            If ΝέοςΣυναλλασσόμενος Then
                ΝέαΕγγραφή()
            Else
                Me.ΣυναλλασσόμενοιTableAdapter.FillBy_id(Me.Evteno2DataSet.Συναλλασσόμενοι, ΣυναλλασσόμενουGUID)
            End If
            ΔιαγραφήToolStripButton.Enabled = Not ΝέοςΣυναλλασσόμενος
            ΦέρεΥπόλοιπο()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub ΝέαΕγγραφή()
        Dim ΝέοςΚωδικός As String
        ' A bare "?" goes through the same suggestion as a typed prefix ending in "?", with
        ' nothing before the mark.
        Using utils As New SynalClassUtils(My.Settings.evteno2ConnectionString)
            ΝέοςΚωδικός = utils.ΠροτασηΚωδικου("?")
        End Using
        ' EndEdit leaves the new row in the table as Added, so HasChanges is already true: closing
        ' an untouched new card still asks whether to save.
        Me.ΣυναλλασσόμενοιBindingSource.AddNew()
        ' The key is the Guid the caller passed in, so that it can find the party once it is stored.
        Me.ΣυναλλασσόμενοιBindingSource.Current("id") = ΣυναλλασσόμενουGUID
        Me.ΣυναλλασσόμενοιBindingSource.Current("Κωδικός") = ΝέοςΚωδικός
        Me.ΣυναλλασσόμενοιBindingSource.Current("Επωνυμία") = ""
        Me.ΣυναλλασσόμενοιBindingSource.Current("Ανενεργός") = False
        Me.ΣυναλλασσόμενοιBindingSource.EndEdit()
    End Sub

    Private Sub ΦέρεΥπόλοιπο()
        Using utils As New SynalClassUtils(My.Settings.evteno2ConnectionString)
            ΥπόλοιποTextEdit.EditValue = utils.Υπολοιπο(ΣυναλλασσόμενουGUID)
        End Using
    End Sub

    ' A code typed with "?" (for example "ΠΕΛ?") becomes the next free code of that prefix.
    Private Sub ΚωδικόςTextEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ΚωδικόςTextEdit.Validating
        Dim κωδικός As String = Convert.ToString(ΚωδικόςTextEdit.EditValue)
        ' An empty field (Convert.ToString of Nothing gives "") or any code without a trailing "?"
        ' is kept as typed.
        If Not κωδικός.EndsWith("?") Then Exit Sub
        Using utils As New SynalClassUtils(My.Settings.evteno2ConnectionString)
            ΚωδικόςTextEdit.EditValue = utils.ΠροτασηΚωδικου(κωδικός)
        End Using
    End Sub

    ''' <summary>
    ''' The button of the ΑΦΜ field asks the tax registry (ΓΓΠΣ) for that ΑΦΜ and fills name, main activity,
    ''' tax office and address from its answer; an answer with an error shows the registry's message.
    ''' </summary>
    Private Sub ΑΦΜButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ΑΦΜButtonEdit.ButtonClick
        ' Validate commits the field being edited, so the registry's values written below are not
        ' overwritten by a pending edit.
        Me.Validate()
        Dim afm As String = Convert.ToString(ΑΦΜButtonEdit.EditValue).Trim
        If afm = "" OrElse Me.ΣυναλλασσόμενοιBindingSource.Current Is Nothing Then Exit Sub
        Dim ds As DataSet
        Using utils As New SynalClassUtils(My.Settings.evteno2ConnectionString)
            ds = utils.ΓΓΠΣσεDataset(afm)
        End Using
        ' A failed call has already told the user why and gives no record.
        If Not ds.Tables.Contains("RgWsPublicBasicRt_out") Then Exit Sub
        Dim λάθος As String = ΤιμήΑπάντησης(ds, "pErrorRec_out", "errorDescr")
        If λάθος <> "" Then
            MessageBox.Show(λάθος, "ΓΓΠΣ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ΓράψεΣτοΠεδίο("Επωνυμία", ΤιμήΑπάντησης(ds, "RgWsPublicBasicRt_out", "onomasia"))
        ΓράψεΣτοΠεδίο("ΔΟΥ", ΤιμήΑπάντησης(ds, "RgWsPublicBasicRt_out", "doyDescr"))
        ΓράψεΣτοΠεδίο("Διεύθυνση", Trim(ΤιμήΑπάντησης(ds, "RgWsPublicBasicRt_out", "postalAddress") & " " & ΤιμήΑπάντησης(ds, "RgWsPublicBasicRt_out", "postalAddressNo")))
        ΓράψεΣτοΠεδίο("ΤΚ", ΤιμήΑπάντησης(ds, "RgWsPublicBasicRt_out", "postalZipCode"))
        ΓράψεΣτοΠεδίο("Πόλη", ΤιμήΑπάντησης(ds, "RgWsPublicBasicRt_out", "postalAreaDescription"))
        ' The main activity (kind 1) is the profession.
        If ds.Tables.Contains("RgWsPublicFirmActRtUser") Then
            For Each δραστηριότητα As DataRow In ds.Tables("RgWsPublicFirmActRtUser").Rows
                ' When several rows have kind 1, each overwrites the one before, so the last one
                ' stays.
                If Convert.ToString(δραστηριότητα("firmActKind")) = "1" Then ΓράψεΣτοΠεδίο("Επάγγελμα", Convert.ToString(δραστηριότητα("firmActDescr")))
            Next
        End If
        ' The values went straight into the row, not through the editors, so the bound controls
        ' must be refreshed to show them.
        Me.ΣυναλλασσόμενοιBindingSource.ResetBindings(False)
    End Sub

    Private Shared Function ΤιμήΑπάντησης(ds As DataSet, πίνακας As String, στήλη As String) As String
        ' Only the first row is read; a missing table, a missing column or no rows all give "",
        ' which ΓράψεΣτοΠεδίο then writes as an empty field.
        If Not ds.Tables.Contains(πίνακας) OrElse Not ds.Tables(πίνακας).Columns.Contains(στήλη) OrElse ds.Tables(πίνακας).Rows.Count = 0 Then Return ""
        Return Convert.ToString(ds.Tables(πίνακας).Rows(0)(στήλη)).Trim
    End Function

    ' The registry's texts can be longer than the card's fields.
    Private Sub ΓράψεΣτοΠεδίο(στήλη As String, τιμή As String)
        Dim μήκος As Integer = Me.Evteno2DataSet.Συναλλασσόμενοι.Columns(στήλη).MaxLength
        ' MaxLength is -1 for a column with no limit, hence the check for > 0; with MaxLength 50,
        ' a 60-character name keeps its first 50 characters.
        If μήκος > 0 AndAlso τιμή.Length > μήκος Then τιμή = τιμή.Substring(0, μήκος)
        Me.ΣυναλλασσόμενοιBindingSource.Current(στήλη) = τιμή
    End Sub

    ''' <summary>
    ''' Returns True only once the row is written; on a duplicate code or an exception it returns
    ''' False and the card stays open with the user's edits.
    ''' </summary>
    Private Function Αποθηκευση() As Boolean
        Try
            Me.Validate()
            Me.ΣυναλλασσόμενοιBindingSource.EndEdit()
            If Me.ΣυναλλασσόμενοιBindingSource.Current Is Nothing Then Return False
            Dim κωδικός As String = Convert.ToString(Me.ΣυναλλασσόμενοιBindingSource.Current("Κωδικός"))
            Using utils As New SynalClassUtils(My.Settings.evteno2ConnectionString)
                If utils(κωδικός, ΣυναλλασσόμενουGUID) Then
                    MessageBox.Show("Ο κωδικός υπάρχει ήδη σε άλλο συναλλασσόμενο.", "Έλεγχος", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End Using
            ' Update inserts the Added row of a new party or writes the changes of an existing
            ' one; the state changes after it let a second save update the row and let Delete work
            ' on it.
            Me.ΣυναλλασσόμενοιTableAdapter.Update(Me.Evteno2DataSet.Συναλλασσόμενοι)
            Αποθηκεύτηκε = True
            ΝέοςΣυναλλασσόμενος = False
            ΣυναλGUID_fromPublic = ΣυναλλασσόμενουGUID
            ΔιαγραφήToolStripButton.Enabled = True
            ΦέρεΥπόλοιπο()
            Return True
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True means the card may close: when nothing changed, when the user declines to save (the
    ''' edits are dropped), or when the save succeeds.
    ''' </summary>
    Private Function Εξοδος() As Boolean
        Me.Validate()
        Me.ΣυναλλασσόμενοιBindingSource.EndEdit()
        If Me.Evteno2DataSet.HasChanges Then
            If FensaRo.μηνυματα.ναΑποθηκευτουνΟιΑλλαγες("Να αποθηκευτούν οι αλλαγές;", "Αποθήκευση") Then
                Return Αποθηκευση()
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Setting DialogResult closes the dialog. OK reports that the party was stored at some point
    ''' in this card's life, even if later edits were dropped.
    ''' </summary>
    Private Sub Κλείσιμο()
        If Αποθηκεύτηκε Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub Synal_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape AndAlso Εξοδος() Then Κλείσιμο()
    End Sub

    Private Sub ΈξοδοςToolStripButton_Click(sender As Object, e As EventArgs) Handles ΈξοδοςToolStripButton.Click
        If Εξοδος() Then Κλείσιμο()
    End Sub

    Private Sub ΑποθήκευσηToolStripButton_Click(sender As Object, e As EventArgs) Handles ΑποθήκευσηToolStripButton.Click
        If Αποθηκευση() Then Κλείσιμο()
    End Sub

    ' A party that takes part in documents stays.
    Private Sub ΔιαγραφήToolStripButton_Click(sender As Object, e As EventArgs) Handles ΔιαγραφήToolStripButton.Click
        If MessageBox.Show("Να διαγραφεί ο συναλλασσόμενος;", "Διαγραφή", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        Try
            Using q As New evteno2DataSetTableAdapters.ΣυναλλασσόμενοιQueriesTableAdapter
                ' Any count above zero keeps the party, so nothing is deleted.
                If CInt(q.ScalarQuery_ΠλήθοςΣυμμετοχήςΣεΠαραστατικά(ΣυναλλασσόμενουGUID)) > 0 Then
                    MessageBox.Show("Ο συναλλασσόμενος έχει παραστατικά και δεν διαγράφεται.", "Διαγραφή", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End Using
            ' The row is removed in the database by id. AcceptChanges then clears the table's
            ' pending changes, so nothing is left to write back.
            Me.ΣυναλλασσόμενοιTableAdapter.DeleteQuery_id(ΣυναλλασσόμενουGUID)
            Me.Evteno2DataSet.Συναλλασσόμενοι.AcceptChanges()
            Αποθηκεύτηκε = False
            ΣυναλGUID_fromPublic = Guid.Empty
            Κλείσιμο()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

End Class
