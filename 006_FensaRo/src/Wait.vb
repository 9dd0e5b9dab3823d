''' <summary>
''' A small "please wait" window, shown over long jobs and closed when they end.
''' </summary>
Public Class Wait
    Implements IDisposable

    Private φόρμα As DevExpress.XtraWaitForm.WaitForm

    Public Sub Εμφανισε()
        Εμφανισε("Περιμένετε...", "", True)
    End Sub

    ''' <summary>
    ''' Sets caption and text; the window is opened first when it is not shown and ΑνοιξεΑνΚλειστή.
    ''' </summary>
    Public Sub Εμφανισε(ByVal τίτλος As String, ByVal κείμενο As String, ByVal ΑνοιξεΑνΚλειστή As Boolean)
        If φόρμα Is Nothing OrElse φόρμα.IsDisposed Then
            If Not ΑνοιξεΑνΚλειστή Then Exit Sub
            φόρμα = New DevExpress.XtraWaitForm.WaitForm
            φόρμα.Show()
        End If
        φόρμα.SetCaption(τίτλος)
        φόρμα.SetDescription(κείμενο)
        Application.DoEvents()
    End Sub

    Public Sub Κλεισε()
        If φόρμα IsNot Nothing Then
            φόρμα.Close()
            φόρμα.Dispose()
            φόρμα = Nothing
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Κλεισε()
    End Sub
End Class
