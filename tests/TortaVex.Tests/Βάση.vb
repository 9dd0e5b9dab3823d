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
    ''' Answers the next message box the form shows (the user's click), while the box's own loop runs; disposing
    ''' the timer it returns stops it where no box came.
    ''' </summary>
    Protected Shared Function ΑπάντησεΣτοΜήνυμα(απάντηση As DialogResult) As Timer
        Dim χρονόμετρο As New Timer With {.Interval = 100}
        AddHandler χρονόμετρο.Tick, Sub()
                                        For Each φόρμα As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                            If φόρμα.Modal AndAlso φόρμα.GetType().Name.Contains("MessageBox") Then
                                                χρονόμετρο.Stop()
                                                φόρμα.DialogResult = απάντηση
                                            End If
                                        Next
                                    End Sub
        χρονόμετρο.Start()
        Return χρονόμετρο
    End Function

End Class
