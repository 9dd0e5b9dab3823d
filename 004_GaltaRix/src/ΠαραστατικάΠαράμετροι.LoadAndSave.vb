' Edits the document-parameter rows of one group, with their detail rows, and saves them back to
' the database. The constructor puts the connection string into the application settings, and
' every later adapter, SQL helper and lookup call in this class reads it from there. Each move of
' the binding source reloads the lookup editors for the current row and relocks fields. Saving
' runs in a fixed order: end edits, create counters, ask the user, validate, update both tables,
' then run a cleanup script.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports System.ComponentModel
Partial Public Class ΠαραστατικάΠαράμετροι
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' True while the current row is newly added. If the user declines a save, the selected grid
    ''' row is deleted rather than kept; the flag is cleared after a save or after that deletion.
    ''' </summary>
    Dim νεαΕγγραφη As Boolean = False

    ''' <summary>
    ''' The settings entry is written before anything reads it. The helpers built here and below
    ''' therefore get the connection passed in, not the stored default.
    ''' </summary>
    Public Sub New(connStr As String, ΟμάδαΠαραστατικών As String, ενοτηταΦορμων As FensaRo.RepX.ενοτηταΦορμων)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        My.Settings("evteno2ConnectionString") = connStr
        ομαδαΠαραστ = ΟμάδαΠαραστατικών
        ' Kept for later: PositionChanged hides the money group unless this holds Καταχωρήσεις.
        _ενοτηταΦορμων = ενοτηταΦορμων
        ' Hides the tab header strip of this group, so its pages show without tab captions.
        CType(ΕντυπαTabbedControlGroup, DevExpress.XtraLayout.TabbedGroup).ShowTabHeader = DevExpress.Utils.DefaultBoolean.False
        cl_mdlexecutesql = New FensaRo.MdlExecuteSQL(My.Settings.evteno2ConnectionString)

        ' The three branches differ only in the section value passed to RepX. Any other value
        ' leaves the printer and print-form combos unfilled.
        Select Case _ενοτηταΦορμων
            Case FensaRo.RepX.ενοτηταΦορμων.Παραστατικά
                Using cl_RepX As New FensaRo.RepX(My.Settings.evteno2ConnectionString, FensaRo.RepX.ενοτηταΦορμων.Παραστατικά)
                    cl_RepX.ΓεμισεΕκτυπωτές_ComboBox(ΕκτυπωτήςComboBoxEdit)
                    cl_RepX.φορμαΕκτυπωσηςComboBoxΓεμισε(ΦόρμαΕκτύπωσηςComboBoxEdit)
                End Using
            Case FensaRo.RepX.ενοτηταΦορμων.Καταχωρήσεις
                Using cl_RepX As New FensaRo.RepX(My.Settings.evteno2ConnectionString, FensaRo.RepX.ενοτηταΦορμων.Καταχωρήσεις)
                    cl_RepX.ΓεμισεΕκτυπωτές_ComboBox(ΕκτυπωτήςComboBoxEdit)
                    cl_RepX.φορμαΕκτυπωσηςComboBoxΓεμισε(ΦόρμαΕκτύπωσηςComboBoxEdit)
                End Using
            Case FensaRo.RepX.ενοτηταΦορμων.Παραγωγή
                Using cl_RepX As New FensaRo.RepX(My.Settings.evteno2ConnectionString, FensaRo.RepX.ενοτηταΦορμων.Παραγωγή)
                    cl_RepX.ΓεμισεΕκτυπωτές_ComboBox(ΕκτυπωτήςComboBoxEdit)
                    cl_RepX.φορμαΕκτυπωσηςComboBoxΓεμισε(ΦόρμαΕκτύπωσηςComboBoxEdit)
                End Using
        End Select

        Using _icons As New FensaRo.icons
            ΔιαγραφήToolStripButton.Image = _icons._deleteImage16
            ΝέαΕγγραφήToolStripButton.Image = _icons._addImage16
            ΕκτύπωηToolStripButton.Image = _icons._printImage16
            ΝέοΈντυποToolStripButton.Image = _icons._addImage16
            ΜεταβολήΕντύπουToolStripButton.Image = _icons._editImage16
            ΔιαγραφήΕντύπουToolStripButton.Image = _icons._deleteImage16
            ΑκύρωσηΚαταχωρησηςΕκτΛεπToolStripButton.Image = _icons._exitImage16
            ΑποθήκευσηΕκτΛεπτToolStripButton.Image = _icons._okImage16

            ΔιαγραφήToolStripButton.Image = _icons._deleteImage
            ΔιαγραφήToolStripMenuItem.Image = _icons._deleteImage
        End Using


    End Sub

    ''' <summary>
    ''' Makes the Επιρεάζει editor read-only once ΕχειΚινησεις reports the current row's id, and
    ''' sets a matching tooltip. With no current row the field stays editable. It runs at the end of
    ''' Load and on every position change.
    ''' </summary>
    Private Sub κλειδωσεΞεκλειδωσεΠεδια()
        ' AndAlso skips the ΕχειΚινησεις call when there is no current row, so Current("id") is
        ' never read from Nothing.
        If ΠαραστατικάΠαράμετροιBindingSource.Current IsNot Nothing AndAlso ΕχειΚινησεις(ΠαραστατικάΠαράμετροιBindingSource.Current("id")) = True Then
            ΕπιρεάζειGUIDLookUpEdit.Properties.ReadOnly = True

            ΕπιρεάζειGUIDLookUpEdit.ToolTip = "Έχει κινηθεί. Tο πεδίο αυτό δεν αλλάζει"
        Else
            ΕπιρεάζειGUIDLookUpEdit.Properties.ReadOnly = False

            ΕπιρεάζειGUIDLookUpEdit.ToolTip = "Επιλέξτε την συμπεριφορά του παραστατικού. Αν το παραστατικό κινηθεί το πεδίο αυτό δεν αλλάζει"
        End If
    End Sub

    Private Sub ΠαραστατικάΠαράμετροι_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.ΧρήματαΚαταστάσειςTableAdapter.Fill(Me.Evteno2DataSet.ΧρήματαΚαταστάσεις)
        ' Fills the second dataset instance, so changes there are not seen by
        ' Evteno2DataSet.HasChanges in Αποθήκευση.
        Me.ΕίδηΑποθήκεςTableAdapter.Fill(Evteno2DataSet1.ΕίδηΑποθήκες)


        Me.ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter.Fill(Evteno2DataSet.ΠαραστατικάΠαράμετροιΕπιρεάζουν)
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter.Fill(Evteno2DataSet.ΠαραστατικάΠαράμετροιΛεπτΕκτ)
        ' Only parameter rows of the group given to the constructor are loaded; ΠαραστατικάΟμάδα
        ' is filled with the same group value.
        Me.ΠαραστατικάΠαράμετροιTableAdapter.FillBy_Ομάδα(Evteno2DataSet.ΠαραστατικάΠαράμετροι, ομαδαΠαραστ)
        Me.ΠαραστατικάΟμάδαTableAdapter.Fill(Evteno2DataSet.ΠαραστατικάΟμάδα, ομαδαΠαραστ)

        κλειδωσεΞεκλειδωσεΠεδια()


    End Sub


    ''' <summary>
    ''' The form gets DialogResult OK only when Αποθήκευση returns True. A declined, invalid or
    ''' failed save leaves the form open.
    ''' </summary>
    Private Sub ΑποθήκευσηSimpleButton_Click(sender As Object, e As EventArgs) Handles ΑποθήκευσηSimpleButton.Click
        If Αποθήκευση() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    ''' <summary>
    ''' Returns True when the rows were written or nothing had changed. Returns False when the user
    ''' declines, validation fails or any exception is raised.
    ''' </summary>
    Private Function Αποθήκευση() As Boolean
        ΠαραστατικάΠαράμετροιBindingSource.EndEdit()
        ΑποθήκευσηΕκτΛεπτToolStripButton_Click(Nothing, Nothing)
        Try
            ' Counters are created before HasChanges is checked, so an id they assign counts as a
            ' change. The counter insert reaches the database at once, before the user is asked.
            Call ΔημιουργιαΑριθμητηΑνΧρειαζεται()
            Call ΔημιουργιαΑριθμητηΑκυρωτικούΑνΧρειαζεται()
            If Evteno2DataSet.HasChanges Then
                If FensaRo.μηνυματα.ναΑποθηκευτουνΟιΑλλαγες("Να αποθηκευτούν οι αλλαγές;", "Αποθήκευση") Then
                    ' A validation failure returns without rejecting anything. The edits stay in
                    ' the dataset for the user to correct.
                    If Not ελεγχοςΣωστήςΣυμπλήρωσηςΠεδίων() Then Return False

                    Me.Validate()
                    ΠαραστατικάΠαράμετροιBindingSource.EndEdit()
                    ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.EndEdit()
                    ' Parameter rows are written first, then their detail rows, with each adapter
                    ' sending only that table's pending changes.
                    Me.ΠαραστατικάΠαράμετροιTableAdapter.Update(Evteno2DataSet.ΠαραστατικάΠαράμετροι)
                    Me.ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter.Update(Evteno2DataSet.ΠαραστατικάΠαράμετροιΛεπτΕκτ)
                    ' The cleanup script runs only after both updates have succeeded.
                    Call ΔιαγραφήΚακώςΚαταχωρημένωνΠαραστΠαράμ()
                    νεαΕγγραφη = False
                    Return True
                Else
                    ΠαραστατικάΠαράμετροιBindingSource.CancelEdit()
                    ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.CancelEdit()
                    ' GridViewΠαραστΠαραμ.DeleteSelectedRows removes the unsaved new row before
                    ' the tables' pending changes are rejected.
                    If νεαΕγγραφη Then
                        Me.GridViewΠαραστΠαραμ.DeleteSelectedRows()
                        νεαΕγγραφη = False
                    End If
                    ' Only these two tables are reverted to their last loaded or saved state. The
                    ' lookup tables filled in Load are not touched.
                    Evteno2DataSet.ΠαραστατικάΠαράμετροι.RejectChanges()
                    Evteno2DataSet.ΠαραστατικάΠαράμετροιΛεπτΕκτ.RejectChanges()

                    Return False
                End If
            Else
                ' With no pending changes a save counts as done, so the button closes the form
                ' with OK.
                Return True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Πρόβλημα", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Runs the SQL text held in the resource of this name on the current connection. Its return
    ''' value is ignored.
    ''' </summary>
    Private Sub ΔιαγραφήΚακώςΚαταχωρημένωνΠαραστΠαράμ()
        Dim sqlStr As String
        sqlStr = My.Resources.ΔιαγραφήΚενώνΠαραστατικάΠαράμετροι
        cl_mdlexecutesql.SQLExecuteFromString(My.Settings.evteno2ConnectionString, sqlStr, False)
    End Sub

    ''' <summary>
    ''' Gathers every message into one string and shows a single box. Κωδικός must have 1–14
    ''' characters; Περιγραφή and ΣκοπόςΔιακίνησης must have 1–50. The two lookups are checked only
    ''' through their display text.
    ''' </summary>
    Private Function ελεγχοςΣωστήςΣυμπλήρωσηςΠεδίων() As Boolean
        Dim ErrorString As String = ""
        ErrorString = ErrorString & ΕλεγχοςΜεγεθουςΚειμενου("Κωδικός", "Κωδικό", 1, 14)
        ErrorString = ErrorString & ΕλεγχοςΜεγεθουςΚειμενου("Περιγραφή", "Περιγραφή", 1, 50)
        ErrorString = ErrorString & ΕλεγχοςΜεγεθουςΚειμενου("ΣκοπόςΔιακίνησης", "Σκοπός διακίνησης", 1, 50)
        If ΟμάδαΠαραστατικώνGUIDLookUpEdit.Text = "" Then
            ErrorString = ErrorString & "Συμπληρώστε το πεδίο 'Μενού επιλογών'" & vbCrLf
        End If
        If ΕπιρεάζειGUIDLookUpEdit.Text = "" Then
            ErrorString = ErrorString & "Συμπληρώστε το πεδίο 'Επηρεάζει'" & vbCrLf
        End If

        If ErrorString = "" Then
            Return True
        Else
            MessageBox.Show(ErrorString, "Διορθώστε!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
    End Function
    ''' <summary>
    ''' Each of the three checks replaces ErrorString instead of adding to it, so the last failing
    ''' check decides the message. For example, an empty Κωδικός fails all three checks and ends
    ''' with the "must contain 1 to 14" text. A DBNull value gives "" through ToString and takes the
    ''' same path. With no current row, every check throws, and the third catch's message is
    ''' returned.
    ''' </summary>
    Private Function ΕλεγχοςΜεγεθουςΚειμενου(Πεδιο As String, ΤιτλοςΠεδίου As String, Απο As Integer, Εωσ As Integer) As String
        Dim ErrorString As String = ""
        Try
            ' Or evaluates both comparisons. For example, a 15-character Κωδικός against 1..14
            ' fails the upper bound and gives the range message.
            If ΠαραστατικάΠαράμετροιBindingSource.Current(Πεδιο).ToString.Length < Απο Or ΠαραστατικάΠαράμετροιBindingSource.Current(Πεδιο).ToString.Length > Εωσ Then
                ErrorString = String.Format("Το πεδίο '{0}' μπορεί να περιέχει από {1} εως {2} χαρακτήρες (γράμματα ή αριθμούς)", ΤιτλοςΠεδίου, Απο, Εωσ) & vbCrLf
            End If
        Catch ex As Exception
            ErrorString = String.Format("Διορθώστε το πεδίο '{0}' (μήκος πεδίου)", ΤιτλοςΠεδίου) & vbCrLf

        End Try
        Try
            If ΠαραστατικάΠαράμετροιBindingSource.Current(Πεδιο).ToString = String.Empty Then
                ErrorString = String.Format("Το πεδίο '{0}' δεν μπορεί να είναι άδειο", ΤιτλοςΠεδίου) & vbCrLf
            End If
        Catch ex As Exception
            ErrorString = String.Format("Διορθώστε το πεδίο '{0}' (κενό πεδίο)", ΤιτλοςΠεδίου) & vbCrLf
        End Try

        Try
            If ΠαραστατικάΠαράμετροιBindingSource.Current(Πεδιο).ToString = "" Then
                ErrorString = String.Format("Το πεδίο '{0}' πρέπει να περιέχει από {1} εως {2} χαρακτήρες (γράμματα ή αριθμούς)", ΤιτλοςΠεδίου, Απο, Εωσ) & vbCrLf
            End If
        Catch ex As Exception
            ErrorString = String.Format("Διορθώστε το πεδίο '{0}' (δεν να είναι '')", ΤιτλοςΠεδίου) & vbCrLf
        End Try
        Return ErrorString
    End Function
    ''' <summary>
    ''' If the cancellation-counter editor shows text, the row keeps its id. Otherwise, or if
    ''' reading the text throws, the fixed id is written into the current row.
    ''' </summary>
    Private Sub ΔημιουργιαΑριθμητηΑκυρωτικούΑνΧρειαζεται()
        Try
            If ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit.Text <> "" Then
                Exit Sub
            End If
        Catch ex As Exception

        End Try
        Try
            ΠαραστατικάΠαράμετροιBindingSource.Current("ΚωδικόςΑριθμητήΑκυρωτικούGUID") = New Guid("61591F64-BBBF-4923-B15B-43FDB8E81A69")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' When no counter is chosen, inserts a new Αριθμητές row and links the current parameter row
    ''' to it. If the editor shows text, or reading the text throws, the method leaves without
    ''' creating anything.
    ''' </summary>
    Private Sub ΔημιουργιαΑριθμητηΑνΧρειαζεται()
        Try
            If ΚωδικόςΑριθμητήGUIDLookUpEdit.Text <> "" Then
                Exit Sub
            End If
        Catch ex As Exception

        End Try
        Dim gu As Guid
        Dim sqlStr As String
        Try

            ' The id is generated here so the same value can go both into the INSERT and into the
            ' bound row.
            gu = Guid.NewGuid
            ' The new counter takes the document code, with number 0 and the three check flags set
            ' to 1, 0 and 1. Single quotes are doubled, so the code O'K is sent as 'O''K'.
            sqlStr = String.Format("INSERT INTO Αριθμητές (id,Κωδικός,Αριθμός,ΕλεγχοςΗμερομηνιακήςΔιαδοχής,ΕλεγχοςΕκτύπωσης,ΕλεγχοςΔιαγραφής) VALUES ('{0}','{1}',0,1,0,1)", gu.ToString, Replace(ΚωδικόςTextEdit.Text, "'", "''"))
            ' The ids are assigned only if the insert succeeded. The cancellation counter is set
            ' to the fixed id only when none is chosen.
            If cl_mdlexecutesql.SQLExecuteFromString(My.Settings.evteno2ConnectionString, sqlStr, False) Then
                ΠαραστατικάΠαράμετροιBindingSource.Current("ΚωδικόςΑριθμητήGUID") = gu
                If ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit.Text = "" Then ΠαραστατικάΠαράμετροιBindingSource.Current("ΚωδικόςΑριθμητήΑκυρωτικούGUID") = New Guid("61591F64-BBBF-4923-B15B-43FDB8E81A69")
                ΠαραστατικάΠαράμετροιBindingSource.EndEdit()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub ΠαραστατικάΠαράμετροιBindingSource_PositionChanged(sender As Object, e As EventArgs) Handles ΠαραστατικάΠαράμετροιBindingSource.PositionChanged
        ' Mono's binding manager also reports a position of -1 (while the form is built, and before a fill's first
        ' row is current), where its Current throws: no row, nothing to show.
        If ΠαραστατικάΠαράμετροιBindingSource.Position < 0 Then Exit Sub
        ΦερεΠελατηςΛιανικηςGUID()
        ΦερεΚωδικόςΑριθμητήGUID()
        ΦερεΚωδικόςΑριθμητήΑκυρωτικούGUID()
        ΦερεΧρΛογαριασμόςGUID()
        κλειδωσεΞεκλειδωσεΠεδια()
        ' The money group is only ever hidden here, never shown again, so it stays visible only in
        ' the Καταχωρήσεις section.
        If _ενοτηταΦορμων <> FensaRo.RepX.ενοτηταΦορμων.Καταχωρήσεις Then
            ΧρήμαLayoutControlGroup.HideToCustomization()
        End If

    End Sub


    ''' <summary>
    ''' Button index 1 opens a picker dialog and index 2 clears the value to Guid.Empty. Any other
    ''' index does nothing.
    ''' </summary>
    Private Sub ΠελάτηςΛιανικήςGUIDLookUpEdit_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ΠελάτηςΛιανικήςGUIDLookUpEdit.ButtonPressed
        Select Case e.Button.Index
            Case 1
                Dim sqlStr As String = ""

                ' The inner join and the Ανενεργός = 0 filter list only active parties that have a
                ' matching category.
                sqlStr = sqlStr & " SELECT Συναλλασσόμενοι.id, Συναλλασσόμενοι.Κωδικός, Συναλλασσόμενοι.Επωνυμία, ΣυναλΚατηγορίες.Περιγραφή AS [Κατηγορία συναλλασσόμενου]"
                sqlStr = sqlStr & " FROM Συναλλασσόμενοι INNER JOIN ΣυναλΚατηγορίες ON Συναλλασσόμενοι.ΚατηγορίαGUID = ΣυναλΚατηγορίες.id"
                sqlStr = sqlStr & " WHERE Συναλλασσόμενοι.Ανενεργός = 0 ORDER BY Συναλλασσόμενοι.Κωδικός"

                Using f As New FensaRo.f_GridViewDialog(My.Settings.evteno2ConnectionString, sqlStr, False, True, True)
                f.ShowDialog()
                ' The focused row's id is written to the bound row and committed with EndEdit
                ' before the editor is reloaded for the new value.
                If f.DialogResult = Windows.Forms.DialogResult.OK Then
                    ΠαραστατικάΠαράμετροιBindingSource.Current("ΠελάτηςΛιανικήςGUID") = f.GridView1.GetFocusedRowCellValue("id")
                    ΠαραστατικάΠαράμετροιBindingSource.EndEdit()
                    ΦερεΠελατηςΛιανικηςGUID()
                End If
                End Using
            ' Clearing stores Guid.Empty, not DBNull, and ΦερεΠελατηςΛιανικηςGUID treats
            ' Guid.Empty as "nothing to load".
            Case 2
                ΠαραστατικάΠαράμετροιBindingSource.Current("ΠελάτηςΛιανικήςGUID") = System.Guid.Empty
                ΠαραστατικάΠαράμετροιBindingSource.EndEdit()
                ΦερεΠελατηςΛιανικηςGUID()
        End Select
    End Sub
    ''' <summary>
    ''' Fills the lookup editor from a query that returns only the stored party's id and Επωνυμία,
    ''' rather than every party. Any exception, such as casting DBNull to Guid, is swallowed and the
    ''' editor is left as it was.
    ''' </summary>
    Private Sub ΦερεΠελατηςΛιανικηςGUID()
        Dim ΠελάτηςΛιανικηςGUIDrow As System.Guid
        Dim afentis As Object
        Dim mysqlstr As String
        Dim comboliG As FensaRo.LookUpEdit

        Try
            ΠελάτηςΛιανικηςGUIDrow = ΠαραστατικάΠαράμετροιBindingSource.Current("ΠελάτηςΛιανικήςGUID")
            ' An empty id means no party is set, so no query is run.
            If ΠελάτηςΛιανικηςGUIDrow = System.Guid.Empty Then Exit Sub

            afentis = ΠαραστατικάΠαράμετροιBindingSource.Current("ΠελάτηςΛιανικήςGUID").ToString
            mysqlstr = ""
            mysqlstr = mysqlstr & " SELECT id, Επωνυμία FROM Συναλλασσόμενοι WHERE id = '{0}'"
            mysqlstr = String.Format(mysqlstr, afentis.ToString)
            comboliG = New FensaRo.LookUpEdit
            comboliG.ΓέμισεLookUpEdit_ΑπόSQL(ΠελάτηςΛιανικήςGUIDLookUpEdit, My.Settings.evteno2ConnectionString, mysqlstr, False, False, True)

        Catch ex As Exception
        End Try
    End Sub



    ''' <summary>
    ''' Same pattern as the party lookup, over all counters ordered by code. Index 1 picks a counter
    ''' and index 2 clears it.
    ''' </summary>
    Private Sub ΚωδικόςΑριθμητήGUIDLookUpEdit_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ΚωδικόςΑριθμητήGUIDLookUpEdit.ButtonPressed
        Select Case e.Button.Index
            Case 1
                Dim sqlStr As String = ""

                sqlStr = sqlStr & " SELECT id, Κωδικός, Αριθμός, ΕλεγχοςΗμερομηνιακήςΔιαδοχής, ΕλεγχοςΕκτύπωσης, ΕλεγχοςΔιαγραφής FROM Αριθμητές order by Κωδικός"

                Using f As New FensaRo.f_GridViewDialog(My.Settings.evteno2ConnectionString, sqlStr, False, True, True)
                f.ShowDialog()
                If f.DialogResult = Windows.Forms.DialogResult.OK Then
                    ΠαραστατικάΠαράμετροιBindingSource.Current("ΚωδικόςΑριθμητήGUID") = f.GridView1.GetFocusedRowCellValue("id")
                    ΠαραστατικάΠαράμετροιBindingSource.EndEdit()
                    ΦερεΚωδικόςΑριθμητήGUID()
                End If
                End Using
            Case 2
                ΠαραστατικάΠαράμετροιBindingSource.Current("ΚωδικόςΑριθμητήGUID") = System.Guid.Empty
                ΠαραστατικάΠαράμετροιBindingSource.EndEdit()
                ΦερεΚωδικόςΑριθμητήGUID()
        End Select
    End Sub

    ''' <summary>
    ''' Same pattern for the cancellation counter. The picker dialog here is not wrapped in Using.
    ''' </summary>
    Private Sub ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit.ButtonPressed
        Select Case e.Button.Index
            Case 1
                Dim sqlStr As String = ""

                sqlStr = sqlStr & " SELECT id, Κωδικός, Αριθμός, ΕλεγχοςΗμερομηνιακήςΔιαδοχής, ΕλεγχοςΕκτύπωσης, ΕλεγχοςΔιαγραφής FROM Αριθμητές order by Κωδικός"

                Dim f As New FensaRo.f_GridViewDialog(My.Settings.evteno2ConnectionString, sqlStr, False, True, True)
                f.ShowDialog()
                If f.DialogResult = Windows.Forms.DialogResult.OK Then
                    ΠαραστατικάΠαράμετροιBindingSource.Current("ΚωδικόςΑριθμητήΑκυρωτικούGUID") = f.GridView1.GetFocusedRowCellValue("id")
                    ΠαραστατικάΠαράμετροιBindingSource.EndEdit()
                    ΦερεΚωδικόςΑριθμητήΑκυρωτικούGUID()
                End If
            ' After clearing, the next save runs ΔημιουργιαΑριθμητηΑκυρωτικούΑνΧρειαζεται. If the
            ' editor then shows no text, the fixed id is written back.
            Case 2
                ΠαραστατικάΠαράμετροιBindingSource.Current("ΚωδικόςΑριθμητήΑκυρωτικούGUID") = System.Guid.Empty
                ΠαραστατικάΠαράμετροιBindingSource.EndEdit()
                ΦερεΚωδικόςΑριθμητήΑκυρωτικούGUID()
        End Select
    End Sub


End Class
