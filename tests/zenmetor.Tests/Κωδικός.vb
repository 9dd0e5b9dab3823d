Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' xf_pass: deleting a transmission's log from the invoice list asks for the password (the current hour); a wrong one
''' deletes nothing.
''' </summary>
Public Class ΚωδικόςTests
    Inherits ΤοΠρόγραμμα

    ''' <summary>
    ''' Focuses the invoice's row in the list, presses delete, types κωδικός into the modal xf_pass
    ''' prompt and confirms with OK. It then returns how many log rows that invoice still has, as
    ''' text: "1" means the log was kept and "0" means it was deleted.
    ''' </summary>
    Private Function Διαγραφή(λίστα As Form, παραστατικό As Guid, κωδικός As String) As String
        Στο(Sub()
                ' Single throws unless exactly one grid row carries this invoice's GUID, so a
                ' missing or repeated row fails the test at this point.
                Dim γραμμές = DirectCast(Στοιχείο(Of GridControl)(λίστα, "ΛισταΠαραστατικωνGridControl").MainView, GridView)
                γραμμές.FocusedRowHandle = Enumerable.Range(0, γραμμές.RowCount).Single(Function(i) παραστατικό.Equals(γραμμές.GetRowCellValue(i, "παραστατικούGUID")))
            End Sub)
        Πάτα(λίστα, "διαγραφηSimpleButton")
        ' Παράθυρο polls every half second, for up to 60 s, until a visible xf_pass window exists.
        Dim ερώτηση = Παράθυρο(GetType(zenmetor.xf_pass))
        Στο(Sub()
                Assert.True(ερώτηση.Modal)
                Στοιχείο(Of DevExpress.XtraEditors.TextEdit)(ερώτηση, "TextEdit1").EditValue = κωδικός
            End Sub)
        Πάτα(ερώτηση, "οκSimpleButton")
        ' CStr turns the COUNT(*) scalar into the text that the caller compares with "1".
        Return CStr(Εκτέλεσε("SELECT COUNT(*) FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0", παραστατικό))
    End Function

    <Fact>
    Public Sub Η_διαγραφή_καταγραφής_θέλει_τον_κωδικό()
        Ξεκίνα()
        ' The series is marked for transmission with AADE kind 1.1. Αριθμός keeps its code unique
        ' within this test, and Γραμμή deletes the row when the test ends.
        Dim σειρά = Γραμμή("ΠαραστατικάΠαράμετροι", "Κωδικός, Περιγραφή, ΑΑΔΕΕνέργεια, ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", "Κ" & Αριθμός, "Κωδικός " & Αριθμός, "Διαβίβαση", "1.1")
        Dim πελάτης = Γραμμή("Συναλλασσόμενοι", "Κωδικός, Επωνυμία, ΑΦΜ", "Κ" & Αριθμός, "Πελάτης " & Αριθμός, "999999999")
        ' The document points to the series and the customer by their GUIDs: 100 net plus 24 VAT
        ' gives 124 payable.
        Dim παραστατικό = Γραμμή("Παραστατικά", "ΚωδικόςΠαραστατικούGUID, ΣυναλλασσόμενοςGUID, ΗμερομηνίαΠαραστατικού, Παραστατικό, Αριθμός, ΑξίαΚίνησηςΕιδών, ΚαθαρήΑξία, ΑξίαΦΠΑ, Πληρωτέο",
                                 σειρά, πελάτης, Date.Today, "ΚΩ-" & Αριθμός, 1, 100D, 100D, 24D, 124D)
        Γραμμή("ΑΑΔΕ_SendInvoicesLogs", "ΠαραστατικόGUID, LastUpdate, εντολή, StatusCode", παραστατικό, Date.Now, "POST", "ValidationError")

        Κλικ("Απορρίφθηκαν")
        ' The wrong password is the next hour, which wraps at midnight: at 23:xx it is (23 + 1)
        ' Mod 24 = 0, so it never equals the current hour.
        Dim λίστα = Παράθυρο(GetType(zenmetor.xf_ΛισταΠαραστατικωνΔιαβιβ))
        ' A wrong password: the log stays.
        Assert.Equal("1", Διαγραφή(λίστα, παραστατικό, ((Date.Now.Hour + 1) Mod 24).ToString))
        ' The hour: asked again, the log goes.
        Διαγραφή(λίστα, παραστατικό, Date.Now.Hour.ToString)
        ' With the right hour, the program asks to confirm the deletion (answered Yes) and then
        ' reports completion (answered OK).
        Assert.Contains("διαγραφεί", Απάντησε(DialogResult.Yes))
        Assert.Contains("ολοκληρώθηκε", Απάντησε(DialogResult.OK))
        ' The count is read only after both message boxes are answered.
        Assert.Equal(0, CInt(Εκτέλεσε("SELECT COUNT(*) FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0", παραστατικό)))
    End Sub

End Class
