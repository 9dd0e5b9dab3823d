' After a Yes/No prompt defaulting to No, commits pending edits into the dataset and writes its
' changes back.
Partial Public Class xf_συνδυασμοιΛογιστικωνΟμαδων
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Αποθηκευση()
        If MessageBox.Show("Να γίνει αποθήκευση;", "Ερώτηση", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' Validate and EndEdit must precede UpdateAll, or edits still in progress are not
            ' saved.
            Me.Validate()
            Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource.EndEdit()
            Me.TableAdapterManager.UpdateAll(Me.ΑΑΔΕ_πινακεςDataSet)
        End If
    End Sub

End Class
