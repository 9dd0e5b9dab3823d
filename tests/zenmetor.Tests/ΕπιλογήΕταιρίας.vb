Imports System.IO

''' <summary>
''' Job 1: started with the user's number 0 (no connection on the command line), the program asks for the company among
''' the connections of syndeseis.xml, takes the chosen one's database, and places its window as _params.xml keeps it.
''' </summary>
Public Class ΕπιλογήΕταιρίαςTests
    Inherits ΤοΠρόγραμμα

    <Fact>
    Public Sub Η_επιλεγμένη_σύνδεση_γίνεται_η_βάση_του_προγράμματος()
        Dim συνδέσεις = Path.Combine(Φάκελος, "syndeseis.xml"), παράμετροι = Path.Combine(Φάκελος, "_params.xml")
        ΣτοΤέλος(Sub()
                     File.Delete(συνδέσεις)
                     File.Delete(παράμετροι)
                 End Sub)
        Using ds As New Data.DataSet("dsSyndeseis"), t = ds.Tables.Add("Συνδέσεις")
            t.Columns.Add("id", GetType(Guid)) : t.Columns.Add("Τίτλος") : t.Columns.Add("ConStr") : t.Columns.Add("Ανενεργή", GetType(Boolean)) : t.Columns.Add("prinoniaPath")
            t.Rows.Add(Guid.NewGuid, "Άλλη εταιρία", "Data Source=127.0.0.1,1;Initial Catalog=other;User ID=sa;Password=x", False, "/tmp")
            t.Rows.Add(Guid.NewGuid, "Εταιρία " & Αριθμός, Σύνδεση, False, "/tmp")
            ds.WriteXml(συνδέσεις, Data.XmlWriteMode.WriteSchema)
        End Using
        File.WriteAllText(παράμετροι, "<?xml version=""1.0"" encoding=""utf-8""?><ParamsClass><_winstate>Normal</_winstate>" &
                          "<_top>40</_top><_left>30</_left><_width>900</_width><_height>640</_height></ParamsClass>")

        Εκκίνηση("0")
        Dim επιλογή As Form = Περίμενε(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) TypeOf f Is zenmetor.xf_επιλογηΕταιρίας AndAlso f.IsHandleCreated), 120)
        Assert.NotNull(επιλογή)
        Στο(επιλογή, Function()
                         Dim γραμμές = DirectCast(Στοιχείο(Of DevExpress.XtraGrid.GridControl)(επιλογή, "GridControl1").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                         Assert.Equal(2, γραμμές.RowCount)
                         γραμμές.FocusedRowHandle = 1
                         Return True
                     End Function)
        Πάτα(επιλογή, "_εισοδοςSimpleButton")
        ΠερίμενεΤηνΚύρια()

        Στο(Sub()
                Assert.Equal("Εταιρία " & Αριθμός, CStr(Στοιχείο(Of DevExpress.XtraEditors.TextEdit)(Κύρια, "επωνυμιαTextEdit").EditValue))
                Dim ρυθμίσεις = GetType(zenmetor.xf_main).Assembly.GetType("zenmetor.My.MySettings").GetProperty("Default").GetValue(Nothing)
                Assert.Equal(Σύνδεση, CStr(ρυθμίσεις.GetType().GetProperty("Evteno2ConnectionString").GetValue(ρυθμίσεις)))
                Assert.Equal(New System.Drawing.Rectangle(30, 40, 900, 640), Κύρια.Bounds)
            End Sub)
    End Sub

End Class
