Imports System.IO

''' <summary>The ERP starts the program with a document, the company's connection string and POST.</summary>
Public Class ΓραμμήΕντολώνTests
    Inherits Εταιρεία

    Public Sub New(πρόγραμμα As ΠρόγραμμαΣεΛειτουργία)
        MyBase.New(πρόγραμμα)
    End Sub

    <Fact>
    Public Sub Στέλνει_το_παραστατικό_και_τελειώνει()
        Dim τιμολόγιο = Παραστατικό(ΣειράΥπηρεσιών, 7, Πελάτης, Date.Today, (Υπηρεσία, 1D, 200D))
        ' The program's configuration (beside it) takes the stand-in's addresses, as scripts/start.sh writes them.
        Dim exe = GetType(zenmetor.xf_main).Assembly.Location
        Dim ρυθμίσεις = File.ReadAllText(exe & ".config")
        File.WriteAllText(exe & ".config", ρυθμίσεις.
            Replace("<value>https://mydatapi.aade.gr/myDATA/</value>", "<value>" & If(Environment.GetEnvironmentVariable("MYDATA_URL"), "http://127.0.0.1:8097/myDATA/") & "</value>").
            Replace("<value>https://mydataapidev.aade.gr/</value>", "<value>" & ΠρόγραμμαΣεΛειτουργία.ΥπηρεσίαTest & "</value>"))
        Dim εκκίνηση As New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}"" POST", exe, τιμολόγιο, Σύνδεση)) With {.UseShellExecute = False}
        εκκίνηση.EnvironmentVariables("MONO_IOMAP") = "all"
        ' The program is not running (a second instance would hand its command line to the first).
        Πρόγραμμα.Σταμάτα()
        Try
            Using πρόγραμμα = Process.Start(εκκίνηση)
                ' It sends, shows that the work is done for a few seconds and ends, without its main window.
                Assert.True(πρόγραμμα.WaitForExit(120000))
            End Using
        Finally
            Πρόγραμμα.Ξεκίνα()
        End Try
        Dim log = Πίνακας("SELECT StatusCode, InvoiceMark, postXML FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0", τιμολόγιο)
        Assert.Equal(1, log.Rows.Count)
        Assert.Equal("Success", log.Rows(0)("StatusCode"))
        Assert.StartsWith("4", CStr(log.Rows(0)("InvoiceMark")))
        Assert.Contains("<invoiceType>2.1</invoiceType>", CStr(log.Rows(0)("postXML")))
    End Sub
End Class
