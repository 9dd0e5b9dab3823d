''' <summary>
''' "Παράμετροι": the myDATA user and subscription key, the test pair, and whether posting and getting
''' go to the test service (the one row of ΑΑΔΕ_ΓενικέςΠαράμετροι; made when there is none).
''' </summary>
Public Class xf_ΓενικέςΠαράμετροι

    ''' <summary>
    ''' The adapter is pointed at the configured connection before Fill, and row 0 is copied into
    ''' the editors; nothing is written here, so a row added for an empty table is stored only by
    ''' the save button.
    ''' </summary>
    Private Sub xf_ΓενικέςΠαράμετροι_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ΑΑΔΕ_ΓενικέςΠαράμετροιTableAdapter.Connection.ConnectionString = My.Settings.Evteno2ConnectionString
            ΑΑΔΕ_ΓενικέςΠαράμετροιTableAdapter.Fill(ΠαραμετροιDataSet.ΑΑΔΕ_ΓενικέςΠαράμετροι)
            ' An empty table gets an in-memory row with blank credentials and both test flags
            ' True, so Rows(0) below always exists.
            If ΠαραμετροιDataSet.ΑΑΔΕ_ΓενικέςΠαράμετροι.Count = 0 Then
                ΠαραμετροιDataSet.ΑΑΔΕ_ΓενικέςΠαράμετροι.AddΑΑΔΕ_ΓενικέςΠαράμετροιRow(Guid.NewGuid, Now, "", "", "", "", True, True)
            End If
            Dim r = ΠαραμετροιDataSet.ΑΑΔΕ_ΓενικέςΠαράμετροι.Rows(0)
            ΧρήστηςTextEdit.EditValue = r("Χρήστης").ToString
            ΚωδικόςTextEdit.EditValue = r("Κωδικός").ToString
            ΧρήστηςTestTextEdit.EditValue = r("ΧρήστηςTest").ToString
            ΚωδικόςTestTextEdit.EditValue = r("ΚωδικόςTest").ToString
            ' A null flag shows as unchecked instead of failing in CBool.
            POSTTestCheckEdit.Checked = Not IsDBNull(r("POSTTest")) AndAlso CBool(r("POSTTest"))
            GETTestCheckEdit.Checked = Not IsDBNull(r("GETTest")) AndAlso CBool(r("GETTest"))
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub αποθηκευσηSimpleButton_Click(sender As Object, e As EventArgs) Handles αποθηκευσηSimpleButton.Click
        Try
            ' Row 0 comes from Load; Update inserts it if Load added it, otherwise updates it.
            Dim r = ΠαραμετροιDataSet.ΑΑΔΕ_ΓενικέςΠαράμετροι.Rows(0)
            r("Χρήστης") = ΧρήστηςTextEdit.Text
            r("Κωδικός") = ΚωδικόςTextEdit.Text
            r("ΧρήστηςTest") = ΧρήστηςTestTextEdit.Text
            r("ΚωδικόςTest") = ΚωδικόςTestTextEdit.Text
            r("POSTTest") = POSTTestCheckEdit.Checked
            r("GETTest") = GETTestCheckEdit.Checked
            r("LastUpdate") = Now
            ΑΑΔΕ_ΓενικέςΠαράμετροιTableAdapter.Update(ΠαραμετροιDataSet.ΑΑΔΕ_ΓενικέςΠαράμετροι)
            ' OK is set only after Update succeeds; on an exception the form stays open.
            DialogResult = DialogResult.OK
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
