Imports System.Data.SqlClient
Imports System.Reflection

''' <summary>
''' The evteno2 database of the SQL Server stand-in: each test puts its own rows in and takes them out; and the
''' user at the screen, who answers each message box and acts in the windows the test names.
''' </summary>
Public MustInherit Class Βάση
    Implements IDisposable

    Protected Shared ReadOnly Σύνδεση As String = If(Environment.GetEnvironmentVariable("EVTENO2_CONNECTION_STRING"),
        "Data Source=127.0.0.1,1433;Initial Catalog=evteno2;User ID=sa;Password=evteno2")
    Protected ReadOnly Αριθμός As String = (Guid.NewGuid().GetHashCode() And &HFFFFFF).ToString("00000000")
    Private ReadOnly Καθαρισμός As New List(Of Action)
    Protected ReadOnly Χρήστης As New Χρήστης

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

    ''' <summary>Inserts a row (values as @p1...) and deletes it by id when the test ends.</summary>
    Protected Function Γραμμή(πίνακας As String, στήλες As String, ParamArray τιμές() As Object) As Guid
        Dim id As Guid = Guid.NewGuid()
        Dim όλες As New List(Of Object) From {id}
        όλες.AddRange(τιμές)
        Dim θέσεις As String = String.Join(", ", Enumerable.Range(0, όλες.Count).Select(Function(i) "@p" & i))
        Εκτέλεσε(String.Format("INSERT INTO {0} (id, {1}) VALUES ({2})", πίνακας, στήλες, θέσεις), όλες.ToArray())
        ΣβήσεΣτοΤέλος(πίνακας, "id", id)
        Return id
    End Function

    Protected Sub ΣβήσεΣτοΤέλος(πίνακας As String, στήλη As String, τιμή As Object)
        Καθαρισμός.Add(Sub() Εκτέλεσε(String.Format("DELETE FROM {0} WHERE {1} = @p0", πίνακας, στήλη), τιμή))
    End Sub

    ''' <summary>Sets a column of the application's parameters while the test runs (a row is made when there is none).</summary>
    Protected Sub ΠαράμετροςΕφαρμογής(στήλη As String, τιμή As Object)
        Dim παλιές As New List(Of Object())
        Using cn As New SqlConnection(Σύνδεση), cmd As New SqlCommand(String.Format("SELECT id, {0} FROM AppParams", στήλη), cn)
            cn.Open()
            Using r = cmd.ExecuteReader()
                While r.Read()
                    παλιές.Add({r(0), r(1)})
                End While
            End Using
        End Using
        Εκτέλεσε(String.Format("UPDATE AppParams SET {0} = @p0", στήλη), τιμή)
        Καθαρισμός.Add(Sub() παλιές.ForEach(Sub(π) Εκτέλεσε(String.Format("UPDATE AppParams SET {0} = @p1 WHERE id = @p0", στήλη), π(0), π(1))))
    End Sub

    ''' <summary>A customer whose name the search of the document form finds.</summary>
    Protected Function Πελάτης(επωνυμία As String) As Guid
        Return Συναλλασσόμενος(επωνυμία, "Πελάτες")
    End Function

    ''' <summary>A trader of the category (customers, suppliers) whose name the search of the document form finds.</summary>
    Protected Function Συναλλασσόμενος(επωνυμία As String, κατηγορίαΠεριγραφή As String) As Guid
        Dim κατηγορία As Guid = Γραμμή("ΣυναλΚατηγορίες", "Περιγραφή", κατηγορίαΠεριγραφή)
        Dim αναζήτηση As String
        Using φίλτρο As New FensaRo.Φίλτρο(Σύνδεση)
            αναζήτηση = φίλτρο._SearchAny_new(επωνυμία)
        End Using
        Return Γραμμή("Συναλλασσόμενοι", "Κωδικός, Επωνυμία, ΕπωνυμίαSearchAny, ΚατηγορίαGUID, Ανενεργός", "Π" & Αριθμός, επωνυμία, αναζήτηση, κατηγορία, False)
    End Function

    ''' <summary>
    ''' A document type of the group (e.g. "310 Εισπράξεις ..."), numbered by its own counter from 41, that credits
    ''' (or charges) the trader; new securities of its documents take the state given; its form of money documents
    ''' (ΦόρμαΧρηματοοικονομικών) is 0 unless given.
    ''' </summary>
    Protected Function ΤύποςΠαραστατικού(ομάδα As String, κωδικός As String, πίστωση As Integer, κατάσταση As Guid, Optional φόρμα As Integer = 0) As Guid
        Dim ομάδαGUID As Guid = Γραμμή("ΠαραστατικάΟμάδα", "Περιγραφή", ομάδα)
        Dim αριθμητής As Guid = Γραμμή("Αριθμητές", "Κωδικός, Αριθμός", κωδικός, 41)
        Dim επιρεάζει As Guid = Γραμμή("ΠαραστατικάΠαράμετροιΕπιρεάζουν", "Περιγραφή, ΣυναλλασΧρέωση, ΣυναλλασΠίστωση", κωδικός, 1 - πίστωση, πίστωση)
        Return Γραμμή("ΠαραστατικάΠαράμετροι", "Κωδικός, Περιγραφή, ΟμάδαΠαραστατικώνGUID, ΕπιρεάζειGUID, ΚωδικόςΑριθμητήGUID, Ανενεργό, ΦόρμαΧρηματοοικονομικών, ΧρήματαΚαταστάσεις",
                      κωδικός, "Απόδειξη " & κωδικός, ομάδαGUID, επιρεάζει, αριθμητής, False, φόρμα, If(κατάσταση = Guid.Empty, CObj(Nothing), κατάσταση))
    End Function

    ''' <summary>A saved receipt of the type for the customer: one line of the value on the account.</summary>
    Protected Function Είσπραξη(τύπος As Guid, πελάτης As Guid, λογαριασμός As Guid, αξία As Decimal) As Guid
        Dim id As Guid = Γραμμή("Παραστατικά", "Παραστατικό, Αριθμός, ΚωδικόςΠαραστατικούGUID, ΣυναλλασσόμενοςGUID, ΗμερομηνίαΠαραστατικού, ΚαθαρήΑξία, Πληρωτέο, ΑξίαΚίνησηςΧρηματ, ΣυντΧρεώσηςΣυναλ, ΣυντΠίστωσηςΣυναλ, ΕίναιΑκυρωμένο",
                                "ΑΠ" & Αριθμός, 7, τύπος, πελάτης, Date.Today, αξία, αξία, αξία, 0, 1, False)
        Γραμμή("ΧρήματαΚινήσεις", "ΠαραστατικόGUID, ΧρΛογαριασμόςGUID, Αξία", id, λογαριασμός, αξία)
        Return id
    End Function

    ''' <summary>Deletes, when the test ends, a document the form saved and its lines.</summary>
    Protected Sub ΣβήσεΠαραστατικό(id As Guid)
        ΣβήσεΣτοΤέλος("Παραστατικά", "id", id)
        ΣβήσεΣτοΤέλος("ΧρήματαΚινήσεις", "ΠαραστατικόGUID", id)
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Try
            Χρήστης.Dispose()
        Finally
            For Each ενέργεια In Enumerable.Reverse(Καθαρισμός)
                ενέργεια()
            Next
        End Try
    End Sub

    ''' <summary>A control of a form by its designer name (or its field's), as a user finds it on the screen.</summary>
    Protected Shared Function Στοιχείο(Of T As Control)(φόρμα As Form, όνομα As String) As T
        Dim βρέθηκαν = φόρμα.Controls.Find(όνομα, True)
        If βρέθηκαν.Length = 1 Then Return DirectCast(βρέθηκαν(0), T)
        Return DirectCast(φόρμα.GetType().GetProperty(όνομα, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(φόρμα), T)
    End Function

    ''' <summary>The user clicks into an editor of the form and enters a value.</summary>
    Protected Shared Sub Γράψε(φόρμα As Form, όνομα As String, τιμή As Object)
        Dim πεδίο = Στοιχείο(Of DevExpress.XtraEditors.BaseEdit)(φόρμα, όνομα)
        φόρμα.ActiveControl = πεδίο
        πεδίο.EditValue = τιμή
    End Sub

    ''' <summary>Presses a key in a control, through its own key handlers.</summary>
    Protected Shared Sub Πάτα(στοιχείο As Control, πλήκτρο As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(στοιχείο, {New KeyEventArgs(πλήκτρο)})
    End Sub

    ''' <summary>Clicks a control of the form, through its own click handlers.</summary>
    Protected Shared Sub Κλικ(στοιχείο As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(στοιχείο, {EventArgs.Empty})
    End Sub

    ''' <summary>A toolbar button of a form by its designer name.</summary>
    Protected Shared Function Κουμπί(φόρμα As Form, όνομα As String) As ToolStripItem
        Return ΌλαΤαΣτοιχεία(φόρμα).OfType(Of ToolStrip)().Select(Function(μ) μ.Items(όνομα)).Single(Function(κ) κ IsNot Nothing)
    End Function

    Protected Shared Function ΌλαΤαΣτοιχεία(γονέας As Control) As IEnumerable(Of Control)
        Return γονέας.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(ΌλαΤαΣτοιχεία(c)))
    End Function

End Class

''' <summary>
''' Plays the user on the UI thread: a timer answers each message box (Yes, else OK) and keeps its text, acts once
''' in each window the test named, and closes whatever is still open when the time is up.
''' </summary>
Public NotInheritable Class Χρήστης
    Implements IDisposable

    Private ReadOnly χρονόμετρο As New Timer With {.Interval = 50}
    Private ReadOnly τέλος As Date = Date.Now.AddSeconds(30)
    Private ReadOnly ενέργειες As New List(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly σφάλματα As New List(Of String)
    Public ReadOnly Μηνύματα As New List(Of String)
    Public Απάντηση As DialogResult = DialogResult.Yes

    Public Sub New()
        AddHandler χρονόμετρο.Tick, AddressOf Κοίτα
        χρονόμετρο.Start()
    End Sub

    ''' <summary>What the user does in the next window of type T that shows.</summary>
    Public Sub Όταν(Of T As Form)(ενέργεια As Action(Of T))
        ενέργειες.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) TypeOf f Is T, Sub(f) ενέργεια(DirectCast(f, T))))
    End Sub

    Private Shared Function ΕίναιΜήνυμα(f As Form) As Boolean
        Return f.GetType().DeclaringType Is GetType(MessageBox)
    End Function

    Private Sub Κοίτα(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible Then Continue For
            If Date.Now > τέλος Then
                If f.Modal Then f.Close()
            ElseIf f.Tag Is Me Then
                Continue For
            ElseIf ΕίναιΜήνυμα(f) Then
                f.Tag = Me
                Dim κείμενο = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Μηνύματα.Add(If(κείμενο Is Nothing, f.Text, CStr(κείμενο.GetValue(f))))
                Dim κουμπιά = f.Controls.OfType(Of Button)().ToList()
                Dim κουμπί = If(κουμπιά.FirstOrDefault(Function(b) b.Text.Replace("&", "") = Απάντηση.ToString()),
                                κουμπιά.FirstOrDefault(Function(b) b.Text.Replace("&", "") = DialogResult.OK.ToString()))
                If κουμπί IsNot Nothing Then κουμπί.PerformClick() Else f.Close()
            Else
                Dim i = ενέργειες.FindIndex(Function(x) x.Key(f))
                If i < 0 Then Continue For
                Dim ενέργεια = ενέργειες(i).Value
                ενέργειες.RemoveAt(i)
                f.Tag = Me
                ' Run from the window's queue, so that the timer ticks on in the message boxes it opens.
                f.BeginInvoke(Sub()
                                  Try
                                      ενέργεια(f)
                                  Catch ex As Exception
                                      σφάλματα.Add(ex.ToString())
                                      f.Close()
                                  End Try
                              End Sub)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        χρονόμετρο.Stop()
        χρονόμετρο.Dispose()
        If σφάλματα.Count > 0 Then Throw New InvalidOperationException(String.Join(vbLf, σφάλματα))
    End Sub
End Class
