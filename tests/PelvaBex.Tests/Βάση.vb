Imports System.Data.SqlClient
Imports System.Reflection

''' <summary>
''' The evteno2 database of the SQL Server stand-in: each test puts its own rows in and takes them out.
''' Message boxes and dialogs are answered by a timer, as the user would click them.
''' </summary>
Partial Public MustInherit Class Βάση
    Implements IDisposable

    Protected ReadOnly Σύνδεση As String = If(Environment.GetEnvironmentVariable("EVTENO2_CONNECTION_STRING"),
        "Data Source=127.0.0.1,1433;Initial Catalog=evteno2;User ID=sa;Password=evteno2")
    Private ReadOnly Καθαρισμός As New List(Of Action)
    Protected ReadOnly Αριθμός As String = (Guid.NewGuid().GetHashCode() And &HFFFFFF).ToString("00000000")

    ''' <summary>The texts of the message boxes shown, in order.</summary>
    Protected ReadOnly Μηνύματα As New List(Of String)
    Private ReadOnly ΣειράΑπαντήσεων As New Queue(Of DialogResult)
    Private ReadOnly Διάλογοι As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private WithEvents Χρονόμετρο As New Timer With {.Interval = 50}

    Protected Sub New()
        Χρονόμετρο.Start()
    End Sub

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
        Χρονόμετρο.Stop()
        For Each φόρμα As Form In Application.OpenForms.Cast(Of Form)().ToList()
            φόρμα.Dispose()
        Next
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

    ''' <summary>The user goes to a cell of the focused row and enters a value.</summary>
    Protected Shared Sub Κελί(γραμμές As DevExpress.XtraGrid.Views.Grid.GridView, πεδίο As String, τιμή As Object)
        γραμμές.FocusedColumn = γραμμές.Columns(πεδίο)
        γραμμές.SetFocusedRowCellValue(πεδίο, τιμή)
    End Sub

    ''' <summary>The user opens a control's context menu and clicks one of its items (also in a submenu).</summary>
    Protected Shared Sub Μενού(φόρμα As Form, όνομα As String, επιλογή As String)
        Dim c = Στοιχείο(Of Control)(φόρμα, όνομα)
        Dim μενού = c.ContextMenuStrip
        μενού.Show(c, New Drawing.Point(10, 10))
        Dim κλικ = ΌλαΤαΣτοιχεία(μενού.Items).Single(Function(σ) σ.Name = επιλογή)
        μενού.Close()
        κλικ.PerformClick()
    End Sub

    ''' <summary>The user clicks a control (a picture, a label).</summary>
    Protected Shared Sub Κλικ(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>A toolbar button of a form by its designer name.</summary>
    Protected Shared Function Κουμπί(φόρμα As Form, όνομα As String) As ToolStripItem
        Return ΌλαΤαΣτοιχεία(φόρμα).OfType(Of ToolStrip)().Select(Function(μ) μ.Items(όνομα)).Where(Function(κ) κ IsNot Nothing).Single()
    End Function

    Private Shared Function ΌλαΤαΣτοιχεία(επιλογές As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        Return επιλογές.Cast(Of ToolStripItem)().SelectMany(Function(σ) {σ}.Concat(If(TypeOf σ Is ToolStripMenuItem, ΌλαΤαΣτοιχεία(DirectCast(σ, ToolStripMenuItem).DropDownItems), {})))
    End Function

    Private Shared Function ΌλαΤαΣτοιχεία(γονέας As Control) As IEnumerable(Of Control)
        Return γονέας.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(ΌλαΤαΣτοιχεία(c)))
    End Function

    ''' <summary>The next message box is answered so (the others with their first button).</summary>
    Protected Sub Απάντησε(ParamArray απαντήσεις() As DialogResult)
        For Each α In απαντήσεις
            ΣειράΑπαντήσεων.Enqueue(α)
        Next
    End Sub

    ''' <summary>When a dialog of this type is shown, the user does this in it.</summary>
    Protected Sub ΌτανΑνοίξει(Of T As Form)(ενέργεια As Action(Of T))
        Διάλογοι.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(φ) ενέργεια(DirectCast(φ, T))))
    End Sub

    Private Shared ReadOnly ΚείμενοΜηνύματος As FieldInfo =
        GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic).GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)

    Private Sub Χρονόμετρο_Tick(sender As Object, e As EventArgs) Handles Χρονόμετρο.Tick
        For Each φόρμα As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not φόρμα.Visible OrElse φόρμα.Tag Is Χρονόμετρο Then Continue For
            If φόρμα.GetType() Is ΚείμενοΜηνύματος.DeclaringType Then
                φόρμα.Tag = Χρονόμετρο
                Μηνύματα.Add(CStr(ΚείμενοΜηνύματος.GetValue(φόρμα)))
                Dim απάντηση As DialogResult = If(ΣειράΑπαντήσεων.Count > 0, ΣειράΑπαντήσεων.Dequeue(), DialogResult.OK)
                φόρμα.DialogResult = απάντηση
            Else
                Dim διάλογος = Διάλογοι.FirstOrDefault(Function(δ) δ.Key.IsInstanceOfType(φόρμα))
                If διάλογος.Value IsNot Nothing AndAlso φόρμα.Modal Then
                    φόρμα.Tag = Χρονόμετρο
                    Διάλογοι.Remove(διάλογος)
                    ' After the tick: Mono's timer does not tick again while its handler runs, and the user's
                    ' action may bring up a message box of its own.
                    Dim δ = φόρμα
                    φόρμα.BeginInvoke(Sub()
                                          Try
                                              διάλογος.Value.Invoke(δ)
                                          Catch ex As Exception
                                              ' A failed action closes its dialog, so that the test fails instead of waiting.
                                              Μηνύματα.Add(ex.ToString())
                                              δ.Close()
                                          End Try
                                      End Sub)
                End If
            End If
        Next
    End Sub

End Class
