Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>The gap check of the invoices to send lists the parameterisation errors of the range.</summary>
Public Class ΛάθηΠαραμετροποίησηςTests
    Inherits ΤοΠρόγραμμα

    <Fact>
    Public Sub Σειρά_χωρίς_είδος_ΑΑΔΕ_φαίνεται_στα_λάθη()
        Ξεκίνα()
        ' A series sent to myDATA without its AADE kind, and a document of it today.
        Dim σειρά = Γραμμή("ΠαραστατικάΠαράμετροι", "Κωδικός, Περιγραφή, ΑΑΔΕΕνέργεια", "Λ" & Αριθμός, "Χωρίς είδος " & Αριθμός, "Διαβίβαση")
        Dim πελάτης = Γραμμή("Συναλλασσόμενοι", "Κωδικός, Επωνυμία, ΑΦΜ", "Λ" & Αριθμός, "Πελάτης " & Αριθμός, "999999999")
        Γραμμή("Παραστατικά", "ΚωδικόςΠαραστατικούGUID, ΣυναλλασσόμενοςGUID, ΗμερομηνίαΠαραστατικού, Παραστατικό, Αριθμός, ΑξίαΚίνησηςΕιδών, ΚαθαρήΑξία, ΑξίαΦΠΑ, Πληρωτέο",
               σειρά, πελάτης, Date.Today, "ΛΘ-" & Αριθμός, 1, 100D, 100D, 24D, 124D)

        Κλικ("Προς αποστολή")
        Dim λίστα = Παράθυρο(GetType(zenmetor.xf_ΛισταΠαραστατικωνΔιαβιβ))
        ' The check finds the gap: sending stays off and "Έλεγχος" lists the errors.
        Στο(Sub() Assert.True(Στοιχείο(Of Control)(λίστα, "ελεγχοςΓιαΕλλειψειςSimpleButton").Enabled))
        Πάτα(λίστα, "ελεγχοςΓιαΕλλειψειςSimpleButton")
        Dim λάθη = Παράθυρο(GetType(zenmetor.xf_ΛισταΠαραστατικωνΔιαβιβΛαθηΠαραμετροποιησης))
        Assert.NotNull(λάθη)
        Στο(Sub()
                Assert.Same(Κύρια, λάθη.MdiParent)
                Dim γραμμές = DirectCast(Στοιχείο(Of GridControl)(λάθη, "ΛαθηΠαραμετροποιησηςGridControl").MainView, GridView)
                Dim βρέθηκε = Enumerable.Range(0, γραμμές.RowCount).Any(Function(i) CStr(γραμμές.GetRowCellValue(i, "Τιμή")) = "Χωρίς είδος " & Αριθμός AndAlso
                                                                               CStr(γραμμές.GetRowCellValue(i, "Λάθος")) = "Σειρά παραστατικού χωρίς είδος παραστατικού ΑΑΔΕ")
                Assert.True(βρέθηκε)
            End Sub)
    End Sub

End Class
