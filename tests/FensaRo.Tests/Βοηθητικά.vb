Imports System.Data.SqlClient

''' <summary>
''' What the tests share: the database of the SQL Server stand-in, the program's settings, and a user's hand on
''' the dialogs the code opens (a timer on the test's thread acts on a form once it is shown).
''' </summary>
Public Module Βοηθητικά

    Public ReadOnly Property ConnStr As String
        Get
            Dim s = Environment.GetEnvironmentVariable("EVTENO2_CONNECTION_STRING")
            Return If(String.IsNullOrEmpty(s), "Data Source=127.0.0.1,1433;Initial Catalog=evteno2;User ID=sa;Password=evteno2", s)
        End Get
    End Property

    ''' <summary>Runs SQL with @p0, @p1... and returns the first value.</summary>
    Public Function Sql(ByVal εντολή As String, ParamArray τιμές() As Object) As Object
        Using cn As New SqlConnection(ConnStr), cmd As New SqlCommand(εντολή, cn)
            For i = 0 To τιμές.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(τιμές(i), DBNull.Value))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>The program's folder (My.Application.Info.DirectoryPath of the code under test).</summary>
    Public ReadOnly Property ΦάκελοςΠρογράμματος As String
        Get
            Return Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location)
        End Get
    End Property

    ''' <summary>Sets one of 006's settings, as the program's configuration file would.</summary>
    Public Sub Ρύθμιση(ByVal όνομα As String, ByVal τιμή As Object)
        Dim t = GetType(FensaRo.RepX).Assembly.GetType("FensaRo.My.MySettings")
        Dim s = CType(t.GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        s(όνομα) = τιμή
    End Sub

    ''' <summary>
    ''' Acts once on the first open form that meets the condition, from a timer on this thread (so it also runs
    ''' inside a modal dialog's loop).
    ''' </summary>
    Public Sub ΌτανΑνοίξει(ByVal συνθήκη As Func(Of Form, Boolean), ByVal ενέργεια As Action(Of Form))
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.Visible AndAlso συνθήκη(f) Then
                                       t.Stop()
                                       t.Dispose()
                                       ενέργεια(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    Public Sub ΌτανΑνοίξει(Of T As Form)(ByVal ενέργεια As Action(Of T))
        ΌτανΑνοίξει(Function(f) TypeOf f Is T, Sub(f) ενέργεια(CType(f, T)))
    End Sub

    ''' <summary>Presses a key on a form as the keyboard does, through the form's own key handlers.</summary>
    Public Sub Πάτα(ByVal f As Control, ByVal πλήκτρο As Keys)
        Dim m = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        m.Invoke(f, {New KeyEventArgs(πλήκτρο)})
    End Sub

    ''' <summary>Clicks the button of a message box (or any form) that shows this text.</summary>
    Public Sub ΚάνεΚλικ(ByVal f As Form, ByVal κείμενο As String)
        Dim b = Όλα(f).OfType(Of Button).First(Function(x) x.Text.Replace("&", "") = κείμενο)
        b.PerformClick()
    End Sub

    Public Function Όλα(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Όλα(x)))
    End Function

    ''' <summary>Runs the UI until the condition holds (or ten seconds pass).</summary>
    Public Sub ΠερίμενεΜέχρι(ByVal συνθήκη As Func(Of Boolean))
        Dim τέλος = Date.Now.AddSeconds(10)
        Do Until συνθήκη() OrElse Date.Now > τέλος
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>The text of a PDF, as pdftotext (Debian poppler-utils) reads it.</summary>
    Public Function ΚείμενοPDF(ByVal αρχείο As String) As String
        Dim psi As New ProcessStartInfo("pdftotext", "-layout """ & αρχείο & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Using p = Process.Start(psi)
            Dim s = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return s
        End Using
    End Function

    ''' <summary>A new empty folder under the temporary folder.</summary>
    Public Function ΝέοςΦάκελος() As String
        Dim d = Path.Combine(Path.GetTempPath(), "fensaro-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>
    ''' A document with one line, its trader and its document type with the given copies (label, printer):
    ''' the data a printed document is made from. Returns the document's id.
    ''' </summary>
    Public Function ΝέοΠαραστατικό(ByVal παραστατικό As String, ParamArray αντίγραφα() As String) As Guid
        Dim id = Guid.NewGuid, τύπος = Guid.NewGuid, συναλ = Guid.NewGuid
        Sql("INSERT INTO ΠαραστατικάΠαράμετροι (id, Περιγραφή) VALUES (@p0, @p1)", τύπος, "Τιμολόγιο " & παραστατικό)
        Sql("INSERT INTO Συναλλασσόμενοι (id, Κωδικός, Επωνυμία, email) VALUES (@p0, @p1, @p2, @p3)", συναλ, "Σ" & παραστατικό, "Παπαδόπουλος " & παραστατικό, "pelatis@example.org")
        Sql("INSERT INTO Παραστατικά (id, Παραστατικό, ΗμερομηνίαΠαραστατικού, ΚωδικόςΠαραστατικούGUID, ΣυναλλασσόμενοςGUID, Εκτυπωμένο) VALUES (@p0, @p1, @p2, @p3, @p4, 0)", id, παραστατικό, New Date(2024, 3, 15), τύπος, συναλ)
        Sql("INSERT INTO ΚινήσειςΕιδών (ΠαραστατικόGUID, Σειρά, ΚωδικόςΕίδους, ΠεριγραφήΕίδους, Ποσότητα, Τιμή, Αξία) VALUES (@p0, 1, 'Ε1', @p1, 2, 10, 20)", id, "Καρέκλα " & παραστατικό)
        For i = 0 To αντίγραφα.Length - 1 Step 2
            Sql("INSERT INTO ΠαραστατικάΠαράμετροιΛεπτΕκτ (ΠαραστατικάΠαράμετροιGUID, τίτλοςΑντιγράφου, ΑντίγραφοΛεκτικό, ΦόρμαΕκτύπωσης, Εκτυπωτής, Σειρά, ΣεΕκτυπωτή, ΝαΕκτυπωθεί, ΣεEmail, ΣεPdf) VALUES (@p0, @p1, @p1, 'Τιμολόγιο', @p2, @p3, 1, 1, 0, 0)", τύπος, αντίγραφα(i), αντίγραφα(i + 1), i)
        Next
        Return id
    End Function
End Module

''' <summary>
''' Watches for message boxes while a job runs (until disposed): each is answered with its first button and its text
''' kept, so a test can show what went wrong instead of hanging on it.
''' </summary>
Public Class ΜηνύματαΠουΕμφανίστηκαν
    Implements IDisposable
    Public ReadOnly Κείμενα As New List(Of String)
    Private ReadOnly t As New Timer With {.Interval = 200}

    Public Sub New()
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.Visible AndAlso f.GetType.Name = "MessageBoxForm" Then
                                       Κείμενα.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                       Όλα(f).OfType(Of Button).First.PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        t.Dispose()
    End Sub
End Class
