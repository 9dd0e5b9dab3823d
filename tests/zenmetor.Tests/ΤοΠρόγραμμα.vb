Imports System.Data.SqlClient
Imports System.Threading
Imports DevExpress.XtraNavBar

''' <summary>
''' The program as its user has it: zenmetor.exe's Main (My.MyApplication) runs on a thread of its own with the command
''' line the ERP gives it, and each test works xf_main's nav bar, menus and windows on that thread; the program stops
''' when the test ends. The database is the SQL Server stand-in's evteno2.
''' </summary>
Public MustInherit Class ΤοΠρόγραμμα
    Implements IDisposable

    Protected Shared ReadOnly Σύνδεση As String = If(Environment.GetEnvironmentVariable("EVTENO2_CONNECTION_STRING"),
        "Data Source=127.0.0.1,1433;Initial Catalog=evteno2;User ID=sa;Password=evteno2")
    ''' <summary>The program's folder (My.Application.Info.DirectoryPath: the process's entry assembly's, here the runner's).</summary>
    Protected Shared ReadOnly Φάκελος As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location)
    Protected ReadOnly Αριθμός As String = (Guid.NewGuid().GetHashCode() And &HFFFFFF).ToString("00000000")
    Protected Κύρια As zenmetor.xf_main
    Private πρόγραμμα As Thread
    Private ReadOnly Καθαρισμός As New List(Of Action)

    ''' <summary>Starts the program with the command line (the connection string and POST when none is given).</summary>
    Protected Sub Εκκίνηση(ParamArray γραμμήΕντολών() As String)
        If γραμμήΕντολών.Length = 0 Then γραμμήΕντολών = {Σύνδεση, "POST"}
        ' The settings the start writes into zenmetor.exe.config: the update site is 006's FTP host.
        Ρύθμισε("UpdatesFtpUrl", ΔιεύθυνσηFTP)
        Ρύθμισε("UpdatesFtpUserName", "<FTP_USER>")
        Ρύθμισε("UpdatesFtpPassword", "<FTP_PASSWORD>")
        πρόγραμμα = New Thread(Sub() GetType(zenmetor.xf_main).Assembly.EntryPoint.Invoke(Nothing, {γραμμήΕντολών}))
        πρόγραμμα.SetApartmentState(ApartmentState.STA)
        πρόγραμμα.IsBackground = True
        πρόγραμμα.Start()
    End Sub

    ''' <summary>Starts the program and waits for its main window.</summary>
    Protected Sub Ξεκίνα(ParamArray γραμμήΕντολών() As String)
        Εκκίνηση(γραμμήΕντολών)
        ΠερίμενεΤηνΚύρια()
    End Sub

    Protected Sub ΠερίμενεΤηνΚύρια()
        ' Load has chosen the company, checked the database and shown the program's version. Under Mono a form hands
        ' another thread's Invoke to its own thread only once Load has ended (InvokeRequired); before, it runs beside Load.
        Κύρια = Περίμενε(Function()
                              Dim f = Application.OpenForms.Cast(Of Form)().OfType(Of zenmetor.xf_main)().FirstOrDefault()
                              If f Is Nothing OrElse Not f.IsHandleCreated OrElse Not f.InvokeRequired Then Return Nothing
                              Return If(Στο(f, Function() f.Visible AndAlso CStr(Στοιχείο(Of DevExpress.XtraEditors.ButtonEdit)(f, "εκδοσηButtonEdit").EditValue) Like "Ver.*"), f, Nothing)
                          End Function, 180)
        Assert.NotNull(Κύρια)
    End Sub

    Protected Shared ReadOnly ΔιεύθυνσηFTP As String = If(Environment.GetEnvironmentVariable("UPDATES_FTP_URL"), "ftp://127.0.0.1:2121/").TrimEnd("/"c)
    Protected Shared ReadOnly ΦάκελοςFTP As String = If(Environment.GetEnvironmentVariable("UPDATES_ROOT"), "/tmp/fensaro-updates")

    ''' <summary>A setting of the program (My.Settings), as its configuration file gives it.</summary>
    Protected Shared Sub Ρύθμισε(όνομα As String, τιμή As String)
        Dim ρυθμίσεις = GetType(zenmetor.xf_main).Assembly.GetType("zenmetor.My.MySettings").GetProperty("Default").GetValue(Nothing)
        ρυθμίσεις.GetType().GetProperty("Item", {GetType(String)}).SetValue(ρυθμίσεις, τιμή, {όνομα})
    End Sub

    ''' <summary>Waits until fn gives something (polled every half second).</summary>
    Protected Shared Function Περίμενε(Of T)(fn As Func(Of T), Optional δευτερόλεπτα As Integer = 60) As T
        Dim έως = Date.Now.AddSeconds(δευτερόλεπτα)
        Do
            Dim τιμή = fn()
            If τιμή IsNot Nothing AndAlso Not τιμή.Equals(False) Then Return τιμή
            Thread.Sleep(500)
        Loop While Date.Now < έως
        Return Nothing
    End Function

    ''' <summary>Runs fn on the program's thread.</summary>
    Protected Shared Function Στο(Of T)(f As Form, fn As Func(Of T)) As T
        Return DirectCast(f.Invoke(fn), T)
    End Function

    Protected Function Στο(Of T)(fn As Func(Of T)) As T
        Return Στο(Κύρια, fn)
    End Function

    Protected Sub Στο(ενέργεια As Action)
        Κύρια.Invoke(ενέργεια)
    End Sub

    ''' <summary>The user clicks a link of xf_main's nav bar (the debug-only ones too, which the debugger shows).</summary>
    Protected Sub Κλικ(λεζάντα As String)
        Κύρια.BeginInvoke(New Action(Sub()
                                         Dim μπάρα = Στοιχείο(Of NavBarControl)(Κύρια, "NavBarControl1")
                                         Dim σύνδεσμος = μπάρα.Groups.Cast(Of NavBarGroup)().SelectMany(Function(g) g.ItemLinks.Cast(Of NavBarItemLink)()).
                                             First(Function(l) l.Caption = λεζάντα)
                                         μπάρα.PerformClick(σύνδεσμος)
                                     End Sub))
    End Sub

    ''' <summary>The user clicks a button of a window (a question it asks is answered with Απάντησε).</summary>
    Protected Sub Πάτα(φόρμα As Form, όνομα As String)
        φόρμα.BeginInvoke(New Action(Sub() Στοιχείο(Of Control)(φόρμα, όνομα).GetType().GetMethod("PerformClick").Invoke(Στοιχείο(Of Control)(φόρμα, όνομα), Nothing)))
    End Sub

    ''' <summary>An open window of the program, by type, once it shows.</summary>
    Protected Function Παράθυρο(τύπος As Type, Optional δευτερόλεπτα As Integer = 60) As Form
        Return Περίμενε(Function() Στο(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) τύπος.IsInstanceOfType(f) AndAlso f.Visible)), δευτερόλεπτα)
    End Function

    ''' <summary>A control of a form by its name, as the user finds it on the screen.</summary>
    Protected Shared Function Στοιχείο(Of T As Control)(φόρμα As Form, όνομα As String) As T
        Return DirectCast(φόρμα.Controls.Find(όνομα, True).First(), T)
    End Function

    ''' <summary>
    ''' The user answers the next message box the program shows (while its own loop runs) and gets its text.
    ''' </summary>
    Protected Function Απάντησε(απάντηση As DialogResult, Optional δευτερόλεπτα As Integer = 60) As String
        Return Περίμενε(Function() Στο(Function()
                                           For Each φόρμα As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                               If φόρμα.Modal AndAlso φόρμα.GetType().Name.Contains("MessageBox") Then
                                                   ' Mono's message box paints its text, which it keeps in a field.
                                                   Dim πεδίο = φόρμα.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                                   Dim κείμενο = φόρμα.Text & ": " & If(πεδίο Is Nothing, "", CStr(πεδίο.GetValue(φόρμα)))
                                                   φόρμα.DialogResult = απάντηση
                                                   Return κείμενο
                                               End If
                                           Next
                                           Return Nothing
                                       End Function), δευτερόλεπτα)
    End Function

    ''' <summary>Runs one statement with parameters @p0, @p1, ... and returns its first value.</summary>
    Protected Shared Function Εκτέλεσε(sql As String, ParamArray τιμές() As Object) As Object
        Using cn As New SqlConnection(Σύνδεση), cmd As New SqlCommand(sql, cn)
            For i As Integer = 0 To τιμές.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(τιμές(i), DBNull.Value))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Inserts a row (values as @p0...) and deletes it by id when the test ends.</summary>
    Protected Function Γραμμή(πίνακας As String, στήλες As String, ParamArray τιμές() As Object) As Guid
        Dim id As Guid = Guid.NewGuid()
        Dim όλες As New List(Of Object) From {id}
        όλες.AddRange(τιμές)
        Dim θέσεις As String = String.Join(", ", Enumerable.Range(0, όλες.Count).Select(Function(i) "@p" & i))
        Εκτέλεσε(String.Format("INSERT INTO {0} (id, {1}) VALUES ({2})", πίνακας, στήλες, θέσεις), όλες.ToArray())
        ΣτοΤέλος(Sub() Εκτέλεσε(String.Format("DELETE FROM {0} WHERE id = @p0", πίνακας), id))
        Return id
    End Function

    Protected Sub ΣτοΤέλος(ενέργεια As Action)
        Καθαρισμός.Add(ενέργεια)
    End Sub

    ''' <summary>
    ''' Τερματισμός would End the process: the test stops the sender, lets the window go (its tray icon with it) and
    ''' leaves the program's message loop instead.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Κύρια IsNot Nothing Then
                Κύρια.Invoke(Sub()
                                 For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot Κύρια AndAlso x.Modal).ToList()
                                     f.DialogResult = DialogResult.Cancel
                                 Next
                                 Κύρια._εναρξηΔιαβιβασης = False
                                 Dim δίσκος = GetType(zenmetor.xf_main).GetProperty("συνδεσηMyDATANotifyIcon", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                 DirectCast(δίσκος.GetValue(Κύρια), NotifyIcon).Visible = False
                                 Κύρια.Dispose()
                                 Application.ExitThread()
                             End Sub)
                πρόγραμμα.Join(TimeSpan.FromSeconds(30))
                GC.Collect()
                GC.WaitForPendingFinalizers()
            End If
        Finally
            For Each ενέργεια In Enumerable.Reverse(Καθαρισμός)
                ενέργεια()
            Next
        End Try
    End Sub

End Class
