Imports System.Data.SqlClient

''' <summary>
''' The window of one table or query (the AADE code tables, the combinations, the received myDATA
''' lists): GridControl1/GridView1 over the DataTable its caller gives. Given a table name, the edited,
''' added and deleted (Delete key) rows are written to that table, by their id, when a row is left and
''' when the window closes; without one it only shows. Shown as a dialog, a double click or Enter on a
''' row closes it with OK, for the caller to read the focused row.
''' </summary>
Public Class xf_8

    Private ReadOnly _πίνακας As String

    Public Sub New(πίνακας As String)
        InitializeComponent()
        _πίνακας = If(πίνακας, "")
        Text = _πίνακας
    End Sub

    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        Dim r = GridView1.GetDataRow(e.RowHandle)
        If r Is Nothing Then Exit Sub
        If r.Table.Columns.Contains("id") AndAlso r.Table.Columns("id").DataType Is GetType(Guid) Then r("id") = Guid.NewGuid
        If r.Table.Columns.Contains("LastUpdate") Then r("LastUpdate") = Now
    End Sub

    Private Sub GridView1_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        Αποθήκευση()
    End Sub

    Private Sub xf_8_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Delete AndAlso _πίνακας <> "" AndAlso GridView1.OptionsBehavior.Editable Then
            If MessageBox.Show("Να διαγραφεί η εγγραφή;", Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridView1.DeleteSelectedRows()
                Αποθήκευση()
            End If
            e.Handled = True
        ElseIf e.KeyCode = Keys.Enter AndAlso Modal Then
            DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        If Modal Then DialogResult = DialogResult.OK
    End Sub

    Private Sub xf_8_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        GridView1.CloseEditor()
        GridView1.UpdateCurrentRow()
        Αποθήκευση()
    End Sub

    ''' <summary>Writes the table's changed rows; a failure is shown and the changes stay pending.</summary>
    Private Sub Αποθήκευση()
        If _πίνακας = "" Then Exit Sub
        Dim dt = TryCast(GridControl1.DataSource, DataTable)
        If dt Is Nothing OrElse Not dt.Columns.Contains("id") Then Exit Sub
        Dim αλλαγές = dt.GetChanges()
        If αλλαγές Is Nothing Then Exit Sub
        Dim στήλες = dt.Columns.Cast(Of DataColumn).Where(Function(c) c.ColumnName <> "id").ToList
        Try
            Using cn As New SqlConnection(My.Settings.Evteno2ConnectionString)
                cn.Open()
                For Each r As DataRow In αλλαγές.Rows
                    Using cmd = cn.CreateCommand()
                        Select Case r.RowState
                            Case DataRowState.Deleted
                                cmd.CommandText = String.Format("DELETE FROM [{0}] WHERE [id] = @id", _πίνακας)
                                cmd.Parameters.AddWithValue("@id", r("id", DataRowVersion.Original))
                            Case DataRowState.Added
                                cmd.CommandText = String.Format("INSERT INTO [{0}] ([id], {1}) VALUES (@id, {2})", _πίνακας,
                                    String.Join(", ", στήλες.Select(Function(c) "[" & c.ColumnName & "]")), String.Join(", ", στήλες.Select(Function(c, i) "@p" & i)))
                            Case Else
                                If r.Table.Columns.Contains("LastUpdate") Then r("LastUpdate") = Now
                                cmd.CommandText = String.Format("UPDATE [{0}] SET {1} WHERE [id] = @id", _πίνακας,
                                    String.Join(", ", στήλες.Select(Function(c, i) "[" & c.ColumnName & "] = @p" & i)))
                        End Select
                        If r.RowState <> DataRowState.Deleted Then
                            cmd.Parameters.AddWithValue("@id", r("id"))
                            For i = 0 To στήλες.Count - 1
                                cmd.Parameters.AddWithValue("@p" & i, r(στήλες(i).ColumnName))
                            Next
                        End If
                        cmd.ExecuteNonQuery()
                    End Using
                Next
            End Using
            dt.AcceptChanges()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
