' Part of the partial form class: a button click shows the first tab page, then deletes the rows
' selected in GridView1.
Imports DevExpress.XtraGrid.Columns
Partial Public Class xf_συνδυασμοιΛογιστικωνΟμαδων
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        XtraTabControl1.SelectedTabPageIndex = 0
        ' Runs only after the tab switch above.
        GridView1.DeleteSelectedRows()
    End Sub

    Private Sub ΑΑΔΕτύποςΓραμμήςLookUpEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ΑΑΔΕτύποςΓραμμήςLookUpEdit.EditValueChanged

    End Sub
End Class
