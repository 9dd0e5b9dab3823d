Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

' A user's hands on a window: finds its controls by name, and works a grid's view as its keys and clicks do (focus a
' row, start the new row, enter a cell's value, leave the row).
Module Πλέγμα
    Public Function Βρες(Of T As Control)(f As Control, όνομα As String) As T
        Return DirectCast(f.Controls.Find(όνομα, True).Single(), T)
    End Function

    ' A button of one of the window's tool bars.
    Public Function Κουμπί(f As Control, όνομα As String) As ToolStripItem
        Dim όλα As New List(Of Control)
        Dim σειρά As New Queue(Of Control)({f})
        While σειρά.Count > 0
            Dim c = σειρά.Dequeue()
            όλα.Add(c)
            For Each x As Control In c.Controls : σειρά.Enqueue(x) : Next
        End While
        Return όλα.OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)()).Single(Function(b) b.Name = όνομα)
    End Function

    Public Function Όψη(f As Control, όνομα As String) As GridView
        Return DirectCast(Βρες(Of GridControl)(f, όνομα).MainView, GridView)
    End Function

    ' Focuses the row whose field shows the text.
    Public Sub Πήγαινε(v As GridView, πεδίο As String, κείμενο As String)
        v.FocusedRowHandle = Enumerable.Range(0, v.RowCount).Single(Function(h) v.GetRowCellDisplayText(h, πεδίο) = κείμενο)
    End Sub

    ' The key of the item the column's lookup list shows with the text (what a pick in its drop-down sets).
    Public Function Επιλογή(v As GridView, πεδίο As String, κείμενο As String) As Object
        Dim l = DirectCast(v.Columns(πεδίο).ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
        Return DirectCast(l.DataSource, DataTable).Rows.Cast(Of DataRow)().Single(Function(r) CStr(r(l.DisplayMember)) = κείμενο)(l.ValueMember)
    End Function

    ' Fills the new row with the values (field, value, field, value ...) and leaves it.
    Public Function ΝέαΓραμμή(v As GridView, ParamArray τιμές() As Object) As Boolean
        v.AddNewRow()
        For i As Integer = 0 To τιμές.Length - 1 Step 2
            v.SetFocusedRowCellValue(CStr(τιμές(i)), τιμές(i + 1))
        Next
        Return v.UpdateCurrentRow()
    End Function
End Module
