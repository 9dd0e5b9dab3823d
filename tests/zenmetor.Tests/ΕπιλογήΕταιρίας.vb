Imports System.IO

''' <summary>
''' Started with the user's number 0 (no connection on the command line), the program asks for the company among
''' the connections of syndeseis.xml, takes the chosen one's database, and places its window as _params.xml keeps it;
''' "Συνδέσεις βάσεων" asks again and restarts the program.
''' </summary>
Public Class ΕπιλογήΕταιρίαςTests
    Inherits ΤοΠρόγραμμα

    ''' <summary>The user picks a row of the company window and enters.</summary>
    Private Sub Επίλεξε(γραμμή As Integer)
        Dim επιλογή As Form = Περίμενε(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) TypeOf f Is zenmetor.xf_επιλογηΕταιρίας AndAlso f.IsHandleCreated), 120)
        Assert.NotNull(επιλογή)
        Στο(επιλογή, Function()
                         Dim γραμμές = DirectCast(Στοιχείο(Of DevExpress.XtraGrid.GridControl)(επιλογή, "GridControl1").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                         Assert.Equal(2, γραμμές.RowCount)
                         γραμμές.FocusedRowHandle = γραμμή
                         Return True
                     End Function)
        Πάτα(επιλογή, "_εισοδοςSimpleButton")
    End Sub

    Private Function ΣύνδεσηΠρογράμματος() As String
        Dim ρυθμίσεις = GetType(zenmetor.xf_main).Assembly.GetType("zenmetor.My.MySettings").GetProperty("Default").GetValue(Nothing)
        Return CStr(ρυθμίσεις.GetType().GetProperty("Evteno2ConnectionString").GetValue(ρυθμίσεις))
    End Function

    <Fact>
    Public Sub Η_επιλεγμένη_σύνδεση_γίνεται_η_βάση_του_προγράμματος()
        Dim συνδέσεις = Path.Combine(Φάκελος, "syndeseis.xml"), παράμετροι = Path.Combine(Φάκελος, "_params.xml")
        Dim άλλη = Σύνδεση & ";Connect Timeout=20"
        ΣτοΤέλος(Sub()
                     File.Delete(συνδέσεις)
                     File.Delete(παράμετροι)
                 End Sub)
        Using ds As New Data.DataSet("dsSyndeseis"), t = ds.Tables.Add("Συνδέσεις")
            t.Columns.Add("id", GetType(Guid)) : t.Columns.Add("Τίτλος") : t.Columns.Add("ConStr") : t.Columns.Add("Ανενεργή", GetType(Boolean)) : t.Columns.Add("prinoniaPath")
            t.Rows.Add(Guid.NewGuid, "Άλλη εταιρία " & Αριθμός, άλλη, False, "/tmp")
            t.Rows.Add(Guid.NewGuid, "Εταιρία " & Αριθμός, Σύνδεση, False, "/tmp")
            ds.WriteXml(συνδέσεις, Data.XmlWriteMode.WriteSchema)
        End Using
        File.WriteAllText(παράμετροι, "<?xml version=""1.0"" encoding=""utf-8""?><ParamsClass><_winstate>Normal</_winstate>" &
                          "<_top>40</_top><_left>30</_left><_width>900</_width><_height>640</_height></ParamsClass>")

        Εκκίνηση("0")
        Επίλεξε(1)
        ΠερίμενεΤηνΚύρια()
        Στο(Sub()
                Assert.Equal("Εταιρία " & Αριθμός, CStr(Στοιχείο(Of DevExpress.XtraEditors.TextEdit)(Κύρια, "επωνυμιαTextEdit").EditValue))
                Assert.Equal(Σύνδεση, ΣύνδεσηΠρογράμματος())
                Assert.Equal(New System.Drawing.Rectangle(30, 40, 900, 640), Κύρια.Bounds)
            End Sub)

        ' Application.Restart starts "mono" from PATH with the process's command line (the runner's here): a script in
        ' its place records it. The restarted zenmetor.exe hands its command line to the running one (single instance)
        ' and ends, so the running program is the one that goes on.
        Dim φάκελοςΣεναρίου = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "restart" & Αριθμός)).FullName
        Dim διαδρομές = Environment.GetEnvironmentVariable("PATH")
        ΣτοΤέλος(Sub()
                     Environment.SetEnvironmentVariable("PATH", διαδρομές)
                     Directory.Delete(φάκελοςΣεναρίου, True)
                 End Sub)
        File.WriteAllText(Path.Combine(φάκελοςΣεναρίου, "mono"), "#!/bin/sh" & vbLf & "printf '%s\n' ""$@"" > """ & φάκελοςΣεναρίου & "/args.txt""" & vbLf)
        Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("chmod", "+x mono") With {.WorkingDirectory = φάκελοςΣεναρίου, .UseShellExecute = False}).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", φάκελοςΣεναρίου & ":" & διαδρομές)

        Κλικ("Συνδέσεις βάσεων")
        Επίλεξε(0)
        Assert.Contains("επανεκκινηθεί", Απάντησε(DialogResult.OK))
        Dim εντολή = Περίμενε(Function() If(File.Exists(Path.Combine(φάκελοςΣεναρίου, "args.txt")), File.ReadAllLines(Path.Combine(φάκελοςΣεναρίου, "args.txt")), Nothing), 30)
        Assert.Equal(Environment.GetCommandLineArgs(), εντολή)
        ' The running program hid its window (closing it only hides it) and works on the chosen company.
        Στο(Sub()
                Assert.False(Κύρια.IsDisposed)
                Assert.Equal(0.0, Κύρια.Opacity)
                Assert.Equal("Άλλη εταιρία " & Αριθμός, CStr(Στοιχείο(Of DevExpress.XtraEditors.TextEdit)(Κύρια, "επωνυμιαTextEdit").EditValue))
                Assert.Equal(άλλη, ΣύνδεσηΠρογράμματος())
            End Sub)
    End Sub

End Class
