Imports System.Reflection

' Plays the user of a test's windows on the UI thread: a timer answers each message box (Yes, else OK) and keeps its
' text, does once in each window what the test asked for it, and closes whatever is still open once the time is up,
' so that a test never hangs on a modal window.
Public NotInheritable Class Χρήστης
    Implements IDisposable

    Private ReadOnly χρονόμετρο As New Timer With {.Interval = 50}
    Private ReadOnly τέλος As Date = Date.Now.AddSeconds(30)
    Private ReadOnly ενέργειες As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly σφάλματα As New List(Of String)
    Public ReadOnly Μηνύματα As New List(Of String)
    Public Απάντηση As DialogResult = DialogResult.Yes

    Public Sub New()
        AddHandler χρονόμετρο.Tick, AddressOf Κοίτα
        χρονόμετρο.Start()
    End Sub

    ' What the user does in the next window of type T that shows.
    Public Sub Όταν(Of T As Form)(ενέργεια As Action(Of T))
        ενέργειες.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) ενέργεια(DirectCast(f, T))))
    End Sub

    Private Shared Function ΕίναιΜήνυμα(f As Form) As Boolean
        Return f.GetType().DeclaringType Is GetType(MessageBox)
    End Function

    Private Sub Κοίτα(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse f.Tag Is Me Then Continue For
            If ΕίναιΜήνυμα(f) Then
                f.Tag = Me
                Dim κείμενο = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Μηνύματα.Add(If(κείμενο Is Nothing, f.Text, CStr(κείμενο.GetValue(f))))
                Dim κουμπιά = f.Controls.OfType(Of Button)().ToList()
                Dim κουμπί = If(κουμπιά.FirstOrDefault(Function(b) b.Text.Replace("&", "") = Απάντηση.ToString()),
                                κουμπιά.FirstOrDefault(Function(b) b.Text.Replace("&", "") = DialogResult.OK.ToString()))
                If κουμπί IsNot Nothing Then κουμπί.PerformClick() Else f.Close()
            ElseIf Date.Now > τέλος Then
                f.Close()
            Else
                Dim i = ενέργειες.FindIndex(Function(x) x.Key.IsInstanceOfType(f))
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
