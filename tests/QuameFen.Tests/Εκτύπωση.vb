Imports System.Diagnostics
Imports QuameFen

Public Class Εκτύπωση
    Inherits Βάση

    ''' <summary>
    ''' From a saved receipt the user prints: the print dialog lists its type's copy, the user goes on, and the
    ''' receipt comes out of the copy's printer with the customer and the amount; the receipt is marked printed.
    ''' </summary>
    <Fact>
    Public Sub ΕίσπραξηΤυπώνεταιΣτονΕκτυπωτήΤουΑντιγράφου()
        ΠαράμετροςΕφαρμογής("ΔεκαδικάΠοσοτήτων", 2)
        Dim φάκελος As String = Path.Combine(Path.GetTempPath(), "quamefen-" & Αριθμός)
        Directory.CreateDirectory(φάκελος)
        Environment.SetEnvironmentVariable("PRINT_SPOOL", φάκελος)
        Dim τύπος As Guid = ΤύποςΠαραστατικού("310 Εισπράξεις " & Αριθμός, "ΑΠ" & Αριθμός, 1, Guid.Empty)
        Γραμμή("ΠαραστατικάΠαράμετροιΛεπτΕκτ", "ΠαραστατικάΠαράμετροιGUID, τίτλοςΑντιγράφου, ΑντίγραφοΛεκτικό, ΦόρμαΕκτύπωσης, Εκτυπωτής, Σειρά, ΣεΕκτυπωτή, ΝαΕκτυπωθεί, ΣεEmail, ΣεPdf",
               τύπος, "ΠΡΩΤΟΤΥΠΟ", "ΠΡΩΤΟΤΥΠΟ", "Απόδειξη", "Ταμείου" & Αριθμός, 1, True, True, False, False)
        Dim πελάτηςGUID As Guid = Πελάτης("Πελάτης " & Αριθμός)
        Dim ταμείο As Guid = Γραμμή("ΧρήματαΛογαριασμοί", "Περιγραφή, Ανενεργός", "Ταμείο " & Αριθμός, False)
        Dim id As Guid = Είσπραξη(τύπος, πελάτηςGUID, ταμείο, 80D)
        Χρήστης.Όταν(Of FensaRo.RepX_ΕρώτΕκύπΠαρ)(Sub(διάλογος) ΌλαΤαΣτοιχεία(διάλογος).OfType(Of DevExpress.XtraEditors.SimpleButton)().Single(Function(κ) κ.Text = "Συνέχεια - εκτύπωση").PerformClick())

        Using φόρμα As New Par(Σύνδεση, id, False)
            φόρμα.Show()
            Κουμπί(φόρμα, "ΕκτύπωσηToolStripButton").PerformClick()
        End Using

        Dim εκτυπώσεις = Directory.GetFiles(φάκελος, "Ταμείου" & Αριθμός & "-*.pdf")
        Assert.Equal(1, εκτυπώσεις.Length)
        Dim κείμενο As String = ΚείμενοPDF(εκτυπώσεις(0))
        Assert.Contains("Παραστατικό: ΑΠ" & Αριθμός, κείμενο)
        Assert.Contains("Επωνυμία: Πελάτης " & Αριθμός, κείμενο)
        Assert.Contains("Πληρωτέο: 80", κείμενο)
        Assert.True(CBool(Εκτέλεσε("SELECT Εκτυπωμένο FROM Παραστατικά WHERE id = @p0", id)))
        Assert.DoesNotContain("Δεν εκτυπώθηκε", Χρήστης.Μηνύματα)
    End Sub

    ''' <summary>The text of a PDF, as pdftotext (Debian poppler-utils) reads it.</summary>
    Private Shared Function ΚείμενοPDF(αρχείο As String) As String
        Dim psi As New ProcessStartInfo("pdftotext", "-layout """ & αρχείο & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Using p = Process.Start(psi)
            Dim s = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return s
        End Using
    End Function

End Class
