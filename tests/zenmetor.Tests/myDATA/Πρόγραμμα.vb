Imports System.Threading

''' <summary>
''' The program as the ERP starts it (zenmetor.exe's Main with the company's connection string and the default command,
''' on a thread of its own), once for the tests of the collection "myDATA"; its myDATA addresses are the stand-in's.
''' </summary>
Public Class ΠρόγραμμαΣεΛειτουργία
    Implements IDisposable

    Public Shared ReadOnly Σύνδεση As String = If(Environment.GetEnvironmentVariable("EVTENO2_CONNECTION_STRING"),
        "Data Source=127.0.0.1,1433;Initial Catalog=evteno2;User ID=sa;Password=evteno2")
    ''' <summary>The stand-in's address for the program's test myDATA setting (myDATAUrlTest).</summary>
    Public Shared ReadOnly ΥπηρεσίαTest As String = If(Environment.GetEnvironmentVariable("MYDATA_TEST_URL"), "http://127.0.0.1:8097/")
    Public Property Κύρια As zenmetor.xf_main
    Private νήμα As Thread

    Public Sub New()
        Ρύθμιση("myDATAUrl", If(Environment.GetEnvironmentVariable("MYDATA_URL"), "http://127.0.0.1:8097/myDATA/"))
        Ρύθμιση("myDATAUrlTest", ΥπηρεσίαTest)
        Ξεκίνα()
    End Sub

    ''' <summary>Starts the program with the command given and waits until Load has checked the database and shown the version.</summary>
    Public Sub Ξεκίνα(Optional εντολή As String = "POST")
        νήμα = New Thread(Sub() GetType(zenmetor.xf_main).Assembly.EntryPoint.Invoke(Nothing, {New String() {Σύνδεση, εντολή}}))
        νήμα.SetApartmentState(ApartmentState.STA)
        νήμα.IsBackground = True
        νήμα.Start()
        ' Under Mono a form hands another thread's Invoke to its own thread only once Load has ended (InvokeRequired);
        ' before that the call would run on this thread, beside Load.
        Κύρια = Περίμενε(Function()
                             Try
                                 Return Application.OpenForms.Cast(Of Form)().OfType(Of zenmetor.xf_main)().FirstOrDefault(
                                     Function(f) f.IsHandleCreated AndAlso f.InvokeRequired AndAlso CBool(f.Invoke(Function() f.Visible AndAlso
                                         CStr(Στοιχείο(Of DevExpress.XtraEditors.ButtonEdit)(f, "εκδοσηButtonEdit").EditValue) Like "Ver.*")))
                             Catch ex As InvalidOperationException
                                 ' The starting program changed its forms as they were looked at: look again.
                                 Return Nothing
                             End Try
                         End Function, 180)
        ' Mono's WindowsFormsSynchronizationContext posts to one control of the first thread that used it; a run started
        ' again in this process gets a control of its own thread, as a process of its own would (its workers' ends post).
        Στο(Sub()
                Dim έλεγχος As New Control
                έλεγχος.CreateControl()
                GetType(WindowsFormsSynchronizationContext).GetField("invoke_control", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)?.SetValue(Nothing, έλεγχος)
            End Sub)
    End Sub

    ''' <summary>A setting of the program (its My.Settings).</summary>
    Public Shared Sub Ρύθμιση(όνομα As String, τιμή As Object)
        Dim t = GetType(zenmetor.xf_main).Assembly.GetType("zenmetor.My.MySettings")
        CType(t.GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)(όνομα) = τιμή
    End Sub

    ''' <summary>Runs fn on the program's thread.</summary>
    Public Function Στο(Of T)(fn As Func(Of T)) As T
        Return DirectCast(Κύρια.Invoke(fn), T)
    End Function

    Public Sub Στο(ενέργεια As Action)
        Κύρια.Invoke(ενέργεια)
    End Sub

    ''' <summary>A control of a form by its designer name.</summary>
    Public Shared Function Στοιχείο(Of T As Control)(φόρμα As Control, όνομα As String) As T
        Return DirectCast(φόρμα.Controls.Find(όνομα, True).Single(), T)
    End Function

    ''' <summary>A field of a form (the designer's controls and components) by its name.</summary>
    Public Shared Function Πεδίο(Of T)(φόρμα As Object, όνομα As String) As T
        Dim τύπος = φόρμα.GetType()
        While τύπος IsNot Nothing
            Dim f = τύπος.GetField(όνομα, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
            If f IsNot Nothing Then Return DirectCast(f.GetValue(φόρμα), T)
            Dim p = τύπος.GetProperty(όνομα, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return DirectCast(p.GetValue(φόρμα), T)
            τύπος = τύπος.BaseType
        End While
        Throw New MissingMemberException(φόρμα.GetType().Name, όνομα)
    End Function

    ''' <summary>Waits (up to the seconds given) for a value that is not Nothing/False.</summary>
    Public Shared Function Περίμενε(Of T)(fn As Func(Of T), Optional δευτερόλεπτα As Integer = 60) As T
        Dim έως = Date.Now.AddSeconds(δευτερόλεπτα)
        Do
            Dim τιμή = fn()
            If τιμή IsNot Nothing AndAlso Not (TypeOf τιμή Is Boolean AndAlso Not CBool(CObj(τιμή))) Then Return τιμή
            If Date.Now > έως Then Throw New TimeoutException("Δεν έγινε σε " & δευτερόλεπτα & " δευτερόλεπτα. Ανοιχτά: " &
                String.Join(", ", Application.OpenForms.Cast(Of Form)().ToList().Select(Function(f) f.GetType().Name & " '" & f.Text & "'")))
            Thread.Sleep(250)
        Loop
    End Function

    ''' <summary>
    ''' The user answers the message box that the program shows next (its text is returned), after it appears.
    ''' </summary>
    Public Function Απάντησε(απάντηση As DialogResult, Optional δευτερόλεπτα As Integer = 60) As String
        Dim κουτί = Περίμενε(Function() Application.OpenForms.Cast(Of Form)().ToList().FirstOrDefault(
                                 Function(f) f.GetType().Name.Contains("MessageBox") AndAlso f.Visible), δευτερόλεπτα)
        Return CStr(κουτί.Invoke(Function()
                                     ' Mono's message box draws its text, which it keeps in a field of its own.
                                     Dim κείμενο = String.Join(" ", κουτί.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                                         Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(κουτί))).Concat({κουτί.Text}))
                                     κουτί.DialogResult = απάντηση
                                     Return κείμενο
                                 End Function))
    End Function

    ''' <summary>The user types into the input box of the title given (Interaction.InputBox) and presses OK.</summary>
    Public Sub ΓράψεΣτοΠλαίσιο(τίτλος As String, κείμενο As String)
        Dim πλαίσιο = Περίμενε(Function() Application.OpenForms.Cast(Of Form)().ToList().FirstOrDefault(
                                   Function(f) f.Text = τίτλος AndAlso f.Visible AndAlso f.Controls.OfType(Of TextBox)().Any()))
        πλαίσιο.Invoke(Sub()
                           πλαίσιο.Controls.OfType(Of TextBox)().First().Text = κείμενο
                           πλαίσιο.Controls.OfType(Of Button)().First(Function(b) b.DialogResult = DialogResult.OK OrElse b.Text = "OK").PerformClick()
                       End Sub)
    End Sub

    ''' <summary>The user clicks a link of the nav bar (by its caption), on the program's thread without waiting for it.</summary>
    Public Sub ΠάτησεΣύνδεσμο(λεζάντα As String)
        Dim μπάρα = Στο(Function() Στοιχείο(Of DevExpress.XtraNavBar.NavBarControl)(Κύρια, "NavBarControl1"))
        Κύρια.BeginInvoke(New Action(Sub()
                                         ' The user opens the item's group (its header) and clicks the link shown in it.
                                         Dim σύνδεσμος = μπάρα.Groups.Cast(Of DevExpress.XtraNavBar.NavBarGroup)().Where(Function(g) g.Visible).
                                             SelectMany(Function(g) g.ItemLinks.Cast(Of DevExpress.XtraNavBar.NavBarItemLink)()).
                                             First(Function(l) l.Caption = λεζάντα AndAlso l.Visible)
                                         σύνδεσμος.Group.Expanded = True
                                         Dim δεσμός = μπάρα.ShownControls.OfType(Of LinkLabel)().First(Function(l) l.Tag Is σύνδεσμος)
                                         μπάρα.PerformClick(CType(δεσμός.Tag, DevExpress.XtraNavBar.NavBarItemLink))
                                     End Sub))
    End Sub

    ''' <summary>The open MDI child of the main form with the caption given.</summary>
    Public Function Παράθυρο(λεζάντα As String, Optional δευτερόλεπτα As Integer = 60) As Form
        Return Περίμενε(Function() Στο(Function() Κύρια.MdiChildren.FirstOrDefault(Function(f) f.Text = λεζάντα AndAlso f.Visible)), δευτερόλεπτα)
    End Function

    ''' <summary>Τερματισμός would End the process: the sender stops, the window goes (its tray icon with it), the loop ends.</summary>
    Public Sub Σταμάτα()
        If Κύρια Is Nothing Then Return
        Κύρια.Invoke(Sub()
                         Κύρια.GetType().GetProperty("_εναρξηΔιαβιβασης").SetValue(Κύρια, False)
                         Πεδίο(Of NotifyIcon)(Κύρια, "συνδεσηMyDATANotifyIcon").Visible = False
                         Κύρια.Dispose()
                         Application.ExitThread()
                     End Sub)
        νήμα.Join(TimeSpan.FromSeconds(30))
        ' The single-instance listener of the ended run may still take a connection for a while (Mono closes its socket
        ' late): the next start would hand its command line to it and return. A connection that sends nothing ends it.
        Dim αγωγός = Environment.UserName & GetType(zenmetor.xf_main).Assembly.ManifestModule.ModuleVersionId.ToString("N").Substring(0, 10)
        For φορά = 1 To 50
            Using πελάτης As New IO.Pipes.NamedPipeClientStream(".", αγωγός, IO.Pipes.PipeDirection.Out)
                Try
                    πελάτης.Connect(200)
                Catch ex As Exception When TypeOf ex Is TimeoutException OrElse TypeOf ex Is IO.IOException
                    Exit For
                End Try
            End Using
            Thread.Sleep(100)
        Next
        Κύρια = Nothing
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Σταμάτα()
    End Sub
End Class

<CollectionDefinition("myDATA")>
Public Class ΣυλλογήMyDATA
    Implements ICollectionFixture(Of ΠρόγραμμαΣεΛειτουργία)
End Class
