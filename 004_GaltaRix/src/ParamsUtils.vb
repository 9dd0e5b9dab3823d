' Lets the user edit the rows of one database table in a grid dialog and writes the edits back
' through a data adapter. The constructor keeps a connection string and an MdlExecuteSQL built on
' it. Each call of επεξεργασιαΠινακα loads the rows its select returns and shows them in
' f_GridViewDialog. New rows get a fresh GUID id, and each deletion is checked against a
' reference-count query. Changes are saved only if the dialog ends with OK and the user confirms,
' and only then does the function return True.
Imports FensaRo
Imports System.Data.Sql
Imports System.Reflection.Assembly
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient

Public Class ParamsUtils
    Implements IDisposable
    ''' <summary>
    ''' Used both for the per-call SqlConnection and for the MdlExecuteSQL that runs the deletion
    ''' check.
    ''' </summary>
    Private evteno2ConnectionString As String
    Private cl_mdlExecuteSQL As MdlExecuteSQL


    Public Sub New(ByVal connString As String)
        evteno2ConnectionString = connString
        cl_mdlExecuteSQL = New MdlExecuteSQL(evteno2ConnectionString)
    End Sub

    ''' <summary>
    ''' Shorthand for the full overload, with a window size divisor of 2 and no parent form.
    ''' </summary>
    Public Function επεξεργασιαΠινακα(ByVal tableName As String, ByVal sqlΕλεγχουΒάσειGUID As String, ByVal sqlΕπεξεργασίας As String) As Boolean
        Return επεξεργασιαΠινακα(tableName, sqlΕλεγχουΒάσειGUID, sqlΕπεξεργασίας, 2, Nothing)
    End Function

    ''' <summary>
    ''' sqlΕλεγχουΒάσειGUID must be a String.Format pattern whose {0} takes a row's id and whose
    ''' first value is a count of references. It returns False on cancel, on no changes, on a
    ''' declined save or on a failed update.
    ''' </summary>
    Public Function επεξεργασιαΠινακα(ByVal tableName As String, ByVal sqlΕλεγχουΒάσειGUID As String, ByVal sqlΕπεξεργασίας As String, ByVal ΥποδιαιρεσηΜεγεθουςΠραθυρου As Integer, ByVal myParentForm As Form) As Boolean
        Dim res As Boolean = False
        'Μεταβλητές σύνδεσης με SQL Server
        Using prmSqlConn As New SqlConnection(evteno2ConnectionString)
            Dim prmSqlDA As New SqlClient.SqlDataAdapter
            prmSqlDA.SelectCommand = New SqlClient.SqlCommand(sqlΕπεξεργασίας, prmSqlConn)
            ' The builder derives insert, update and delete commands from the select, and
            ' prmSqlDA.Update below depends on them.
            Dim prmSqlCB As New SqlClient.SqlCommandBuilder(prmSqlDA)
            Dim prmDS As DataSet
            ' Opened here, the connection stays open across Fill, the dialog and Update instead of
            ' being opened and closed by each adapter call.
            prmSqlConn.Open()

            prmDS = New DataSet

            prmSqlDA.Fill(prmDS)
            ' Fill names its table "Table". Renaming it lets Update(prmDS, tableName) find it.
            prmDS.Tables(0).TableName = tableName
            Using fvwGridView As New f_GridViewDialog(evteno2ConnectionString, prmDS, True)
                ' Shared by the two row handlers: RowDeleting sets it for the row being deleted,
                ' and RowDeleted, which fires right after for the same row, reads it.
                Dim okToDelete As Boolean

                fvwGridView.myParentForm = myParentForm
                fvwGridView.ΥποδιαιρεσηΜεγεθουςΠραθυρου = ΥποδιαιρεσηΜεγεθουςΠραθυρου

                ' Each new grid row gets a new GUID in its id column before the user fills it.
                AddHandler fvwGridView.GridView1.InitNewRow, Sub(sender, e)
                                                                 CType(fvwGridView.GridView1, ColumnView).SetFocusedRowCellValue("id", Guid.NewGuid())
                                                             End Sub
                AddHandler fvwGridView.ds.Tables(0).RowDeleting, Sub(sender, e)
                                                                     Dim lsCheckUIDExistsAndPrompt As String = sqlΕλεγχουΒάσειGUID
                                                                     ' The row's id replaces {0} in the check query. Any
                                                                     ' count above zero, such as 3, refuses the delete,
                                                                     ' while 0 lets it stand.
                                                                     lsCheckUIDExistsAndPrompt = String.Format(lsCheckUIDExistsAndPrompt, e.Row("id").ToString())
                                                                     Dim numberOfReferences As Integer
                                                                     numberOfReferences = Convert.ToInt32(cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(lsCheckUIDExistsAndPrompt, False))
                                                                     If numberOfReferences > 0 Then
                                                                         okToDelete = False
                                                                     Else
                                                                         okToDelete = True
                                                                     End If


                                                                 End Sub

                AddHandler fvwGridView.ds.Tables(0).RowDeleted, Sub(sender, e)
                                                                    ' Only real deletions that the check refused are
                                                                    ' undone. Other row actions pass through untouched.
                                                                    If e.Action = DataRowAction.Delete AndAlso Not okToDelete Then
                                                                        ' RejectChanges undoes the deletion so the row comes
                                                                        ' back, and the user is told the delete is not
                                                                        ' allowed.
                                                                        e.Row.RejectChanges()
                                                                        MessageBox.Show("Δεν επιτρέπεται η διαγραφή.", "Πληροφορία", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                                                    End If
                                                                End Sub

                fvwGridView.ShowDialog()
                If fvwGridView.DialogResult = DialogResult.OK Then
                    Try
                        ' The row still being edited in the dialog is committed first, so
                        ' HasChanges sees it.
                        fvwGridView.GridView1.UpdateCurrentRow()
                        'επιστρέφει true αν υπάρχουν αλλαγές
                        'ΑΠΟΘΗΚΕΥΣΗ
                        If prmDS.HasChanges AndAlso μηνυματα.ναΑποθηκευτουνΟιΑλλαγες("Να αποθηκευτούν οι αλλαγές;", "Αποθήκευση") Then
                            ' Sends the table's inserts, updates and deletes through the builder's
                            ' commands on the still-open connection.
                            prmSqlDA.Update(prmDS, tableName)
                            res = True
                        End If

                    Catch ex As Exception
                        ' Any failure while saving is shown with its full exception text, and res
                        ' stays False.
                        MessageBox.Show(ex.ToString, "Πρόβλημα", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If

            End Using
            prmSqlConn.Close()
            prmDS.Dispose()
        End Using
        Return res
    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Finalization is skipped because Dispose has already run.
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
