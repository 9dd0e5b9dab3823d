Imports DevExpress.XtraEditors

''' <summary>The "Σύστημα" group: general parameters (job 10), the database check (job 11), the action log (job 16).</summary>
Public Class ΣύστημαTests
    Inherits ΤοΠρόγραμμα

    <Fact>
    Public Sub Παράμετροι_myDATA_αποθηκεύονται()
        Ξεκίνα()
        Dim id = Εκτέλεσε("SELECT TOP 1 id FROM ΑΑΔΕ_ΓενικέςΠαράμετροι")
        Dim πριν = Εκτέλεσε("SELECT TOP 1 ΧρήστηςTest FROM ΑΑΔΕ_ΓενικέςΠαράμετροι")
        ' Without a row the form makes one.
        ΣτοΤέλος(Sub() Εκτέλεσε(If(id Is Nothing, "DELETE FROM ΑΑΔΕ_ΓενικέςΠαράμετροι", "UPDATE ΑΑΔΕ_ΓενικέςΠαράμετροι SET ΧρήστηςTest = @p0 WHERE id = @p1"), πριν, id))

        Κλικ("Παράμετροι")
        Dim φόρμα = Παράθυρο(GetType(zenmetor.xf_ΓενικέςΠαράμετροι))
        Στο(Sub()
                Assert.True(φόρμα.Modal)
                ' The form shows the row's values.
                Assert.Equal(If(TryCast(πριν, String), ""), CStr(Στοιχείο(Of TextEdit)(φόρμα, "ΧρήστηςTestTextEdit").EditValue))
                Στοιχείο(Of TextEdit)(φόρμα, "ΧρήστηςTestTextEdit").EditValue = "δοκιμές" & Αριθμός
            End Sub)
        Πάτα(φόρμα, "αποθηκευσηSimpleButton")
        Assert.Equal("δοκιμές" & Αριθμός, Περίμενε(Function() If(CStr(Εκτέλεσε("SELECT TOP 1 ΧρήστηςTest FROM ΑΑΔΕ_ΓενικέςΠαράμετροι")) = "δοκιμές" & Αριθμός, "δοκιμές" & Αριθμός, Nothing), 10))
        Assert.False(Στο(Function() φόρμα.Visible))
    End Sub

    <Fact>
    Public Sub Έλεγχος_βάσης_ξαναφτιάχνει_πίνακα_και_δείκτη()
        Ξεκίνα()
        Εκτέλεσε("DROP TABLE ΑΑΔΕΕπισήμανση")
        Εκτέλεσε("DROP INDEX [_δεικτης] ON [dbo].[ΑΑΔΕ_SendInvoicesLogs]")

        ' "Ελεγχος βάσης" shows when the program runs under the debugger.
        Κλικ("Ελεγχος βάσης")
        Assert.Contains("έλεγχος της βάσης", Απάντησε(DialogResult.Yes))
        Assert.Contains("ολοκληρώθηκε", Απάντησε(DialogResult.OK, 120))
        Assert.True(CInt(Εκτέλεσε("SELECT COUNT(*) FROM ΑΑΔΕΕπισήμανση")) > 0)
        Assert.Equal(1, CInt(Εκτέλεσε("SELECT COUNT(*) FROM sys.indexes WHERE object_id = OBJECT_ID(N'[dbo].[ΑΑΔΕ_SendInvoicesLogs]') AND name = N'_δεικτης'")))
    End Sub

    <Fact>
    Public Sub Αρχείο_καταγραφής_δείχνει_την_έναρξη()
        Ξεκίνα()
        Κλικ("Αρχείο καταγραφής ενεργειών")
        Dim φόρμα = Παράθυρο(GetType(zenmetor.xf_logCreateInvoice))
        ' Load wrote the start to logCreateInvoice.txt; the window reads it as it grows.
        Assert.Contains("-Εναρξη", Περίμενε(Function() Στο(Function() If(Στοιχείο(Of TextBox)(φόρμα, "TextBox1").Text.Contains("-Εναρξη"), Στοιχείο(Of TextBox)(φόρμα, "TextBox1").Text, Nothing)), 10))
        Στο(Sub() Assert.Equal("Αρχείο καταγραφής ενεργειών", φόρμα.Text))
    End Sub

End Class
