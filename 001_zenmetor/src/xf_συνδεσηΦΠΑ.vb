' Lets the user link item VAT categories to tax-authority VAT categories in a grid, then save or
' print them. Load fills the lookup and item tables, and Shown, which comes after Load, fills in
' blank authority categories by matching each row's VAT percentage. Saving asks for confirmation,
' commits the pending edit, writes the dataset's changes back and closes the form.
Imports FensaRo

Public Class xf_συνδεσηΦΠΑ
    Private Sub xf_συνδεσηΦΠΑ_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Constraint checking is turned off before the fills, so the loaded tables raise no
        ' constraint errors.
        Me.ΑΑΔΕ_πινακεςDataSet.EnforceConstraints = False
        Me.ΑΑΔΕΚατηγορίαΦΠΑTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet1.ΑΑΔΕΚατηγορίαΦΠΑ)
        Me.ΣυναλΚατΦΠΑTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΣυναλΚατΦΠΑ)
        Me.ΕίδηΚλάσηΦΠΑTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΕίδηΚλάσηΦΠΑ)
        Me.ΕίδηΚατΦΠΑTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΕίδηΚατΦΠΑ)
        GridView1.BestFitColumns()
    End Sub

    Private Sub RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ.ButtonClick
        ' Button index 1 on the lookup editor clears the focused cell, leaving that row without a
        ' category.
        If e.Button.Index = 1 Then
            GridView1.SetFocusedValue(Nothing)
        End If
    End Sub

    Private Sub αποθηκευσηSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles αποθηκευσηSimpleButton.Click
        If MessageBox.Show("Να γίνει αποθήκευση;", "Ερώτηση", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Me.Validate()
            ' Ending the pending edit first makes sure the last changed row is included in
            ' UpdateAll.
            Me.ΕίδηΚατΦΠΑBindingSource.EndEdit()
            Me.TableAdapterManager.UpdateAll(Me.ΑΑΔΕ_πινακεςDataSet)
            Me.Close()
        End If
    End Sub

    Private Sub εκτυπωσηSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles εκτυπωσηSimpleButton.Click
        Using _Grid As New FensaRo.Grid
            _Grid.ΠροεπισκόπισηGridView(Me.ΕίδηΚατΦΠΑGridControl, False, True, Me.Text, "Ρυθμίσεις")
        End Using
    End Sub

    Private Sub αυτοματηΣυμπληρωση()
        Try
            Dim i As Integer
            For i = 0 To GridView1.RowCount - 1
                Dim _ΑΑΔΕΚατηγορίαΦΠΑ As String = GridView1.GetRowCellValue(i, colΑΑΔΕΚατηγορίαΦΠΑ).ToString
                If _ΑΑΔΕΚατηγορίαΦΠΑ = "" Then
                    Dim _ΠοσοστοΦΠΑ As Decimal = GridView1.GetRowCellValue(i, colΠοσοστό)
                    ' The percentage is written with invariant culture and without trailing zeros,
                    ' so 24.00 becomes '24' and 6.50 becomes '6.5', whatever the machine's decimal
                    ' separator.
                    Dim sSql As String = String.Format("SELECT TOP 1 Κωδικός FROM [ΑΑΔΕΚατηγορίαΦΠΑ] where ΠοσοστόΦΠΑ = '{0}'", _ΠοσοστοΦΠΑ.ToString("0.############################", System.Globalization.CultureInfo.InvariantCulture))

                    Using SQLCnt As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                        _ΑΑΔΕΚατηγορίαΦΠΑ = SQLCnt.SQLExecuteFromStringReturnFirstValueOrError(sSql, False, "")
                    End Using

                    ' The code returned by the query is written back into the same row.
                    GridView1.SetRowCellValue(i, colΑΑΔΕΚατηγορίαΦΠΑ, _ΑΑΔΕΚατηγορίαΦΠΑ)
                End If
            Next
        Catch ex As System.Exception
            ' Any exception ends the loop and is shown in full, so rows not yet reached keep their
            ' empty category.
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Running on Shown rather than Load means the grid already holds the filled tables when
    ''' matching starts.
    ''' </summary>
    Private Sub xf_συνδεσηΦΠΑ_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        αυτοματηΣυμπληρωση()
    End Sub
End Class
