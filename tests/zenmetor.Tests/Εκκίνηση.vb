Imports System.Threading
Imports DevExpress.XtraNavBar

' The program starts as its My.MyApplication starts it: zenmetor.exe's Main runs My.Application.Run with the command
' line the ERP gives it (the company's connection string and the default command), on a thread of its own.
Public Class ΕκκίνησηTests
    Private Shared Function Σύνδεση() As String
        Dim s As String = Environment.GetEnvironmentVariable("EVTENO2_CONNECTION_STRING")
        If String.IsNullOrEmpty(s) Then s = "Data Source=127.0.0.1,1433;Initial Catalog=evteno2;User ID=sa;Password=evteno2"
        Return s
    End Function

    ' Runs fn on the form's thread.
    Private Shared Function Στο(Of T)(f As Form, fn As Func(Of T)) As T
        Return DirectCast(f.Invoke(fn), T)
    End Function

    ' The same while the window has no handle yet: Nothing then.
    Private Shared Function ΑνΥπάρχει(Of T)(f As Form, fn As Func(Of T)) As T
        If f.IsHandleCreated Then Return Στο(f, fn)
        Return Nothing
    End Function

    <Fact>
    Public Sub Ανοίγει_το_xf_main_με_τη_μπάρα_πλοήγησης()
        Dim πρόγραμμα As New Thread(Sub() GetType(zenmetor.xf_main).Assembly.EntryPoint.Invoke(Nothing, {New String() {Σύνδεση(), "POST"}}))
        πρόγραμμα.SetApartmentState(ApartmentState.STA)
        πρόγραμμα.IsBackground = True
        πρόγραμμα.Start()

        ' Waits for the program to have started: Load has taken the company's connection, checked the database and, last,
        ' shown the program's version.
        Dim κύρια As Form = Nothing
        Dim έως = Date.Now.AddMinutes(3)
        While Date.Now < έως
            Thread.Sleep(500)
            Dim f = Application.OpenForms.Cast(Of Form)().OfType(Of zenmetor.xf_main)().FirstOrDefault()
            If f IsNot Nothing AndAlso ΑνΥπάρχει(f, Function() f.Visible AndAlso CStr(DirectCast(f.Controls.Find("εκδοσηButtonEdit", True).Single(), DevExpress.XtraEditors.ButtonEdit).EditValue) Like "Ver.*") Then
                κύρια = f
                Exit While
            End If
        End While
        Assert.NotNull(κύρια)
        Try
            Dim μπάρα = Στο(κύρια, Function() κύρια.Controls.Find("NavBarControl1", True).OfType(Of NavBarControl)().Single())
            Dim ομάδες = Στο(κύρια, Function() μπάρα.Groups.Cast(Of NavBarGroup)().Where(Function(g) g.Visible).Select(Function(g) g.Caption).ToList())
            Assert.Equal({"Αποστολή παραστατικών", "Συνδέσεις", "Πίνακες ΑΑΔΕ", "Σύστημα", "Σύνδεσμοι"}, ομάδες)
            Dim αποστολή = Στο(κύρια, Function() μπάρα.Groups.Cast(Of NavBarGroup)().First().ItemLinks.Cast(Of NavBarItemLink)().Select(Function(l) l.Caption).ToList())
            Assert.Equal({"Προς αποστολή", "Απορρίφθηκαν", "Απεσταλμένα"}, αποστολή)
            Assert.True(Στο(κύρια, Function() μπάρα.Visible))
            ' The company chosen on the command line is shown under the nav bar.
            Assert.Equal("evteno2", Στο(κύρια, Function() CStr(DirectCast(κύρια.Controls.Find("επωνυμιαTextEdit", True).Single(), DevExpress.XtraEditors.TextEdit).EditValue)))
        Finally
            ' Τερματισμός would End the process; the test stops the sender, lets the window go (its tray icon with it)
            ' and leaves the message loop instead.
            κύρια.Invoke(Sub()
                             κύρια.GetType().GetProperty("_εναρξηΔιαβιβασης").SetValue(κύρια, False)
                             ' The sender's last pass may still set the tray icon's picture, which shows a visible icon again.
                             Dim δίσκος = κύρια.GetType().GetProperty("συνδεσηMyDATANotifyIcon", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                             DirectCast(δίσκος.GetValue(κύρια), NotifyIcon).Visible = False
                             κύρια.Dispose()
                             Application.ExitThread()
                         End Sub)
            πρόγραμμα.Join(TimeSpan.FromSeconds(30))
            ' Windows left to the finalizer (the tray's balloon) go while the X connection is still open.
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try
    End Sub
End Class
