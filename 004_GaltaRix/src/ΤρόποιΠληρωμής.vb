''' <summary>
''' Lets the user edit payment methods in a grid bound to a typed dataset table. On load it fills
''' that table and attaches two lookup editors to grid columns, which list document parameters from
''' groups whose description starts with "310 -" or "311 -". Each new row gets a fresh GUID id. A
''' row can't be deleted while any Παραστατικά row references it. Edits reach the database only
''' through the OK button, after the user confirms.
''' </summary>
Public Class ΤρόποιΠληρωμής

    Dim cl_mdlExecuteSQL As FensaRo.MdlExecuteSQL
    Public Sub New(ByVal connStr As String)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        My.Settings("evteno2ConnectionString") = connStr
        cl_mdlExecuteSQL = New FensaRo.MdlExecuteSQL(My.Settings.evteno2ConnectionString)
        Using _icons As New FensaRo.icons
            ΔιαγραφήToolStripButton.Image = _icons._deleteImage16
            ΕκτύπωηToolStripButton.Image = _icons._printImage16
        End Using

    End Sub


    Private Sub ΔιαγραφήToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΔιαγραφήToolStripButton.Click
        '. Διαγραφή γραμμής
        Dim strSQL As String
        Dim counter_ As Integer = 0

        ' Doubling apostrophes keeps the id text from ending the SQL literal.
        strSQL = String.Format("SELECT count(*) FROM Παραστατικά WHERE ΤρόποςΠληρωμήςGUID = '{0}'", GridView1.GetFocusedRowCellDisplayText(colid).Replace("'", "''"))
        ' A non-zero count, for example 3 documents using this method, blocks the delete; only 0
        ' lets it proceed.
        counter_ = cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(strSQL, False)
        If counter_ <> 0 Then
            MessageBox.Show("Δεν επιτρέπεται η διαγραφή.", "Πληροφορία", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            ' The row is only marked deleted in the dataset; the delete reaches the database when
            ' OK runs Update.
            GridView1.DeleteSelectedRows()
        End If
    End Sub


    Private Sub ΕκτύπωηToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΕκτύπωηToolStripButton.Click
        '. Εκτύπωση Grid
        Using _grid As New FensaRo.Grid
            _grid.ΠροεπισκόπισηGridView(GridControl1, False, False, "", "")
        End Using

    End Sub


    Private Sub ΤρόποιΠληρωμής_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.ΤρόποιΠληρωμήςTableAdapter.Fill(Me.Evteno2DataSet.ΤρόποιΠληρωμής)
        Dim strSql As String = ""
        strSql &= " SELECT ΠαραστατικάΠαράμετροι.id, ΠαραστατικάΠαράμετροι.Περιγραφή"
        strSql &= " FROM ΠαραστατικάΟμάδα INNER JOIN ΠαραστατικάΠαράμετροι ON ΠαραστατικάΟμάδα.id = ΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUID"
        ' {0} takes a LIKE pattern, and the N prefix makes the literal Unicode so the Greek
        ' descriptions compare correctly.
        strSql &= " WHERE ΠαραστατικάΟμάδα.Περιγραφή Like N'{0}' Order by ΠαραστατικάΠαράμετροι.Περιγραφή"

        Dim sSqlΕίσπραξης As String = String.Format(strSql, "310 -%")
        Dim _LookUpRipositoryΕίσπραξης As New FensaRo.LookUpRepository
        Call _LookUpRipositoryΕίσπραξης.γεμισεLookUpRepository(GridView1, "ΠαραστατικούΚωδικόςGUID", My.Settings.evteno2ConnectionString, sSqlΕίσπραξης, "id", "Περιγραφή")

        Dim sSqlΠληρωμής As String = String.Format(strSql, "311 -%")
        Dim _LookUpRipositoryΠληρωμής As New FensaRo.LookUpRepository
        Call _LookUpRipositoryΠληρωμής.γεμισεLookUpRepository(GridView1, "ΠαραστατικούΚωδικόςGUIDΑγορών", My.Settings.evteno2ConnectionString, sSqlΠληρωμής, "id", "Περιγραφή")

    End Sub

    Private Sub ΟΚSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΟΚSimpleButton.Click
        Try
            ' Commits the cell still being edited into the row first. Without this, HasChanges
            ' would not see the last edit and Update would miss it.
            Me.Validate()
            Me.ΤρόποιΠληρωμήςBindingSource.EndEdit()
            If Evteno2DataSet.HasChanges Then
                ' If the user declines, the changes stay pending in the dataset and nothing is
                ' written.
                If FensaRo.μηνυματα.ναΑποθηκευτουνΟιΑλλαγες("Να αποθηκευτούν οι αλλαγές;", "Αποθήκευση") Then
                    Me.ΤρόποιΠληρωμήςTableAdapter.Update(Me.Evteno2DataSet.ΤρόποιΠληρωμής)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Πρόβλημα", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GridView1_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        ' The id is set on the client, and the delete check compares against this same value.
        GridView1.SetFocusedRowCellValue("id", Guid.NewGuid)
    End Sub

End Class
