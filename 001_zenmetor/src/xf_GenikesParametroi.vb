''' <summary>
''' "Παράμετροι": the myDATA user and subscription key, the test pair, and whether posting and getting
''' go to the test service (the one row of ΑΑΔΕ_ΓενικέςΠαράμετροι; made when there is none).
''' </summary>
Public Class xf_ΓενικέςΠαράμετροι
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ΠαραμετροιDataSet As New ΠαραμετροιDataSet
    Friend WithEvents ΑΑΔΕ_ΓενικέςΠαράμετροιTableAdapter As New ΠαραμετροιDataSetTableAdapters.ΑΑΔΕ_ΓενικέςΠαράμετροιTableAdapter
    Friend WithEvents ΧρήστηςTextEdit As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΚωδικόςTextEdit As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΧρήστηςTestTextEdit As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΚωδικόςTestTextEdit As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents POSTTestCheckEdit As New DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GETTestCheckEdit As New DevExpress.XtraEditors.CheckEdit
    Friend WithEvents αποθηκευσηSimpleButton As New DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ακυρωσηSimpleButton As New DevExpress.XtraEditors.SimpleButton

    Public Sub New()
        Text = "Παράμετροι myDATA"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False : MinimizeBox = False : ShowInTaskbar = False
        ClientSize = New Size(420, 230)
        Dim y = 12
        For Each p In {("Χρήστης (aade-user-id)", CType(ΧρήστηςTextEdit, Control)), ("Κωδικός (subscription key)", ΚωδικόςTextEdit),
                       ("Χρήστης δοκιμών", ΧρήστηςTestTextEdit), ("Κωδικός δοκιμών", ΚωδικόςTestTextEdit)}
            Controls.Add(New Label With {.Text = p.Item1, .Location = New Point(12, y + 3), .AutoSize = True})
            p.Item2.Location = New Point(180, y) : p.Item2.Size = New Size(228, 20)
            Controls.Add(p.Item2)
            y += 28
        Next
        POSTTestCheckEdit.Text = "Διαβίβαση στο δοκιμαστικό περιβάλλον" : POSTTestCheckEdit.Location = New Point(12, y) : POSTTestCheckEdit.Size = New Size(396, 20)
        GETTestCheckEdit.Text = "Λήψη από το δοκιμαστικό περιβάλλον" : GETTestCheckEdit.Location = New Point(12, y + 24) : GETTestCheckEdit.Size = New Size(396, 20)
        αποθηκευσηSimpleButton.Text = "Αποθήκευση" : αποθηκευσηSimpleButton.Location = New Point(252, 192) : αποθηκευσηSimpleButton.Size = New Size(75, 26)
        ακυρωσηSimpleButton.Text = "Άκυρο" : ακυρωσηSimpleButton.DialogResult = DialogResult.Cancel : ακυρωσηSimpleButton.Location = New Point(333, 192) : ακυρωσηSimpleButton.Size = New Size(75, 26)
        Controls.AddRange({POSTTestCheckEdit, GETTestCheckEdit, αποθηκευσηSimpleButton, ακυρωσηSimpleButton})
        CancelButton = ακυρωσηSimpleButton
    End Sub

    Private Sub xf_ΓενικέςΠαράμετροι_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ΑΑΔΕ_ΓενικέςΠαράμετροιTableAdapter.Connection.ConnectionString = My.Settings.Evteno2ConnectionString
            ΑΑΔΕ_ΓενικέςΠαράμετροιTableAdapter.Fill(ΠαραμετροιDataSet.ΑΑΔΕ_ΓενικέςΠαράμετροι)
            If ΠαραμετροιDataSet.ΑΑΔΕ_ΓενικέςΠαράμετροι.Count = 0 Then
                ΠαραμετροιDataSet.ΑΑΔΕ_ΓενικέςΠαράμετροι.AddΑΑΔΕ_ΓενικέςΠαράμετροιRow(Guid.NewGuid, Now, "", "", "", "", True, True)
            End If
            Dim r = ΠαραμετροιDataSet.ΑΑΔΕ_ΓενικέςΠαράμετροι.Rows(0)
            ΧρήστηςTextEdit.EditValue = r("Χρήστης").ToString
            ΚωδικόςTextEdit.EditValue = r("Κωδικός").ToString
            ΧρήστηςTestTextEdit.EditValue = r("ΧρήστηςTest").ToString
            ΚωδικόςTestTextEdit.EditValue = r("ΚωδικόςTest").ToString
            POSTTestCheckEdit.Checked = Not IsDBNull(r("POSTTest")) AndAlso CBool(r("POSTTest"))
            GETTestCheckEdit.Checked = Not IsDBNull(r("GETTest")) AndAlso CBool(r("GETTest"))
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub αποθηκευσηSimpleButton_Click(sender As Object, e As EventArgs) Handles αποθηκευσηSimpleButton.Click
        Try
            Dim r = ΠαραμετροιDataSet.ΑΑΔΕ_ΓενικέςΠαράμετροι.Rows(0)
            r("Χρήστης") = ΧρήστηςTextEdit.Text
            r("Κωδικός") = ΚωδικόςTextEdit.Text
            r("ΧρήστηςTest") = ΧρήστηςTestTextEdit.Text
            r("ΚωδικόςTest") = ΚωδικόςTestTextEdit.Text
            r("POSTTest") = POSTTestCheckEdit.Checked
            r("GETTest") = GETTestCheckEdit.Checked
            r("LastUpdate") = Now
            ΑΑΔΕ_ΓενικέςΠαράμετροιTableAdapter.Update(ΠαραμετροιDataSet.ΑΑΔΕ_ΓενικέςΠαράμετροι)
            DialogResult = DialogResult.OK
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
