' Shows a titled form inside an MDI host, and hands dialog placement to FensaRo.FormUtils.
Namespace ΑΑΔΕ.βοηθηματα.φορμες
Module φορμες
    Public Sub ανοιξεΗφερεΜπροσταΤηνΦορμα(f As Form, τιτλοςΦορμας As String, _me As Form)
        f.Text = τιτλοςΦορμας
        ' _me must be an MDI container, or WinForms throws here.
        f.MdiParent = _me
        f.Show()
        f.Activate()
    End Sub
    Public Sub εμφανισεDialogFormΣεΩραιεςΔιαστασεις(ByRef parentForm As Form, ByRef childForm As Form, υποδιαιρεση As Integer)


        Dim fu As New FensaRo.FormUtils
        fu.ΣτοΚέντρο(parentForm, childForm, υποδιαιρεση)
    End Sub

End Module
End Namespace
