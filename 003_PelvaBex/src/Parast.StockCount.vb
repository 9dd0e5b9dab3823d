Imports System.Data.SqlClient
Imports GaltaRix
Imports FensaRo
Imports System.ComponentModel
Imports TortaVex
Imports DevExpress.XtraEditors

Partial Public Class Parast
    Inherits XtraForm

    Enum ΔειξεΣτηλεςΓραμμων
        ΑγορωνΠωλησεων
        ΔιορθωτικωνΑποθηκης
        ΑπογραφωνΑποθηκης
        ΑπογραφωνΕναρξηςΑποθηκης
    End Enum

    Enum νεαΜεταβοληΠροβολη
        νεαΕγγραφη
        γιαΜεταβολη
        μονοΠροβολη
        προβοληΚαιΧωριςΟικονομικαΣτοιχεια
    End Enum

#Region "Κλάσεις"
#End Region

    ''' <summary>
    ''' Refreshes the Αριθμός1 column of this document's lines from the database. The SQL resource
    ''' is filled with the document id and the document date, the lines are reloaded, and when the
    ''' flag is True the column is then shown as a read-only balance column. Finalization calls this
    ''' with False, so the values are refreshed but the column is not shown.
    ''' </summary>
    Private Sub ΕνημερωσηΑριθμου1ΜεΤοΥπολοιποΕίδους(ΝαΕμφανιστειΗΣτηληΑριθμος1 As Boolean)
        Try
            ' Unsaved edits are saved first because the update runs against the stored lines.
            ' Lines that exist only in the dataset would otherwise be missed, and the reload below
            ' would then discard them.
            If evteno2DataSetΠαραστ.HasChanges Then ΙσωςΝαΑποθηκευσω(False)  'saves current dataset (if it has changes)

            Dim sqlUpdateΑριθμος1ΚινήσειςΕιδών As String = String.Format(My.Resources.sqlUpdateΑριθμός1ΚινήσειςΕιδών,
                                                                         Me._id.ToString,
                                                                         CL_Vartypes.SQL_Date(ΗμερομηνίαΠαραστατικούDateEdit.EditValue))
            CL_ExecuteSQL.SQLExecuteFromString(My.Settings.evteno2ConnectionString, sqlUpdateΑριθμος1ΚινήσειςΕιδών)

            ΚινήσειςΕιδώνTableAdapter.FillBy_ΠαραστατικόGUID(Me.evteno2DataSetΠαραστ.ΚινήσειςΕιδών, Me.ΠαραστGUID)  'ξαναφέρνει τα δεδομένα στο DataSet

            ' The column is placed at visible position 6 and its caption shows the document date
            ' as dd/MM/yyyy. AllowFocus is turned off, so the operator can read the balance but
            ' cannot edit it.
            If ΝαΕμφανιστειΗΣτηληΑριθμος1 Then
                GridView1.Columns("Αριθμός1").VisibleIndex = 6
                Dim newcaption As String = String.Format("Υπόλοιπο ({0})", Format(Me._ΗμερομηνίαΠαραστατικού, "dd/MM/yyyy"))
                GridView1.Columns("Αριθμός1").Caption = newcaption
                GridView1.Columns("Αριθμός1").OptionsColumn.AllowFocus = False
                GridView1.Columns("Αριθμός1").BestFit()
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub ΕμφανισηΥπολοιπωνΣεΔεετρηΣτηληNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles ΕμφανισηΥπολοιπωνΣεΔεετρηΣτηληNavBarItem.LinkClicked
        ΕνημερωσηΑριθμου1ΜεΤοΥπολοιποΕίδους(True)
    End Sub

    ''' <summary>
    ''' Creates the linked differences document for a stock count. First the header is cloned, then
    ''' every current line is copied into it, and when the current header's flag3 is set the
    ''' uncounted items are added as well. Every path returns True, so
    ''' ΟριστικοποίησηNavBarItem_LinkClicked goes on to clear pending, save and close whether or not
    ''' the header was created.
    ''' </summary>
    Private Function νεοΠαραστατικοΔιαφορων() As Boolean

        ' This value is replaced through ByRef by the id that νεοΠαραστατικοΔιαφορωνΔημιουργία
        ' generates.
        Dim newParGUID As New Guid

        ' Lines are copied only when the header row was added, because the copied lines point to
        ' its id.
        If νεοΠαραστατικοΔιαφορωνΔημιουργία(newParGUID) Then
            αντιγραφηΓραμμων(newParGUID)
            If ΠαραστατικάBindingSource.Current("flag3") Then
                αμετρητα2προσπαθεια(newParGUID)
            End If
        End If


        Return True

    End Function

    ''' <summary>
    ''' Adds the header of the differences document to the dataset without saving it. That row is
    ''' written later by the save in αντιγραφηΓραμμων. Returns False, after showing a message, when
    ''' the parameters have no linked document code or when any step fails.
    ''' </summary>
    Private Function νεοΠαραστατικοΔιαφορωνΔημιουργία(ByRef newParGUID As Guid) As Boolean
        ' The new id is assigned before any check, so the caller's variable holds a fresh Guid
        ' even when False is returned.
        newParGUID = Guid.NewGuid

        Dim codParGuid As Guid = CL_ParastParams.ΣυνδεδεμένοςΚωδΠαραστGUID
        Try
            ' An empty linked code means the parameters name no target document type, so nothing
            ' is created.
            If codParGuid = Guid.Empty Then
                MessageBox.Show("Η διαδικασία δεν ολοκληρώθηκε. Δεν υπάρχει συνδεδεμένο παραστατικό στις παραμέτρους.", "Πληροφορία", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

        Catch ex As Exception
            MessageBox.Show("Η διαδικασία δεν ολοκληρώθηκε. Δεν υπάρχει συνδεδεμένο παραστατικό στις παραμέτρους.", "Πληροφορία", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try

        ' The current count is linked to the new id and saved before the clone is made, so the
        ' stored count points at the differences document. ΑναίρεσηNavBarItem_LinkClicked later
        ' deletes the document through this link.
        Try
            ΠαραστατικάBindingSource.Current("ΣυνδεδεμένοΠαραστGUID") = newParGUID

            If Me.evteno2DataSetΠαραστ.HasChanges Then  'ΑποθηκεύειΤοDataset
                ΑποθηκευσηΠατηθηκεΚουμπι(False)
            End If

            ' The current header is found by _id. If it is missing, index 0 throws and the Catch
            ' returns False.
            Dim similarοίParGuids() = Me.evteno2DataSetΠαραστ.Tables("Παραστατικά").Select(String.Format("id = '{0}'", _id.ToString))
            Dim newParRow = Me.evteno2DataSetΠαραστ.Tables("Παραστατικά").NewRow
            ' Copying ItemArray takes every header field, such as party and dates. Only the fields
            ' set below differ from the count.
            newParRow.ItemArray = similarοίParGuids(0).ItemArray.ToArray
            newParRow("id") = newParGUID

            newParRow("ΣεΕκκρεμότητα") = False
            newParRow("ΚωδικόςΠαραστατικούGUID") = codParGuid
            ' The link goes one way only, from the count to the differences document.
            newParRow("ΣυνδεδεμένοΠαραστGUID") = Guid.Empty

            Using CL_Parastatika As New ParastClassUtils(My.Settings.evteno2ConnectionString)
                ' The number and code come from ParastClassUtils for the linked code, not from
                ' this form's numbering, which works on the form's own document code.
                newParRow("Αριθμός") = CL_Parastatika.ΦερεΝέοςΑριθμόςΠαραστατικού(codParGuid)
                newParRow("Παραστατικό") = CL_Parastatika.ΦερεΝεοΠαραστατικο(codParGuid)
            End Using

            Me.evteno2DataSetΠαραστ.Tables("Παραστατικά").Rows.Add(newParRow)

        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False

        End Try

        Return True
    End Function

    ''' <summary>
    ''' Copies every line of the current document to the new document with a new id, debit
    ''' coefficient 1 and credit 0. It then saves and runs the corrective cleanup SQL for the new
    ''' document. The two Try blocks are independent, so a failure while copying still leads to the
    ''' save and the cleanup.
    ''' </summary>
    Private Sub αντιγραφηΓραμμων(newParGUID As Guid)
        Try

            Dim similarΓραμμες() = Me.evteno2DataSetΠαραστ.Tables("ΚινήσειςΕιδών").Select(String.Format("ΠαραστατικόGUID = '{0}'", _id.ToString))

            For i = 0 To similarΓραμμες.Count - 1
                Dim newRow = Me.evteno2DataSetΠαραστ.Tables("ΚινήσειςΕιδών").NewRow
                newRow.ItemArray = similarΓραμμες(i).ItemArray.ToArray
                newRow("id") = Guid.NewGuid
                newRow("ΠαραστατικόGUID") = newParGUID
                newRow("ΣυντΧρεώσηςΠοσότητας") = 1
                newRow("ΣυντΠίστωσηςΠοσότητας") = 0
                newRow("Σειρά") = similarΓραμμες(i)("Σειρά")
                Me.evteno2DataSetΠαραστ.Tables("ΚινήσειςΕιδών").Rows.Add(newRow)
            Next

        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try


        ' This save writes the new header row added earlier together with the copied lines. The
        ' cleanup SQL, filled with the new document id, runs afterwards so it sees them in the
        ' database.
        Try
            ΑποθηκευσηΠατηθηκεΚουμπι(False)

            Dim sqlΔιορθωτικέςΚινήσειςΕκκαθάριση As String = My.Resources.ΔιορθωτικέςΚινήσειςΕκκαθάριση
            sqlΔιορθωτικέςΚινήσειςΕκκαθάριση = String.Format(sqlΔιορθωτικέςΚινήσειςΕκκαθάριση, newParGUID.ToString)
            CL_ExecuteSQL.SQLExecuteFromString(My.Settings.evteno2ConnectionString, sqlΔιορθωτικέςΚινήσειςΕκκαθάριση, True)

        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Adds one line to the new document for each row returned by the αμέτρηταΕίδη query for the
    ''' current document. Each line takes item, quantity, code, description and unit from the query,
    ''' with debit 1 and credit 0. The rows are only added to the dataset; the caller's
    ''' ΑποθηκευσηΠατηθηκεΚουμπι(False) after νεοΠαραστατικοΔιαφορων saves them.
    ''' </summary>
    Private Sub αμετρητα2προσπαθεια(newParGUID As Guid)
        Dim sqlString As String = String.Format(My.Resources.αμέτρηταΕίδη, _id.ToString)
        Dim DataSetΜετρητέοικαιμήΜετρημένοΕίδος As DataSet = CL_ExecuteSQL.SelectRows_ToDataset_ΜεΕνανΠίνακα(sqlString)

        Dim Μετρητά_Και_μή_Μετρημένα_Είδη_ΑριθμόςΕγγραφών As Integer = DataSetΜετρητέοικαιμήΜετρημένοΕίδος.Tables(0).Rows.Count
        CL_wait.Εμφανισε()

        Dim similarΓραμμες() = Me.evteno2DataSetΠαραστ.Tables("ΚινήσειςΕιδών").Select(String.Format("ΠαραστατικόGUID = '{0}'", _id.ToString))

        Dim waitstring As String
        ' New lines are numbered after the grid's current rows. Example: with 10 rows, the third
        ' query row gets Σειρά 2 + 1 + 10 = 13.
        Dim previusRows = Me.GridView1.RowCount

        For i = 0 To DataSetΜετρητέοικαιμήΜετρημένοΕίδος.Tables(0).Rows.Count - 1

            waitstring = String.Format("{0}/{1}", (i + 1).ToString, Μετρητά_Και_μή_Μετρημένα_Είδη_ΑριθμόςΕγγραφών.ToString)
            CL_wait.Εμφανισε("", waitstring, True)

            Dim newRow As DataRow = Me.evteno2DataSetΠαραστ.Tables("ΚινήσειςΕιδών").NewRow
            ' When a template exists, the columns not set below keep the first line's values; with
            ' no template they keep the table defaults.
            If similarΓραμμες.Length > 0 Then newRow.ItemArray = similarΓραμμες(0).ItemArray.ToArray  'μια απογραφή χωρίς γραμμές δεν έχει γραμμή για πρότυπο
            newRow("id") = Guid.NewGuid
            newRow("ΠαραστατικόGUID") = newParGUID
            newRow("ΣυντΧρεώσηςΠοσότητας") = 1
            newRow("ΣυντΠίστωσηςΠοσότητας") = 0
            newRow("ΕίδουςGUID") = DataSetΜετρητέοικαιμήΜετρημένοΕίδος.Tables(0).Rows(i)("ΕίδουςGUID")
            newRow("Ποσότητα") = DataSetΜετρητέοικαιμήΜετρημένοΕίδος.Tables(0).Rows(i)("Ποσότητα")
            newRow("ΚωδικόςΕίδους") = DataSetΜετρητέοικαιμήΜετρημένοΕίδος.Tables(0).Rows(i)("ΚωδικόςΕίδους")
            newRow("ΠεριγραφήΕίδους") = DataSetΜετρητέοικαιμήΜετρημένοΕίδος.Tables(0).Rows(i)("ΠεριγραφήΕίδους")
            newRow("ΠεριγραφήΜονΜέτρησης") = DataSetΜετρητέοικαιμήΜετρημένοΕίδος.Tables(0).Rows(i)("ΠεριγραφήΜονΜέτρησης")
            newRow("Σειρά") = i + 1 + previusRows
            Me.evteno2DataSetΠαραστ.Tables("ΚινήσειςΕιδών").Rows.Add(newRow)
        Next

        CL_wait.Κλεισε()
    End Sub

    ''' <summary>
    ''' Adds the uncounted items to this document through the grid, one new row per item. Each row
    ''' gets its item id and is then filled by GridView1_ΟτανΑλλαζει_ΕίδουςGUID. The document is
    ''' saved first, and if that save throws nothing is added. The wait dialog is closed on both the
    ''' success and the error path.
    ''' </summary>
    Private Sub αμέτρηταNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles αμέτρηταNavBarItem.LinkClicked

        Try
            ΑποθηκευσηΠατηθηκεΚουμπι(False)  'ΑποθηκεύειΤοDataset
        Catch ex As Exception
            MsgBox(ex.ToString)
            Exit Sub
        End Try

        CL_wait.Εμφανισε()
        Try

            Dim sqlString As String = String.Format(My.Resources.αμέτρηταΕίδη, _id.ToString)
            Dim DataSetΜετρητέοικαιμήΜετρημένοΕίδος As DataSet = CL_ExecuteSQL.SelectRows_ToDataset_ΜεΕνανΠίνακα(sqlString)

            Dim Μετρητά_Και_μή_Μετρημένα_Είδη_ΑριθμόςΕγγραφών As Integer = DataSetΜετρητέοικαιμήΜετρημένοΕίδος.Tables(0).Rows.Count

            For i = 0 To Μετρητά_Και_μή_Μετρημένα_Είδη_ΑριθμόςΕγγραφών - 1
                CL_wait.Εμφανισε("εισαγωγή μη μετρημένων ειδών", String.Format("εισαγωγή:{0}/{1}", i + 1, Μετρητά_Και_μή_Μετρημένα_Είδη_ΑριθμόςΕγγραφών), True)


                GridView1.AddNewRow()

                Dim ΕίδουςGUID As Guid = DataSetΜετρητέοικαιμήΜετρημένοΕίδος.Tables(0).Rows(i)("id")

                GridView1.SetFocusedRowCellValue(colΕίδουςGUID, ΕίδουςGUID)

                GridView1_ΟτανΑλλαζει_ΕίδουςGUID(ΕίδουςGUID, 0)

            Next
            ' Only the last added row is committed here, after the loop.
            GridView1.UpdateCurrentRow()


            CL_wait.Κλεισε()

        Catch ex As Exception
            CL_wait.Κλεισε()
            MsgBox(ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Toggles whether the grid's find panel stays visible.
    ''' </summary>
    Private Sub ΦίλτροΕύρεσηςToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles φιλτροΕύρεσηςToolStripMenuItem.Click
        If GridView1.OptionsFind.AlwaysVisible Then
            GridView1.OptionsFind.AlwaysVisible = False
        Else
            GridView1.OptionsFind.AlwaysVisible = True
        End If
    End Sub

    ''' <summary>
    ''' With no focused row, only the new item and find filter entries stay enabled, because the
    ''' others act on the focused line.
    ''' </summary>
    Private Sub GridView1_ContextMenuStrip_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles GridView1_ContextMenuStrip.Opening
        If GridView1.GetFocusedRow() Is Nothing Then
            προηγούμενεςΚινήσειςΤουΕίδουςToolStripMenuItem.Enabled = False
            κινησηΕιδουςToolStripMenuItem.Enabled = False
            υπόλοιποToolStripMenuItem.Enabled = False
            ειδοςToolStripMenuItem.Enabled = False
            νεοΕιδοςToolStripMenuItem.Enabled = True
            ιστορικόΜετασχηματισμώνToolStripMenuItem.Enabled = False
            διαγραφήΓραμμήςToolStripMenuItem.Enabled = False
            φιλτροΕύρεσηςToolStripMenuItem.Enabled = True
        Else
            προηγούμενεςΚινήσειςΤουΕίδουςToolStripMenuItem.Enabled = True
            κινησηΕιδουςToolStripMenuItem.Enabled = True
            υπόλοιποToolStripMenuItem.Enabled = True
            ειδοςToolStripMenuItem.Enabled = True
            νεοΕιδοςToolStripMenuItem.Enabled = True
            ιστορικόΜετασχηματισμώνToolStripMenuItem.Enabled = True
            διαγραφήΓραμμήςToolStripMenuItem.Enabled = True
            φιλτροΕύρεσηςToolStripMenuItem.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Shows the stock breakdown of the focused line's item in a dialog, with quantity decimals
    ''' from the application parameters, negatives in red and zeros in grey. On OK, the Διαθέσιμα
    ''' value of the dialog's focused row can be copied into the line's quantity.
    ''' </summary>
    Private Sub υπόλοιποToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles υπόλοιποToolStripMenuItem.Click
        ' A line with no item yet (or no line) has no balance to show.
        Dim oΕίδους As Object = GridView1.GetFocusedRowCellValue(colΕίδουςGUID)
        If IsNothing(oΕίδους) OrElse IsDBNull(oΕίδους) Then Exit Sub
        Dim sqlString As String = My.Resources.sqlΥπόλοιποΕίδους
        sqlString = String.Format(sqlString, oΕίδους.ToString)

        Using sqlForm As New f_GridViewDialog
            CL_GridView.ΓέμισεGridView(My.Settings.evteno2ConnectionString, sqlString, sqlForm.GridView1, False, False, False, True, False, True, False)
            CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(sqlForm.GridView1, "Υπόλοιπο", CL_appParams.ΔεκαδικάΠοσοτήτων, True, "Υπόλοιπο", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
            CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(sqlForm.GridView1, "Δεσμευμένα", CL_appParams.ΔεκαδικάΠοσοτήτων, True, "Δεσμευμένα", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
            CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(sqlForm.GridView1, "Διαθέσιμα", CL_appParams.ΔεκαδικάΠοσοτήτων, True, "Διαθέσιμα", Grid.ΤυποςΑθροισματων.Αθροισμα, True, True)
            CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(sqlForm.GridView1, "Αναμενόμενα", CL_appParams.ΔεκαδικάΠοσοτήτων, True, "Αναμενόμενα", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
            CL_GridView.ΕμφάνισηΑρνητικώνΑριθμώνΚόκκινα_ΣεΌλο(sqlForm.GridView1)
            CL_GridView.ΕμφάνισηΜηδενικώνΑριθμώνΓκρι_ΣεΌλο(sqlForm.GridView1)
            sqlForm.Διαγραφη_ΝαΚρυφτει = True

            sqlForm.ΤιτλοςΠαραθυρου = "Ανάλυση υπολοίπου είδους"
            sqlForm.StartPosition = FormStartPosition.CenterParent
            sqlForm.ShowDialog()
            If sqlForm.DialogResult = Windows.Forms.DialogResult.OK Then

                ' On a new record the available quantity is copied at once; in every other mode
                ' the operator must confirm first.
                If _νεαΜεταβοληΠροβολη <> νεαΜεταβοληΠροβολη.νεαΕγγραφη Then
                    If MessageBox.Show("Να μεταφερθεί το ΔΙΑΘΕΣΙΜΟ;", "Μεταφορά διαθεσίμου", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = DialogResult.Yes Then
                        GridView1.SetFocusedRowCellValue(colΠοσότητα, sqlForm.GridView1.GetFocusedRowCellValue("Διαθέσιμα"))
                    End If
                Else
                    GridView1.SetFocusedRowCellValue(colΠοσότητα, sqlForm.GridView1.GetFocusedRowCellValue("Διαθέσιμα"))
                End If

            End If
        End Using

    End Sub

    ''' <summary>
    ''' Creates an item through the item form and, on OK, adds a grid line for it.
    ''' </summary>
    Private Sub νεοΕιδοςToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles νεοΕιδοςToolStripMenuItem.Click
        ' The id is chosen here and handed to the item form, so after OK the new line can be set
        ' to the same id without a lookup.
        Dim newIdεΙδους = Guid.NewGuid

        Using frm As New TortaVex.Eidos(My.Settings.evteno2ConnectionString, newIdεΙδους, True)
            frm.ShowDialog()
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                GridView1.AddNewRow()
                GridView1.SetFocusedRowCellValue(colΕίδουςGUID, newIdεΙδους)
                GridView1_ΟτανΑλλαζει_ΕίδουςGUID(newIdεΙδους, 1)
                ΚάνεΤαΝέαFocusΣτιςΓραμμές()
            End If
        End Using

    End Sub


End Class
