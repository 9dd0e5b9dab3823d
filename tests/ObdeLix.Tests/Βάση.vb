Imports System.Data.SqlClient

''' <summary>
''' The evteno2 database of the SQL Server stand-in: each test puts its own rows in and takes them out.
''' </summary>
Public MustInherit Class Βάση
    Implements IDisposable

    Protected ReadOnly Σύνδεση As String = If(Environment.GetEnvironmentVariable("EVTENO2_CONNECTION_STRING"),
        "Data Source=127.0.0.1,1433;Initial Catalog=evteno2;User ID=sa;Password=evteno2")
    Private ReadOnly Καθαρισμός As New List(Of Action)
    Protected ReadOnly Αριθμός As String = (Guid.NewGuid().GetHashCode() And &HFFFFFF).ToString("00000000")

    ''' <summary>Runs one statement with parameters @p0, @p1, ... and returns its first value.</summary>
    Protected Function Εκτέλεσε(sql As String, ParamArray τιμές() As Object) As Object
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
        ΣβήσεΣτοΤέλος(πίνακας, "id", id)
        Return id
    End Function

    ''' <summary>A party as the program keeps it: the search columns hold code and name in search form.</summary>
    Protected Function Συναλλασσόμενος(κωδικός As String, επωνυμία As String, Optional κατηγορία As Object = Nothing) As Guid
        Using φ As New FensaRo.Φίλτρο(Σύνδεση)
            Return Γραμμή("Συναλλασσόμενοι", "Κωδικός, Επωνυμία, ΚατηγορίαGUID, ΚωδικόςSearchAny, ΕπωνυμίαSearchAny",
                          κωδικός, επωνυμία, κατηγορία, φ._SearchAny_new(κωδικός), φ._SearchAny_new(επωνυμία))
        End Using
    End Function

    Protected Sub ΣβήσεΣτοΤέλος(πίνακας As String, στήλη As String, τιμή As Object)
        Καθαρισμός.Add(Sub() Εκτέλεσε(String.Format("DELETE FROM {0} WHERE {1} = @p0", πίνακας, στήλη), τιμή))
    End Sub

    Protected Sub ΣτοΤέλος(ενέργεια As Action)
        Καθαρισμός.Add(ενέργεια)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each ενέργεια In Enumerable.Reverse(Καθαρισμός)
            ενέργεια()
        Next
    End Sub

    ''' <summary>Party codes are numbered to the given length while the test runs.</summary>
    Protected Sub ΜήκοςΚωδικών(μήκος As Integer)
        Dim παλιά As New List(Of Object())
        Using cn As New SqlConnection(Σύνδεση), cmd As New SqlCommand("SELECT id, ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ FROM AppParams", cn)
            cn.Open()
            Using r = cmd.ExecuteReader()
                While r.Read()
                    παλιά.Add({r(0), r(1)})
                End While
            End Using
        End Using
        Εκτέλεσε("UPDATE AppParams SET ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ = @p0", μήκος)
        ΣτοΤέλος(Sub() παλιά.ForEach(Sub(π) Εκτέλεσε("UPDATE AppParams SET ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ = @p1 WHERE id = @p0", π(0), π(1))))
    End Sub

    ''' <summary>005's setting of the tax registry's address points at the GSIS stand-in of scripts/services.sh.</summary>
    Protected Shared Sub ΥπηρεσίαΓΓΠΣ()
        Dim t = GetType(ObdeLix.SynalClass).Assembly.GetType("ObdeLix.My.MySettings")
        Dim ρυθμίσεις = CType(t.GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        ρυθμίσεις("RgWsPublicUrl") = If(Environment.GetEnvironmentVariable("GSIS_RGWSPUBLIC_URL"),
            "http://127.0.0.1:8096/webtax2/wsgsis/RgWsPublic/RgWsPublicPort")
    End Sub

    ''' <summary>A control of a form by its designer name, as a user finds it on the screen.</summary>
    Protected Shared Function Στοιχείο(Of T As Control)(φόρμα As Form, όνομα As String) As T
        Return DirectCast(φόρμα.Controls.Find(όνομα, True).Single(), T)
    End Function

    ''' <summary>The user clicks into an editor of the form and enters a value.</summary>
    Protected Shared Sub Γράψε(φόρμα As Form, όνομα As String, τιμή As Object)
        Dim πεδίο = Στοιχείο(Of DevExpress.XtraEditors.BaseEdit)(φόρμα, όνομα)
        φόρμα.ActiveControl = πεδίο
        πεδίο.EditValue = τιμή
    End Sub

    ''' <summary>A toolbar button of a form by its designer name.</summary>
    Protected Shared Function Κουμπί(φόρμα As Form, όνομα As String) As ToolStripButton
        Return ΌλαΤαΣτοιχεία(φόρμα).OfType(Of ToolStrip)().Select(Function(μ) μ.Items(όνομα)).OfType(Of ToolStripButton)().Single()
    End Function

    Private Shared Function ΌλαΤαΣτοιχεία(γονέας As Control) As IEnumerable(Of Control)
        Return γονέας.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(ΌλαΤαΣτοιχεία(c)))
    End Function

    ''' <summary>
    ''' Acts once on the first open form that meets the condition (the user's answer), from a timer on this
    ''' thread, so that it also runs inside a modal dialog's or message box's loop.
    ''' </summary>
    Protected Sub ΌτανΑνοίξει(συνθήκη As Func(Of Form, Boolean), ενέργεια As Action(Of Form))
        Dim χρονόμετρο As New Timer With {.Interval = 100}
        ' A user who was not asked does not answer a later test's question.
        ΣτοΤέλος(Sub() χρονόμετρο.Dispose())
        AddHandler χρονόμετρο.Tick, Sub()
                                        For Each φόρμα As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                            If φόρμα.Visible AndAlso συνθήκη(φόρμα) Then
                                                χρονόμετρο.Stop()
                                                ενέργεια(φόρμα)
                                                Exit For
                                            End If
                                        Next
                                    End Sub
        χρονόμετρο.Start()
    End Sub

    ''' <summary>Presses a key on a form as the keyboard does, through the form's own key handlers.</summary>
    Protected Shared Sub Πάτα(φόρμα As Control, πλήκτρο As Keys)
        Dim m = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        m.Invoke(φόρμα, {New KeyEventArgs(πλήκτρο)})
    End Sub

    ''' <summary>Answers the next message box the form shows, and keeps its title in τίτλοι.</summary>
    Protected Sub ΑπάντησεΣτοΜήνυμα(απάντηση As DialogResult, Optional τίτλοι As List(Of String) = Nothing)
        ΌτανΑνοίξει(Function(φ) φ.Modal AndAlso φ.GetType().Name.Contains("MessageBox"),
                    Sub(φ)
                        If τίτλοι IsNot Nothing Then τίτλοι.Add(φ.Text)
                        φ.DialogResult = απάντηση
                    End Sub)
    End Sub

End Class
