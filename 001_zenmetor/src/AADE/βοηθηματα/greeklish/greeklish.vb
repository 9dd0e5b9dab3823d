Namespace ΑΑΔΕ.βοηθηματα.greeklish
Module greeklish
    Public Function ΣεGreeklish(ByVal keimeno) As String
        Dim engChr, Ch As String
        ΣεGreeklish = ""
        Ch = ""
        engChr = ""
        Dim f As Integer = 0 'Χρησιμοποιείται για το άλμα που θα γίνει στο πεδίο ELSE
        For n2 = 1 To Len(keimeno)
            Ch = Mid(keimeno, n2, 1)
            'Αναζητείται ο αντίστοιχος του αγγλικού χαρακτήρα που θα μπει στη θέση του Ελληνικού(αν είναι ίδιος θα επιστρέψει την ίδια και σημειώνει τη θέση του
            f = InStr("ΕΡΤΥΘΙΟΠΑΣΔΦΓΗΞΚΛΖΧΨΩΒΝΜΈΥΎΫΙΊΪΌΟΆΉςερτυθιοπασδφγηξκλζχψωβνμέύϋίϊόάήώ", Ch)

            If f > 0 Then 'Αν f>0 τότε ο ελληνικός χαρακτήρας ch υπάρχει στη λίστα με τους ελληνικούς, αντικαθιστάται με τον αντίστοιχο αγγλικό
                'εισαγωγή των αντίστοιχων(σε αντίστοιχη θέση(f)) λατινικών χαρακτήρων
                engChr = Mid("ERTYTIOPASDFGIXKLZHCOVNMEYYYIIIOOAHsertitiopasdfgixklzhcovnmeiiiioaio", f, 1)
            Else
                engChr = Ch 'Αλλιώς δίνει την ίδια τιμή που είχε ο ελληνικός χαρακτήρας
            End If
            ΣεGreeklish = ΣεGreeklish & engChr

        Next
    End Function
    Public Sub ΜετατροπηΣεGreeklish(ByVal OnomaArxeioy As String)
        Dim line As String

        'reads text file
        Try
            If Not IO.File.Exists(OnomaArxeioy) Then Exit Sub
            If IO.File.Exists(OnomaArxeioy & "_") Then
                IO.File.Delete(OnomaArxeioy & "_")
            End If
            Using objReader As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(OnomaArxeioy)
            Using sw As New IO.StreamWriter(OnomaArxeioy & "_")

            Do
                line = objReader.ReadLine()

                If line IsNot Nothing Then sw.WriteLine(ΣεGreeklish(line))

            Loop Until line Is Nothing


            objReader.Close()
            sw.Close()
            End Using
            End Using
        Catch ex As Exception
            Exit Sub
        End Try
        Try
            IO.File.Copy(OnomaArxeioy & "_", OnomaArxeioy, True)
            IO.File.Delete(OnomaArxeioy & "_")
        Catch ex As Exception

        End Try

    End Sub
End Module
End Namespace
