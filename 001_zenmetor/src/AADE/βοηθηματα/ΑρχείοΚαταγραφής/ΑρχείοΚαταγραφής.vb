' Logs text to logCreateInvoice.txt in the application folder, and silently ignores any error
' while writing.
Namespace ΑΑΔΕ.βοηθηματα.ΑρχείοΚαταγραφής
Module ΑρχείοΚαταγραφής
    Public Sub γραψε(κειμενο As String, Optional πρινEnter As Boolean = True, Optional προσθηκη As Boolean = True)

        'βάλε Add=True για να Προσθέτει στο ίδιο αρχείο
        Try
            ' With the defaults, each entry starts on its own line; with προσθηκη False the file
            ' is overwritten.
            If πρινEnter = True Then
                κειμενο = vbCrLf + κειμενο
            End If
            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath + "\logCreateInvoice.txt", κειμενο, προσθηκη)
        Catch ex As Exception

        End Try

    End Sub

End Module
End Namespace
