Imports System.IO

''' <summary>
''' The program's publishing ("Upload έκδοσης", the debug menu) puts its files on the update site's FTP host, and
''' "Λήψη νέας έκδοσης" fetches the updater when the site's list holds a newer program.
''' </summary>
Public Class ΈκδοσηTests
    Inherits ΤοΠρόγραμμα

    Private ReadOnly Τοποθεσία As String = Path.Combine(ΦάκελοςFTP, "httpdocs/Vendor/Applic/prinonia_aade")

    ''' <summary>The user answers a modal window of the program (not a message box) that shows.</summary>
    Private Sub ΚλείσεΔιάλογο(τύπος As Type, απάντηση As DialogResult)
        Dim f = Παράθυρο(τύπος, 120)
        Assert.NotNull(f)
        Assert.True(f IsNot Nothing, String.Join(", ", Στο(Function() Application.OpenForms.Cast(Of Form)().Select(Function(x) x.GetType().Name & ":" & x.Text & ":" & x.Visible).ToArray())))
        Στο(Sub() f.DialogResult = απάντηση)
    End Sub

    <Fact>
    Public Sub Ανεβαίνει_και_κατεβαίνει_μέσω_FTP()
        Directory.CreateDirectory(Τοποθεσία)
        For Each f In Directory.GetFiles(Τοποθεσία) : File.Delete(f) : Next
        ΣτοΤέλος(Sub()
                     For Each f In Directory.GetFiles(Τοποθεσία) : File.Delete(f) : Next
                     File.Delete(Path.Combine(Φάκελος, "zenmetor.upd.exe.deploy"))
                 End Sub)
        Ξεκίνα()

        ' Publishing: the list of the program's files, each to upload, then the question, then the result.
        Στο(Sub() Κύρια.BeginInvoke(New Action(Sub() DirectCast(GetType(zenmetor.xf_main).GetProperty("UploadΈκδοσηςToolStripMenuItem",
            Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Κύρια), ToolStripMenuItem).PerformClick())))
        ' The site holds no list yet: reading it fails (the box says so) and every file is to upload.
        Assert.Contains("NullReferenceException", Απάντησε(DialogResult.OK))
        ΚλείσεΔιάλογο(GetType(FensaRo.f_GridViewDialog), DialogResult.OK)
        Assert.Contains("upload", Απάντησε(DialogResult.Yes))
        ΚλείσεΔιάλογο(GetType(FensaRo.f_GridViewDialog), DialogResult.Cancel)
        ' Each program file of the program's folder is on the site, and so is the list of them.
        Dim πρόγραμμα = Path.GetFileName(Application.ExecutablePath)
        Assert.Equal(File.ReadAllBytes(Application.ExecutablePath), File.ReadAllBytes(Path.Combine(Τοποθεσία, πρόγραμμα & ".deploy")))
        Dim λίστα As New Data.DataSet
        λίστα.ReadXml(Path.Combine(Τοποθεσία, "forDownload.xml.deploy"))
        Assert.Equal(Directory.GetFiles(Φάκελος, "*.exe").Length + Directory.GetFiles(Φάκελος, "*.dll").Length, λίστα.Tables("files").Rows.Count)

        ' A newer program on the site (its list says so) and its updater: the update check fetches the updater.
        λίστα.Tables("files").Select("fileName = '" & πρόγραμμα & "'").Single()("dateModify") = "299912312359"
        λίστα.WriteXml(Path.Combine(Τοποθεσία, "forDownload.xml.deploy"))
        File.WriteAllText(Path.Combine(Τοποθεσία, "zenmetor.upd.exe.deploy"), "updater " & Αριθμός)
        Κλικ("Λήψη νέας έκδοσης")
        Dim ενημέρωση = Path.Combine(Φάκελος, "zenmetor.upd.exe.deploy")
        Assert.True(Περίμενε(Function() File.Exists(ενημέρωση), 60))
        Assert.Equal("updater " & Αριθμός, File.ReadAllText(ενημέρωση))
        ' The window says so.
        Dim μήνυμα = Στο(Function() Στοιχείο(Of Control)(Κύρια, "ληψηΕκδοσηςTextEdit"))
        Assert.True(Περίμενε(Function() Στο(Function() μήνυμα.Visible), 30))
        Assert.Contains("νέα έκδοση", Στο(Function() μήνυμα.Text))
    End Sub

End Class
