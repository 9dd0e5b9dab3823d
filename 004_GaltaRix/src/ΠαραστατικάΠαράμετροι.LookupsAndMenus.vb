' Loads lookup editors and handles the menus of a document-parameters form. Each Φερε… method
' reads a GUID from the current parameter row, builds a query for that one id and passes it with
' the editor to the LookUpEdit helper. A second binding source holds print-copy rows linked to the
' current parameter row. The menu handlers switch the tabbed group between the list page (0) and
' the detail page (1), and νέοΑντίγραφο remembers an added copy row so that cancelling it can
' remove it. Toolbar buttons and the grid double-click forward to the menu handlers, and deleting
' a parameter row is refused while ΕχειΚινησεις finds documents that use it.
Imports FensaRo
Partial Public Class ΠαραστατικάΠαράμετροι
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills ΚωδικόςΑριθμητήGUIDLookUpEdit from the one Αριθμητές row matching the current GUID. An
    ''' empty GUID exits and leaves the editor as it is. An exception, such as a DBNull value
    ''' failing the CType to Guid, ends the method without a message.
    ''' </summary>
    Private Sub ΦερεΚωδικόςΑριθμητήGUID()
        Try
            If CType(ΠαραστατικάΠαράμετροιBindingSource.Current("ΚωδικόςΑριθμητήGUID"), System.Guid) = System.Guid.Empty Then Exit Sub
            Dim _id = ΠαραστατικάΠαράμετροιBindingSource.Current("ΚωδικόςΑριθμητήGUID").ToString
            Dim sqlst As String = ""
            sqlst += " SELECT id, Κωδικός FROM Αριθμητές WHERE id = '{0}'"
            ' The {0} placeholder takes the Guid's string form, so the filter compares id with one
            ' GUID in hyphenated text, e.g. '…-…-…' quoted.
            sqlst = String.Format(sqlst, _id.ToString)
            Dim ΓέμισεLookUpEdit_ΑπόSQL As New LookUpEdit
            ΓέμισεLookUpEdit_ΑπόSQL.ΓέμισεLookUpEdit_ΑπόSQL(ΚωδικόςΑριθμητήGUIDLookUpEdit, My.Settings.evteno2ConnectionString, sqlst, False, False, True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps as ΦερεΚωδικόςΑριθμητήGUID, reading ΚωδικόςΑριθμητήΑκυρωτικούGUID and filling the
    ''' cancellation-numerator editor instead.
    ''' </summary>
    Private Sub ΦερεΚωδικόςΑριθμητήΑκυρωτικούGUID()
        Try
            If CType(ΠαραστατικάΠαράμετροιBindingSource.Current("ΚωδικόςΑριθμητήΑκυρωτικούGUID"), System.Guid) = System.Guid.Empty Then Exit Sub
            Dim _id = ΠαραστατικάΠαράμετροιBindingSource.Current("ΚωδικόςΑριθμητήΑκυρωτικούGUID").ToString
            Dim sqlst As String = ""
            sqlst += " SELECT id, Κωδικός FROM Αριθμητές WHERE id = '{0}'"
            sqlst = String.Format(sqlst, _id.ToString)
            Dim ΓέμισεLookUpEdit_ΑπόSQL As New LookUpEdit
            ΓέμισεLookUpEdit_ΑπόSQL.ΓέμισεLookUpEdit_ΑπόSQL(ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit, My.Settings.evteno2ConnectionString, sqlst, False, False, True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Button index 1 opens a picker and index 2 clears the account. Any other index, including 0,
    ''' does nothing here.
    ''' </summary>
    Private Sub ΧρΛογαριασμόςGUIDLookUpEdit_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ΧρΛογαριασμόςGUIDLookUpEdit.ButtonPressed
        Select Case e.Button.Index
            Case 1
                Dim sqlst As String = ""
                ' The picker lists only accounts with Ανενεργός = 0, sorted by description.
                sqlst += " SELECT id , Περιγραφή FROM ΧρήματαΛογαριασμοί WHERE Ανενεργός = 0 ORDER BY Περιγραφή"
                Using f As New f_GridViewDialog(My.Settings.evteno2ConnectionString, sqlst, False, True, True)
                f.ShowDialog()
                ' Only OK writes the focused row's id. EndEdit commits it before
                ' ΦερεΧρΛογαριασμόςGUID reads it back to reload the editor. Closing any other way
                ' leaves the value unchanged.
                If f.DialogResult = System.Windows.Forms.DialogResult.OK Then
                    ΠαραστατικάΠαράμετροιBindingSource.Current("ΧρΛογαριασμόςGUID") = f.GridView1.GetFocusedRowCellValue("id")
                    ΠαραστατικάΠαράμετροιBindingSource.EndEdit()
                    ΦερεΧρΛογαριασμόςGUID()
                End If
                End Using
            ' After Guid.Empty is written, ΦερεΧρΛογαριασμόςGUID exits at its empty check, so the
            ' editor's data is not reloaded.
            Case 2
                ΠαραστατικάΠαράμετροιBindingSource.Current("ΧρΛογαριασμόςGUID") = System.Guid.Empty
                ΠαραστατικάΠαράμετροιBindingSource.EndEdit()
                ΦερεΧρΛογαριασμόςGUID()
        End Select
    End Sub

    ''' <summary>
    ''' Same single-id lookup pattern for ΧρήματαΛογαριασμοί, filling ΧρΛογαριασμόςGUIDLookUpEdit.
    ''' </summary>
    Private Sub ΦερεΧρΛογαριασμόςGUID()
        Try
            If CType(ΠαραστατικάΠαράμετροιBindingSource.Current("ΧρΛογαριασμόςGUID"), System.Guid) = System.Guid.Empty Then Exit Sub
            Dim _id = ΠαραστατικάΠαράμετροιBindingSource.Current("ΧρΛογαριασμόςGUID").ToString
            Dim sqlst As String = ""
            sqlst += " SELECT id, Περιγραφή FROM ΧρήματαΛογαριασμοί WHERE id = '{0}'"
            sqlst = String.Format(sqlst, _id.ToString)
            Dim ΓέμισεLookUpEdit_ΑπόSQL As New LookUpEdit
            ΓέμισεLookUpEdit_ΑπόSQL.ΓέμισεLookUpEdit_ΑπόSQL(ΧρΛογαριασμόςGUIDLookUpEdit, My.Settings.evteno2ConnectionString, sqlst, False, False, True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected copy rows from the grid only; no save is made here.
    ''' </summary>
    Private Sub ΔιαγραφήToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ΔιαγραφήToolStripMenuItem.Click
        GridViewΕκτυπΕντυπων.DeleteSelectedRows()
    End Sub

    ''' <summary>
    ''' Holds the copy row added by ΝέαΕγγραφή until it is saved or cancelled. Nothing means the
    ''' detail page is editing an existing row.
    ''' </summary>
    Private νέοΑντίγραφο As DataRowView = Nothing

    ''' <summary>
    ''' Clearing νέοΑντίγραφο makes a later cancel only revert edits instead of deleting the row
    ''' being edited.
    ''' </summary>
    Private Sub ΜεταβολήToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ΜεταβολήToolStripMenuItem.Click
        νέοΑντίγραφο = Nothing
        ΕντυπαTabbedControlGroup.SelectedTabPageIndex = 1
    End Sub

    ''' <summary>
    ''' Creates a copy row linked to the current parameter row through ΠαραστατικάΠαράμετροιGUID. It
    ''' starts with one copy, printer output on, email and PDF off, and the title taken from
    ''' ΠεριγραφήTextEdit. Σειρά takes the grid's RowCount at this point.
    ''' </summary>
    Private Sub ΝέαΕγγραφήToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΝέαΕγγραφήToolStripMenuItem.Click
        ΕντυπαTabbedControlGroup.SelectedTabPageIndex = 1
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.AddNew()
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Current("id") = Guid.NewGuid
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Current("ΠαραστατικάΠαράμετροιGUID") = ΠαραστατικάΠαράμετροιBindingSource.Current("id")
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Current("LastUpdate") = Date.Now
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Current("ΤίτλοςΑντιγράφου") = ΠεριγραφήTextEdit.EditValue
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Current("ΑντίγραφοΛεκτικό") = ""
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Current("ΦόρμαΕκτύπωσης") = ""
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Current("Εκτυπωτής") = ""
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Current("Αντίγραφα") = 1
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Current("Σειρά") = GridViewΕκτυπΕντυπων.RowCount
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Current("ΣεΕκτυπωτή") = 1
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Current("ΣεEmail") = 0
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Current("ΣεPdf") = 0
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Current("pdf_Φάκελος") = ""
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Current("ΝαΕκτυπωθεί") = True
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.EndEdit()
        νέοΑντίγραφο = ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.Current
    End Sub

    ''' <summary>
    ''' EndEdit commits the detail edits to the binding source and clearing νέοΑντίγραφο keeps the
    ''' added row. No database write happens in this handler.
    ''' </summary>
    Private Sub ΑποθήκευσηΕκτΛεπτToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΑποθήκευσηΕκτΛεπτToolStripButton.Click
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.EndEdit()
        νέοΑντίγραφο = Nothing
        ΕντυπαTabbedControlGroup.SelectedTabPageIndex = 0
    End Sub

    Private Sub ΑκύρωσηΚαταχωρησηςΕκτΛεπToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ΑκύρωσηΚαταχωρησηςΕκτΛεπToolStripButton.Click
        ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.CancelEdit()
        ' ΝέαΕγγραφή already called EndEdit, so CancelEdit cannot undo the added row. It has to be
        ' removed explicitly with Delete.
        If νέοΑντίγραφο IsNot Nothing Then νέοΑντίγραφο.Delete()
        νέοΑντίγραφο = Nothing
        ΕντυπαTabbedControlGroup.SelectedTabPageIndex = 0
    End Sub

    ''' <summary>
    ''' The three toolbar buttons and the double-click reuse the menu handlers, passing Nothing
    ''' because those handlers ignore their arguments.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ΝέοΈντυποToolStripButton.Click
        ΝέαΕγγραφήToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ΜεταβολήΕντύπουToolStripButton.Click
        ΜεταβολήToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ΔιαγραφήΕντύπουToolStripButton.Click
        ΔιαγραφήToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub GridViewΕκτυπΕντυπων_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewΕκτυπΕντυπων.DoubleClick
        ΜεταβολήToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub GridViewΠαραστΠαραμ_BeforeLeaveRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles GridViewΠαραστΠαραμ.BeforeLeaveRow
    End Sub

    ''' <summary>
    ''' Rebuilds ΠεριγραφήΕντύπου as "title / wording", e.g. "Τιμολόγιο" and "Πρωτότυπο" give
    ''' "Τιμολόγιο / Πρωτότυπο". The same code runs when either field changes.
    ''' </summary>
    Private Sub ΤίτλοςΑντιγράφουTextEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΤίτλοςΑντιγράφουTextEdit.EditValueChanged
        ΠεριγραφήΕντύπουTextEdit.EditValue = String.Format("{0} / {1}", ΤίτλοςΑντιγράφουTextEdit.EditValue, ΑντίγραφοΛεκτικόTextEdit.EditValue)
    End Sub

    Private Sub ΑντίγραφοΛεκτικόTextEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΑντίγραφοΛεκτικόTextEdit.EditValueChanged
        ΠεριγραφήΕντύπουTextEdit.EditValue = String.Format("{0} / {1}", ΤίτλοςΑντιγράφουTextEdit.EditValue, ΑντίγραφοΛεκτικόTextEdit.EditValue)
    End Sub

    Private Sub Pdf_ΦάκελοςButtonEdit_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Pdf_ΦάκελοςButtonEdit.ButtonClick
        Using dialog As New FolderBrowserDialog()
            ' The folder dialog starts at the Desktop, and only OK writes the chosen path, so
            ' cancelling keeps the existing folder.
            dialog.SelectedPath = My.Computer.FileSystem.SpecialDirectories.Desktop
            Dim result As DialogResult = dialog.ShowDialog()

            If (result = Windows.Forms.DialogResult.OK) Then
                Pdf_ΦάκελοςButtonEdit.EditValue = dialog.SelectedPath
            End If
        End Using
    End Sub

    ''' <summary>
    ''' νεαΕγγραφη is set before the row exists. It is cleared here if AddNew, setting the id or
    ''' setting the defaults throws. RowUpdated saves only while it is True.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΝέαΕγγραφήToolStripButton.Click
        νεαΕγγραφη = True
        Try
            With ΠαραστατικάΠαράμετροιBindingSource
                .AddNew()
                .Current("id") = System.Guid.NewGuid
                Try
                    ' The new type copies ΕπιρεάζειγUID and Εκκρεμότητα from the first grid row.
                    ' If that fails, the inner Try cancels the new row and clears νεαΕγγραφη.
                    .Current("ΕπιρεάζειGUID") = GridViewΠαραστΠαραμ.GetRowCellValue(0, colΕπιρεάζειGUID)
                    .Current("Εκκρεμότητα") = GridViewΠαραστΠαραμ.GetRowCellValue(0, colΕκκρεμότητα)
                    .Current("Ανενεργό") = False
                    .Current("ΧρησημοποιείΤιμήΛιανικής") = False
                    .Current("ΑυτόματηΑρίθμηση") = True
                    ' EndEdit commits the defaults to the row before focus moves to
                    ' ΚωδικόςTextEdit and κλειδωσεΞεκλειδωσεΠεδια runs.
                    .EndEdit()
                    ΚωδικόςTextEdit.Focus()
                    κλειδωσεΞεκλειδωσεΠεδια()
                Catch ex As Exception
                    νεαΕγγραφη = False
                    .CancelEdit()
                    MessageBox.Show(ex.Message, "Πληροφορία", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End With
        Catch ex As Exception
            νεαΕγγραφη = False
        End Try

    End Sub

    ''' <summary>
    ''' Counts Παραστατικά rows that reference the given id. Only a count of 0 returns False. A
    ''' failed query sets -1, which returns True, so an error counts as having movements and blocks
    ''' deletion. For example, a count of 3 returns True.
    ''' </summary>
    Private Function ΕχειΚινησεις(ByVal _oidΚωδΠαρ As Object) As Boolean
        Dim Sqlstr As String = String.Format("SELECT COUNT(ΚωδικόςΠαραστατικούGUID) AS Πληθος FROM Παραστατικά WHERE ΚωδικόςΠαραστατικούGUID = '{0}'", _oidΚωδΠαρ.ToString)
        Dim nresult As Integer
        Try
            nresult = Convert.ToInt32(cl_mdlexecutesql.SQLExecuteFromStringReturnFirstNumericlValueOrZero(Sqlstr, False))
        Catch ex As Exception
            nresult = -1
        End Try
        If nresult = 0 Then Return False

        Return True
    End Function

    Private Sub ΔιαγραφήToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΔιαγραφήToolStripButton.Click
        Try
            ' The movement check runs before the confirmation, so a used parameter row is never
            ' offered for deletion.
            If ΕχειΚινησεις(ΠαραστατικάΠαράμετροιBindingSource.Current("id")) Then
                MessageBox.Show("Δεν διαγράφεται. Το παραστατικό έχει κινηθεί.", _
                    "Πληροφορία", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If MessageBox.Show("Επιβεβαίωση διαγραφής;", "Ερώτηση", _
                                MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes _
            Then
                ' Deletes the copy rows from the last index down to 0, so each removal does not
                ' shift the indexes still to be visited.
                For i As Integer = GridViewΕκτυπΕντυπων.RowCount - 1 To 0 Step -1
                    GridViewΕκτυπΕντυπων.DeleteRow(i)
                Next
                GridViewΠαραστΠαραμ.DeleteSelectedRows()
                ' Copy rows and the selected parameter rows are removed before Αποθήκευση runs. If
                ' it returns False, pending edits on both binding sources are cancelled.
                If Αποθήκευση() = False Then
                    ΠαραστατικάΠαράμετροιBindingSource.CancelEdit()
                    ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.CancelEdit()
                End If
            End If
        Catch ex As Exception
            ΠαραστατικάΠαράμετροιBindingSource.CancelEdit()
            ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.CancelEdit()
            MessageBox.Show(ex.Message, "Πληροφορία", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GridViewΠαραστΠαραμ_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridViewΠαραστΠαραμ.RowUpdated
        ' While νεαΕγγραφη is False, grid edits to existing parameter rows are not saved by this
        ' handler.
        If νεαΕγγραφη = True Then
            Αποθήκευση()
        End If
    End Sub
End Class
