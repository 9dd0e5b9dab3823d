Public Class Greeklish
    Implements IDisposable

    Function ΣεGreeklish(Keimeno) As String
        ' Ετούτος ο ρουτίνα είναι η καρδιά για τη μετατροπή 
        ' του κειμένου σε Greeklish. 
        Dim Y As String, B As String
        ΣεGreeklish = "" : Y = "" : B = ""
        Dim Θέση As Integer = 0
        'Ορισμός μεταβλητής
        For Δ As Integer = 1 To Len(Keimeno)
            ' Mid is 1-based, so Δ runs from 1 to Len.
            Y = Mid(Keimeno, Δ, 1)
            'Αναζήτησε το γράμμα Χ στο string
            Θέση = InStr("ΕΡΤΥΘΙΟΠΑΣΔΦΓΗΞΚΛΖΧΨΩΒΝΜΈΥΎΫΙΊΪΌΟΆΉςερτυθιοπασδφγηξκλζχψωβνμέύϋίϊόάήώ", Y)
            'Αν το γράμμα Χ έχει εντοπισθεί τότε αντικατέστησε, αλλιώς μην κάνεις τίποτα.
            If Θέση > 0 Then B = Mid("ERTYTIOPASDFGIXKLZHCOVNMEYYYIIIOOAHsertitiopasdfgixklzhcovnmeiiiioaio", Θέση, 1) Else B = Y
            ΣεGreeklish = ΣεGreeklish & B
        Next
        'Γύρισμα μεταβλητής
    End Function


    ''' <summary>
    ''' Μετατρέπει σε Greeklish το αρχείο με όνομα ΟνομαΑρχείου
    ''' </summary>
    Public Sub ΜετατροπηΣεGreeklish(OnomaArxeioy As String)
        Try
            ' A missing file is skipped without error.
            If IO.File.Exists(OnomaArxeioy) = False Then Exit Sub

            ' Removes a leftover temporary file before the new one is written.
            If IO.File.Exists(OnomaArxeioy & "_") Then
                IO.File.Delete(OnomaArxeioy & "_")
            End If

            ' Reads line by line, so the output gets the writer's line endings and the
            ' StreamWriter default UTF-8 encoding.
            Using r As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(OnomaArxeioy)
            Using w As New IO.StreamWriter(OnomaArxeioy & "_")
            Dim γραμμή As String
            Do
                γραμμή = r.ReadLine

                If γραμμή IsNot Nothing Then
                    w.WriteLine(ΣεGreeklish(γραμμή))
                End If
            Loop Until γραμμή Is Nothing
            r.Close()

            w.Close()
            End Using
            End Using
        Catch ex As Exception
            Exit Sub
        End Try


        Try
            ' This runs only if the first block succeeded. With no temporary file, Copy throws and
            ' the original is left as it was.
            IO.File.Copy(OnomaArxeioy & "_", OnomaArxeioy, True)
            IO.File.Delete(OnomaArxeioy & "_")

        Catch ex As Exception

        End Try



    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
