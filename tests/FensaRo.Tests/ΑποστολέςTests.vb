Imports FensaRo

''' <summary>E-mail to the SMTP sink and the program's update from (and publishing to) the local update hosts.</summary>
Public Class ΑποστολέςTests

    Private Shared Function Περιβάλλον(ByVal όνομα As String, ByVal αλλιώς As String) As String
        Dim s = Environment.GetEnvironmentVariable(όνομα)
        Return If(String.IsNullOrEmpty(s), αλλιώς, s)
    End Function

    ''' <summary>The raw message the SMTP sink kept whose text holds the token (Nothing while none has come).</summary>
    Friend Shared Function ΜήνυμαΜε(ByVal σήμα As String) As String
        Dim φάκελος = Path.Combine(Περιβάλλον("SMTP_SINK_MAILDIR", "/tmp/fensaro-smtp-sink"), "new")
        Dim μηνύματα As String() = {}
        ΠερίμενεΜέχρι(Function()
                          μηνύματα = If(Directory.Exists(φάκελος), Directory.GetFiles(φάκελος).Select(Function(f) File.ReadAllText(f)).Where(Function(t) t.Contains(σήμα)).ToArray, {})
                          Return μηνύματα.Length > 0
                      End Function)
        Return μηνύματα.FirstOrDefault
    End Function

    ''' <summary>The mail settings of AppParams point at the SMTP sink on this machine.</summary>
    Friend Shared Sub ΡυθμίσειςEmail()
        Sql("UPDATE AppParams SET email_serverSMTP = '127.0.0.1', email_user = 'grafeio@example.org', email_password = 'kodikos', email_enableSSL = 0")
    End Sub

    ''' <summary>
    ''' e_mail reads server, user and SSL from AppParams and sends an HTML message with its attachment; emailer sends
    ''' plain text to the server it is given.
    ''' </summary>
    <Fact>
    Public Sub Email_ΑπόΤιςΡυθμίσειςΤηςΒάσηςΣτονΔιακομιστή()
        ΡυθμίσειςEmail()
        Dim σήμα = Guid.NewGuid.ToString("N")
        Dim συνημμένο = Path.Combine(ΝέοςΦάκελος(), "τιμολόγιο.txt")
        File.WriteAllText(συνημμένο, "γραμμή " & σήμα)
        Using m As New e_mail(ConnStr)
            m._emailΠαραλήπτη = "pelatis@example.org"
            m._θεμα = "Τιμολόγιο " & σήμα
            m._Μηνυμα = "<p>Καλημέρα σας</p>"
            m._αρχειο = συνημμένο
            Assert.True(m.στειλεΤώρα())
        End Using
        Dim μήνυμα = ΜήνυμαΜε(σήμα)
        Assert.NotNull(μήνυμα)
        Assert.Contains("From: grafeio@example.org", μήνυμα)
        Assert.Contains("To: pelatis@example.org", μήνυμα)
        Assert.Contains("text/html", μήνυμα)
        Assert.Contains(Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("γραμμή " & σήμα)).Substring(0, 20), μήνυμα.Replace(vbCrLf, "").Replace(vbLf, ""))
        ' The SSL setting left empty, as the schema ships it, sends without SSL.
        Sql("UPDATE AppParams SET email_enableSSL = NULL")
        Using m As New e_mail(ConnStr)
            m._emailΠαραλήπτη = "pelatis@example.org"
            m._θεμα = "Τιμολόγιο"
            m._Μηνυμα = "<p>Καλημέρα σας</p>"
            m._αρχειο = συνημμένο
            Assert.True(m.στειλεΤώρα())
        End Using

        Dim σήμα2 = Guid.NewGuid.ToString("N")
        Using e As New emailer
            Assert.True(e.Στειλε_email("127.0.0.1", "grafeio@example.org", "kodikos", "logistirio@example.org", "Report " & σήμα2, "Hello", "", 587, False, "Grafeio"))
            Assert.False(e.Στειλε_email("127.0.0.1", "grafeio@example.org", "kodikos", "logistirio@example.org", "x", "y", "/δεν/υπάρχει.pdf", 587, False))
        End Using
        Dim μήνυμα2 = ΜήνυμαΜε(σήμα2)
        Assert.Contains("To: logistirio@example.org", μήνυμα2)
        Assert.Contains("Grafeio", μήνυμα2)
    End Sub

    ''' <summary>
    ''' Publishing: the program's files are listed with their dates, the user confirms the list and the upload, and
    ''' each file goes by FTP as name.deploy with the list as forDownload.xml.deploy. Updating: a program whose file
    ''' is older than the list's downloads that file's .deploy beside it, dated as the list says.
    ''' </summary>
    <Fact>
    Public Sub Ενημέρωση_ΑνέβασμαΚαιΛήψη()
        Ρύθμιση("UpdatesHttpUrl", Περιβάλλον("UPDATES_HTTP_URL", "http://127.0.0.1:8808/"))
        Ρύθμιση("UpdatesFtpUrl", Περιβάλλον("UPDATES_FTP_URL", "ftp://127.0.0.1:2121/"))
        Dim προϊόν = LCase(Application.ProductName)
        Dim site = Path.Combine(Περιβάλλον("UPDATES_ROOT", "/tmp/fensaro-updates"), προϊόν)
        If Directory.Exists(site) Then Directory.Delete(site, True)
        Directory.CreateDirectory(site)
        Dim όνομα = "Ενημέρωση" & Guid.NewGuid.ToString("N").Substring(0, 6) & ".dll"
        Dim αρχείο = Path.Combine(ΦάκελοςΠρογράμματος, όνομα)
        File.WriteAllText(αρχείο, "έκδοση 2")
        Dim πότε = New Date(2023, 5, 6, 7, 8, 0)
        File.SetLastWriteTime(αρχείο, πότε)
        Dim μηνύματα As New ΜηνύματαΠουΕμφανίστηκαν
        Try
            Dim κατάσταση As String = Nothing
            ΌτανΑνοίξει(Of f_GridViewDialog)(Sub(d)
                                                 ΌτανΑνοίξει(Of f_GridViewDialog)(Sub(d2)
                                                                                      Dim gv = d2.GridView1
                                                                                      κατάσταση = CStr(gv.GetRowCellValue(Enumerable.Range(0, gv.RowCount).First(Function(i) CStr(gv.GetRowCellValue(i, "fileName")) = όνομα), "status"))
                                                                                      CType(Όλα(d2).Single(Function(c) c.Name = "ΟΚSimpleButton"), Button).PerformClick()
                                                                                  End Sub)
                                                 ΌτανΑνοίξει(Function(m) m.GetType.Name = "MessageBoxForm" AndAlso Όλα(m).OfType(Of Button).Any(Function(b) b.Text.Replace("&", "") = "Yes"), Sub(m) ΚάνεΚλικ(m, "Yes"))
                                                 CType(Όλα(d).Single(Function(c) c.Name = "ΟΚSimpleButton"), Button).PerformClick()
                                             End Sub)
            Using u As New UpdateProgramm
                u.ανέβασμαDeploys()
            End Using
            Assert.Equal("uploaded", κατάσταση)
            Assert.Equal("έκδοση 2", File.ReadAllText(Path.Combine(site, όνομα & ".deploy")))
            Dim λίστα As New DataSet
            λίστα.ReadXml(Path.Combine(site, "forDownload.xml.deploy"))
            Dim γραμμή = λίστα.Tables("files").Select().Single(Function(r) CStr(r("fileName")) = όνομα)
            Assert.Equal("202305060708", γραμμή("dateModify"))

            File.SetLastWriteTime(αρχείο, πότε.AddDays(-3))
            Using u As New UpdateProgramm
                u.ληψηDeploys(True)
            End Using
            Assert.Equal("έκδοση 2", File.ReadAllText(αρχείο & ".deploy"))
            Assert.Equal(πότε, File.GetLastWriteTime(αρχείο & ".deploy"))
            Assert.False(File.Exists(Path.Combine(ΦάκελοςΠρογράμματος, "FensaRo.Tests.dll.deploy")))

            ' A site with no list offers nothing.
            Ρύθμιση("UpdatesHttpUrl", Περιβάλλον("UPDATES_HTTP_URL", "http://127.0.0.1:8808/") & "όχι/")
            Using u As New UpdateProgramm
                u.ληψηDeploys(False)
            End Using
        Finally
            μηνύματα.Dispose()
            File.Delete(αρχείο)
            File.Delete(αρχείο & ".deploy")
        End Try
    End Sub
End Class
