Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports System.Xml.Linq
Imports zenmetor.ΑΑΔΕ.ΕΝΤΟΛΕΣ.διαβιβασης
Imports System.Text.RegularExpressions
Imports DevExpress.XtraGrid.Views.Base
Imports System.ComponentModel
Imports zenmetor.ΛισταΠαραστατικώνDataSetTableAdapters
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class xf_ΛισταΠαραστατικωνΔιαβιβ
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Event Handlers "


    ''' <summary>
    ''' Reacts only to the button at index 1 of the lookup. It fills placeholder {0} of a stored SQL
    ''' template with the displayed document-kind code of GridView1's focused row. It then hands the
    ''' query, the target field name and this form to επελεξεΚαιΒαλεΤιμη, which runs it against the
    ''' grid.
    ''' </summary>
    Private Sub ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνRepositoryItemLookUpEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs)

        If e.Button.Index = 1 Then 'refresh
            Dim sqlτιμή_κωδΤυπουΕσοδου_ον_κωδικος_ΕιδουςΠαραστατικου As String = ΑΑΔΕ.ΕΝΤΟΛΕΣ.SQLs.SQLs.επελεξεΣωστοΚωδικοΧαρακτιρισμουΒασειΚωδΤιμ

            ' String.Format inserts the display text as it stands. The template must hold only
            ' this one placeholder, or braces that are escaped, or Format throws a
            ' FormatException.
            sqlτιμή_κωδΤυπουΕσοδου_ον_κωδικος_ΕιδουςΠαραστατικου = String.Format(sqlτιμή_κωδΤυπουΕσοδου_ον_κωδικος_ΕιδουςΠαραστατικου, GridView1.GetFocusedRowCellDisplayText(colΑΑΔΕΚωδικόςΕίδουςΠαραστατικού_κωδικος).ToString)

            ΑΑΔΕ.βοηθηματα.gridView.gridView.επελεξεΚαιΒαλεΤιμη(GridView1, sqlτιμή_κωδΤυπουΕσοδου_ον_κωδικος_ΕιδουςΠαραστατικου, "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Me)
        End If
    End Sub

    ''' <summary>
    ''' Works like the category handler above, but its resource template has two placeholders. {0}
    ''' takes the document-kind code and {1} takes the category code, both from the focused row, so
    ''' the type query reflects whatever category that row currently shows.
    ''' </summary>
    Private Sub ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνRepositoryItemLookUpEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs)

        If e.Button.Index = 1 Then 'refresh
            Dim sqlτιμή_κωδΤυπουΕσοδου_ον As String = My.Resources.Resources.επελεξεΣωστοΤυποΧαρακτιρισμουΒασειΚωδΠαραστατικου_και_κωδΧαρακτηρισμου
            sqlτιμή_κωδΤυπουΕσοδου_ον = String.Format(sqlτιμή_κωδΤυπουΕσοδου_ον, GridView1.GetFocusedRowCellDisplayText(colΑΑΔΕΚωδικόςΕίδουςΠαραστατικού_κωδικος).ToString, GridView1.GetFocusedRowCellDisplayText(colΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων_κωδικος).ToString)

            ΑΑΔΕ.βοηθηματα.gridView.gridView.επελεξεΚαιΒαλεΤιμη(GridView1, sqlτιμή_κωδΤυπουΕσοδου_ον, "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων", Me)
        End If
    End Sub

    Private Sub POSTXMLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles POSTXMLToolStripMenuItem.Click
        δειξεPOSTXML()
    End Sub

    Private Sub ResponseXMLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResponseXMLToolStripMenuItem.Click
        δειξεResponseXML()
    End Sub

    Private Sub λισταΠαραστατικώνGridView_Click(sender As Object, e As EventArgs) Handles λισταΠαραστατικώνGridView.Click
        δειξεΧαρακτηρισμους()
    End Sub

    ''' <summary>
    ''' Both Click and FocusedRowChanged reload the characterizations, so the detail grid keeps
    ''' following whichever document is focused.
    ''' </summary>
    Private Sub λισταΠαραστατικώνGridView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles λισταΠαραστατικώνGridView.FocusedRowChanged
        δειξεΧαρακτηρισμους()
    End Sub

    ''' <summary>
    ''' Fills the characterizations table through the adapter's FillBy_ΠαραστατικόGUID, using the
    ''' παραστατικούGUID of the focused document row as the only filter value.
    ''' </summary>
    Private Sub δειξεΧαρακτηρισμους()

        ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter.FillBy_ΠαραστατικόGUID(Me.ΛισταΠαραστατικώνDataSet.ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί, λισταΠαραστατικώνGridView.GetFocusedRowCellValue("παραστατικούGUID"))

    End Sub
    ''' <summary>
    ''' Reuses the view handler and passes Nothing for both arguments, so that handler must not rely
    ''' on sender or e.
    ''' </summary>
    Private Sub λισταΠαραστατικώνGridView_DoubleClick(sender As Object, e As EventArgs) Handles λισταΠαραστατικώνGridView.DoubleClick
        ΠροβολήΠαραστατικούToolStripMenuItem_Click(Nothing, Nothing)

    End Sub
    Private Sub GETRequestTarnsmitedDocsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GETRequestTarnsmitedDocsToolStripMenuItem.Click
        ' A row must be focused here, because the GUID is turned into text with ToString before it
        ' is passed on.
        Dim παραστατικούGUID = λισταΠαραστατικώνGridView.GetFocusedRowCellValue(colπαραστατικούGUID)
        εντολεςΔιαβιβασης.ληψηΕσταλμενωνΠαραστατικων_RequestTransmittedDocs_βασειΠαραστατικουGUID(παραστατικούGUID.ToString)
    End Sub

    Private Sub ΑποστολήΑκύρωσηςToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΑποστολήΑκύρωσηςToolStripMenuItem.Click

        ' The Cancel button is the default, so only an explicit OK lets the cancellation go ahead.
        Dim ανακλήση As Boolean = MessageBox.Show("Επιβεβαίωση ακύρωσης", "Διαβίβαση ακύρωσης", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK

        If ανακλήση = False Then Exit Sub

        With λισταΠαραστατικώνGridView
            ' Walks row handles from 0 to RowCount - 1 and acts only on the rows that are
            ' selected. Each selected row's InvoiceMark is sent in its own call to στειλεΑκυρωση.
            For fi As Integer = 0 To λισταΠαραστατικώνGridView.RowCount - 1
                If λισταΠαραστατικώνGridView.IsRowSelected(fi) Then
                    ' Because of the initializer, the flag is set back to True for every selected
                    ' row before the call.
                    Dim πολλαποιαακυρωσεις As Boolean = True
                    εντολεςΔιαβιβασης.στειλεΑκυρωση(.GetRowCellValue(fi, colInvoiceMark), False, πολλαποιαακυρωσεις)
                End If
            Next
            ' This message appears once after the loop, whatever each individual cancellation
            ' returned, since no result is checked here.
            MessageBox.Show("Η διαδιακασία ολοκληρώθηκε.", "Διαβίβαση ακύρωσης", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End With

    End Sub

    Private Sub ελεγχοςΓιαΕλλειψεις_Click(sender As Object, e As EventArgs) Handles ελεγχοςΓιαΕλλειψειςSimpleButton.Click
        ' xf_main.ελεγχοςΒασης(True, False) runs before the local check. After both have run, the
        ' button's Enabled state decides whether the error list opens.
        xf_main.ελεγχοςΒασης(True, False)
        ελεγχοςΓιαΕλλειψεις()
        ' The button stays enabled while the range has gaps: they are listed.
        If ελεγχοςΓιαΕλλειψειςSimpleButton.Enabled Then
            ' The error form gets the range from DateEdit1's start value to _date2. It opens under
            ' this form's MDI parent.
            Dim λάθη As New xf_ΛισταΠαραστατικωνΔιαβιβΛαθηΠαραμετροποιησης(DateEdit1.EditValue, _date2)
            ΑΑΔΕ.βοηθηματα.φορμες.φορμες.ανοιξεΗφερεΜπροσταΤηνΦορμα(λάθη, λάθη.Text, Me.MdiParent)
        End If
    End Sub

    Private Sub MARKToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MARKToolStripMenuItem.Click
        ' The focused row must show a MARK, because the clipboard rejects empty text.
        My.Computer.Clipboard.SetText(λισταΠαραστατικώνGridView.GetFocusedRowCellDisplayText(colInvoiceMark))
        MessageBox.Show("Αντιγράφτηκε.", "Αντιγραφή MARK", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub UIDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UIDToolStripMenuItem.Click
        My.Computer.Clipboard.SetText(λισταΠαραστατικώνGridView.GetFocusedRowCellDisplayText(colInvoiceUid))
        MessageBox.Show("Αντιγράφτηκε.", "Αντιγραφή UID", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ΕλεγχοςΑκυρωμένωνToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΕλεγχοςΑκυρωμένωνToolStripMenuItem.Click
        MessageBox.Show("under constraction", "developer", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        For i = 0 To λισταΠαραστατικώνGridView.RowCount - 1

        Next
    End Sub
    ''' <summary>
    ''' The menu item is shown only while a debugger is attached and is hidden in every other run.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuStrip1.Opening

        If Debugger.IsAttached = True Then
            ΕλεγχοςΑκυρωμένωνToolStripMenuItem.Visible = True
        Else
            ΕλεγχοςΑκυρωμένωνToolStripMenuItem.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Loads the list with the ολα state.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        εμφανισεΛιστα(καταστασηΠαραστατικων.ολα)

    End Sub

    Private Sub διπλαMARKSimpleButton_Click(sender As Object, e As EventArgs) Handles διπλαMARKSimpleButton.Click
        Try
            ' Returns each InvoiceMark that appears in more than one log row. Null and empty marks
            ' are left out by the isnull filter.
            Dim sql_indexes = "SELECT InvoiceMark FROM ΑΑΔΕ_SendInvoicesLogs where isnull(InvoiceMark,'') <> '' GROUP BY InvoiceMark HAVING (COUNT(InvoiceMark) > 1)"

            Dim kefali As String = ""

            Using α As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                Dim ds = α.SelectRows_ToDataset_ΜεΕνανΠίνακα(sql_indexes)

                ' The dialog opens only when a result exists, it has exactly one table and that
                ' table has at least one row. Otherwise the click does nothing.
                If ds Is Nothing = False Then

                    If ds.Tables.Count = 1 Then

                        If ds.Tables(0).Rows.Count > 0 Then

                            Using FormADHOC As New FensaRo.f_GridViewDialog


                                FormADHOC.GridView1.GridControl.DataSource = ds.Tables(0)
                                ' The title is set to the number of duplicated marks; for example,
                                ' three repeated MARKs give the title "3".
                                FormADHOC.Text = FormADHOC.GridView1.RowCount

                                FormADHOC.ShowDialog()
                                If FormADHOC.DialogResult = Windows.Forms.DialogResult.OK Then
                                    ' Takes the focused cell's text as the MARK. The main grid is
                                    ' then filtered to that value, and the first matching row is
                                    ' focused and selected so the duplicates can be compared.
                                    Dim MARK = FormADHOC.GridView1.GetFocusedDisplayText

                                    λισταΠαραστατικώνGridView.ActiveFilterString = $"InvoiceMark = {MARK}"

                                    λισταΠαραστατικώνGridView.MoveFirst()
                                    λισταΠαραστατικώνGridView.SelectRow(λισταΠαραστατικώνGridView.FocusedRowHandle)
                                End If
                            End Using

                        End If

                    End If
                End If
            End Using



        Catch ex As Exception
            ' Any failure in the query or the dialog is shown as the full exception text.
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub διαγραφηSimpleButton_Click(sender As Object, e As EventArgs) Handles διαγραφηSimpleButton.Click


        ' Deletion is gated by xf_pass. After OK, TextEdit1 must equal the current hour from 0 to
        ' 23; for example, at 14:05 the value 14 passes and 13 does not.
        Using FORMQA As New xf_pass
        FORMQA.ShowDialog()
        If FORMQA.DialogResult = Windows.Forms.DialogResult.OK Then

            If FORMQA.TextEdit1.EditValue = Date.Now.Hour Then

                ' No is the default button, so only an explicit Yes deletes.
                Dim διαγραφή_από_ΑΑΔΕ_SendInvoicesLogs As Boolean = MessageBox.Show("Να διαγραφεί;", "Διαγραφή", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes

                If διαγραφή_από_ΑΑΔΕ_SendInvoicesLogs = True Then

                    Using α As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)

                        Dim παραστατικούGUID = λισταΠαραστατικώνGridView.GetFocusedRowCellValue("παραστατικούGUID")

                        ' Removes every log row for the focused document's GUID. Single quotes in
                        ' the value are doubled for the SQL literal.
                        Dim sqlτιμή_buffer As String = String.Format("delete from ΑΑΔΕ_SendInvoicesLogs where ΠαραστατικόGUID='{0}'", παραστατικούGUID.ToString.Replace("'", "''"))

                        ' ExecuteNonQuery reports success as a Boolean. On True the form closes,
                        ' and on False it stays open with a message.
                        If α.ExecuteNonQuery(sqlτιμή_buffer, False) = False Then
                            MessageBox.Show("Η διαγραφή δεν έγινε.")
                        Else
                            MessageBox.Show("Η διαγραφή ολοκληρώθηκε.")
                            Me.Close()
                        End If

                    End Using
                End If
            End If
        End If
        End Using
    End Sub

    Private Sub ΑλλαγήΜΑΡΚToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΑλλαγήΜΑΡΚToolStripMenuItem.Click
        ' Both forms are created before the gate and disposed at the end, so they are released on
        ' every path through the method.
        Dim FORMQA = New xf_pass
        Dim FormΤελικώνΠαραστατικών = New xf_8("")

        FORMQA.ShowDialog()
        If FORMQA.DialogResult = Windows.Forms.DialogResult.OK Then
            If FORMQA.TextEdit1.EditValue = Date.Now.Hour Then
                Try
                    Using α As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                        ' The CDATA literal only carries the multi-line SQL text. CStr on the
                        ' element returns that text as the query.
                        Dim XX As New XElement("a")
                        ' Lists the view's documents whose mark has no matching myDATALastMARK in
                        ' the logs, ordered by issue date and then aa.
                        XX.Add(<![CDATA[
                                              SELECT        myDATA_allView.uid, myDATA_allView.mark, myDATA_allView.series, myDATA_allView.aa, myDATA_allView.issueDate, myDATA_allView.invoiceType, 
                                                                         myDATA_allView.vatNumber, myDATA_allView.totalNetValue, myDATA_allView.totalVatAmount, myDATA_allView.totalWithheldAmount, 
                                                                         myDATA_allView.totalFeesAmount, myDATA_allView.totalStampDutyAmount, myDATA_allView.totalOtherTaxesAmount, myDATA_allView.totalDeductionsAmount, 
                                                                         myDATA_allView.totalGrossValue
                                                FROM            myDATA_allView LEFT OUTER JOIN
                                                                         ΑΑΔΕ_SendInvoicesLogs ON myDATA_allView.mark = ΑΑΔΕ_SendInvoicesLogs.myDATALastMARK
                                                WHERE        (ΑΑΔΕ_SendInvoicesLogs.myDATALastMARK IS NULL)
                                                ORDER BY myDATA_allView.issueDate, myDATA_allView.aa
                                          ]]>)

                        Dim sqlTEXT = CStr(XX)

                        ' Shows the first table of the result in the picker dialog.
                        FormΤελικώνΠαραστατικών.GridControl1.DataSource = α.SelectRows_ToDataset_ΜεΕνανΠίνακα(sqlTEXT).Tables(0)

                    End Using

                    FormΤελικώνΠαραστατικών.ShowDialog()

                    If FormΤελικώνΠαραστατικών.DialogResult = Windows.Forms.DialogResult.OK Then


                        Dim MARKΑπό_myData As String = FormΤελικώνΠαραστατικών.GridView1.GetFocusedRowCellValue("mark")

                        Dim InvoiceMARKΛανθασμένο = λισταΠαραστατικώνGridView.GetFocusedRowCellValue("InvoiceMark")

                        ' Replaces the focused row's current InvoiceMark with the chosen mark in
                        ' every log row that holds the old value, not just one row. Quotes are
                        ' doubled in both values.
                        Dim Update_ΑΑΔΕ_SendInvoicesLogs_set_InvoiceMARK = String.Format("Update ΑΑΔΕ_SendInvoicesLogs set InvoiceMARK = '{0}' where InvoiceMARK = '{1}'", Replace(MARKΑπό_myData, "'", "''"), InvoiceMARKΛανθασμένο.ToString.Replace("'", "''"))

                        Using ANT As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                            ' Only after the update succeeds is the grid cell changed locally and
                            ' xf_main.ΕνημερωσηΤουMyDataLastMARK called. A failed update leaves
                            ' both untouched.
                            If ANT.ExecuteNonQuery(Update_ΑΑΔΕ_SendInvoicesLogs_set_InvoiceMARK, False) = True Then
                                λισταΠαραστατικώνGridView.SetFocusedRowCellValue("InvoiceMark", MARKΑπό_myData)
                                xf_main.ΕνημερωσηΤουMyDataLastMARK()

                            End If
                        End Using

                    End If
                Catch ex As Exception
                    ' Errors from the query, the dialog or the update end up here as the full
                    ' exception text.
                    MsgBox(ex.ToString)

                End Try
            End If
        End If
        FormΤελικώνΠαραστατικών.Dispose()
        FORMQA.Dispose()
    End Sub

    ''' <summary>
    ''' Any visibility change of the duplicates button resets the send button's caption to the same
    ''' fixed text.
    ''' </summary>
    Private Sub διπλαMARKSimpleButton_VisibleChanged(sender As Object, e As EventArgs) Handles διπλαMARKSimpleButton.VisibleChanged
        αποστοληΕπιλεγμένωνSimpleButton.Text = "Επιβεβαίωση αποστολής"

    End Sub
    ''' <summary>
    ''' For each visible row, looks for its MARK in the "ΜΑΡΚ" column of the daily report grid on
    ''' the default xf_συγκρισηΜεΛηφθεν_DailyInvoicesReport instance. This compares every row
    ''' against every report row.
    ''' </summary>
    Private Sub συγκρισηΜεInvoiceReportSimpleButton_Click(sender As Object, e As EventArgs) Handles συγκρισηΜεInvoiceReportSimpleButton.Click

        Dim MARK As String = ""
        Dim MARK_invoice As String = ""
        For i = 0 To λισταΠαραστατικώνGridView.RowCount - 1

            ' GetVisibleRowHandle turns the visible index into a row handle, so sorting and
            ' filtering of the main grid are respected.
            MARK = λισταΠαραστατικώνGridView.GetRowCellValue(λισταΠαραστατικώνGridView.GetVisibleRowHandle(i), colInvoiceMark)

            If i = 0 Then
                λισταΠαραστατικώνGridView.MoveFirst()
            End If

            For j = 0 To xf_συγκρισηΜεΛηφθεν_DailyInvoicesReport.dailyInvoiceReportGridView.RowCount - 1
                MARK_invoice = xf_συγκρισηΜεΛηφθεν_DailyInvoicesReport.dailyInvoiceReportGridView.GetRowCellValue(j, "ΜΑΡΚ")
                If MARK = MARK_invoice Then
                    ' On a match, jumps to the label so the next outer row is checked.
                    GoTo επόμενηΓραμμή
                End If
            Next

            ' The first MARK with no match is copied, reported and focused, and the method stops
            ' there. For example, with rows A, B, C and report marks A, C, it stops at B.
            Clipboard.SetText(MARK)

            MsgBox("δεν βρέθηκε " & MARK)
            λισταΠαραστατικώνGridView.FocusedRowHandle = λισταΠαραστατικώνGridView.GetVisibleRowHandle(i)
            Exit Sub
επόμενηΓραμμή:
        Next
        ' Reached only when every visible row found its MARK in the report.
        MsgBox("OK")

    End Sub

    ''' <summary>
    ''' Reloads the list with the state currently held in the field _καταστασηΠαραστατικων.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        εμφανισεΛιστα(_καταστασηΠαραστατικων)
    End Sub

#End Region
#Region "Form Designer"




    ''' <summary>
    ''' The members take the default values 0 to 3 in the order shown, with ναΑποσταλουν = 0 and ολα
    ''' = 3.
    ''' </summary>
    Public Enum καταστασηΠαραστατικων As Integer

        ναΑποσταλουν
        απορριφθικαν
        αποσταλμενα
        ολα

    End Enum

#End Region

End Class
