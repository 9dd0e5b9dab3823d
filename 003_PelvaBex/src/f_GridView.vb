' A form that runs a SQL query, binds the resulting rows to the DevExpress grid view GridView1 and
' applies the caller's display options to that view. The Enter and Escape keys close it as OK or
' Cancel.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Public Class f_GridView

    Public Sub ela()
        MsgBox("ela")
    End Sub

    Public Function ΓέμισεGridView(ByVal SQLcommandText As String, ByVal ShowGroupPanel As Boolean, ByVal ShowAutoFilterRow As Boolean, ByVal AllowCellMerge As Boolean, _
                                   ByVal ShowFooter As Boolean, ByVal ColumnAutoWidth As Boolean, ByVal AllowSort As Boolean) As Boolean
        ' Passes Editable as False, so callers of this seven-argument form always get a read-only
        ' grid.
        Return ΓέμισεGridView(SQLcommandText, ShowGroupPanel, ShowAutoFilterRow, AllowCellMerge, ShowFooter, ColumnAutoWidth, AllowSort, False)
    End Function

    Public Function ΓέμισεGridView(ByVal SQLcommandText As String, ByVal ShowGroupPanel As Boolean, ByVal ShowAutoFilterRow As Boolean, ByVal AllowCellMerge As Boolean, _
                                   ByVal ShowFooter As Boolean, ByVal ColumnAutoWidth As Boolean, ByVal AllowSort As Boolean, ByVal Editable As Boolean) As Boolean

        Cursor.Current = Cursors.WaitCursor
        Try
            ' The adapter opens the connection itself during Fill and closes it again, so no
            ' connection stays open after the call.
            Dim connectionString As String = My.Settings.evteno2ConnectionString.ToString
            '------------------------------------------------
            Dim dataAdapterX As SqlDataAdapter
            dataAdapterX = New SqlDataAdapter(SQLcommandText, connectionString)

            Dim tableX As DataTable = New DataTable
            ' With the invariant culture, comparisons and formatting inside the table do not
            ' depend on the machine's regional settings.
            tableX.Locale = System.Globalization.CultureInfo.InvariantCulture
            dataAdapterX.Fill(tableX)

            Dim DataSetX As BindingSource
            DataSetX = New BindingSource
            DataSetX.DataSource = tableX
            '------------------------------------------------

            GridView1.Columns.Clear()
            GridView1.GridControl.DataSource = DataSetX

            With GridView1
                ' This runs after binding, so column widths fit the rows just loaded.
                .BestFitColumns()
                '
                .OptionsBehavior.Editable = Editable
                '
                .OptionsView.ShowGroupPanel = ShowGroupPanel
                .OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
                .OptionsView.AllowCellMerge = AllowCellMerge
                .OptionsView.ShowFooter = ShowFooter
                '
                .OptionsView.ColumnAutoWidth = ColumnAutoWidth
                .OptionsCustomization.AllowSort = AllowSort
            End With
            ΓέμισεGridView = True
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            ' Any failure while querying or binding shows the full exception text and returns
            ' False. True is returned only when every step succeeded.
            MsgBox(ex.ToString) : ΓέμισεGridView = False

        End Try
    End Function

    Private Sub f_GridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyData includes modifier keys, so Shift+Enter or Ctrl+Escape do not match. Setting
        ' DialogResult closes a form shown with ShowDialog.
        If e.KeyData = System.Windows.Forms.Keys.Enter Then
            DialogResult = Windows.Forms.DialogResult.OK
        ElseIf e.KeyData = System.Windows.Forms.Keys.Escape Then
            DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

End Class
