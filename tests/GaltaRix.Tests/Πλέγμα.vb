Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

' A user's hands on a window: finds its controls by name, and works a grid's view as its keys and clicks do (focus a
' row, start the new row, enter a cell's value, leave the row).
Module Πλέγμα
    Public Function Βρες(Of T As Control)(f As Control, όνομα As String) As T
        Return DirectCast(f.Controls.Find(όνομα, True).Single(), T)
    End Function

    ' Clicks the tab whose header shows the text.
    Public Sub Καρτέλα(f As Control, κείμενο As String)
        Dim t = Όλα(f).OfType(Of TabControl)().Single(Function(x) x.TabPages.Cast(Of TabPage)().Any(Function(p) p.Text = κείμενο))
        t.SelectedIndex = t.TabPages.Cast(Of TabPage)().ToList().FindIndex(Function(p) p.Text = κείμενο)
    End Sub

    Private Function Όλα(f As Control) As List(Of Control)
        Dim λίστα As New List(Of Control)
        Dim σειρά As New Queue(Of Control)({f})
        While σειρά.Count > 0
            Dim c = σειρά.Dequeue()
            λίστα.Add(c)
            For Each x As Control In c.Controls : σειρά.Enqueue(x) : Next
        End While
        Return λίστα
    End Function

    ' A button of one of the window's tool bars.
    Public Function Κουμπί(f As Control, όνομα As String) As ToolStripItem
        Return Όλα(f).OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)()).Single(Function(b) b.Name = όνομα)
    End Function

    ' Types the value into the editor: the focus goes to it first, as a click does.
    Public Sub Γράψε(f As Control, όνομα As String, τιμή As Object)
        Dim e = Βρες(Of DevExpress.XtraEditors.BaseEdit)(f, όνομα)
        e.Focus()
        e.EditValue = τιμή
    End Sub

    ' Picks the item of the editor's drop-down list that shows the text.
    Public Sub Διάλεξε(f As Control, όνομα As String, κείμενο As String)
        Dim e = Βρες(Of DevExpress.XtraEditors.LookUpEdit)(f, όνομα)
        Dim p = e.Properties
        e.Focus()
        e.EditValue = DirectCast(p.DataSource, BindingSource).List.Cast(Of DataRowView)().Single(Function(r) CStr(r(p.DisplayMember)) = κείμενο)(p.ValueMember)
    End Sub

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
