''' <summary>
''' Normalizes search text by mapping characters through two parallel tables and uppercasing the
''' result, and turns "*" wildcards into the SQL LIKE "%".
''' </summary>
Module MDL_Φίλτρο
    Public SearchAny_Από As String = "ΑΆαάΒβγΓdDδΔΕεΈέΖζΗηΉήΥυΎύΫϋΙιΊίΪϊYyhθΘkKκΚlLλΛΜμΝνjJξΞΟοΌόΩωΏώπΠpPσΣςρΡrRΤτφΦfFΧχΨψcC*,."
    Public SearchAny__Σε As String = "AAAABBGGDDDDEEEEZZHHHHYYYYYYIIIIIIYYHUUKKKKLLLLMMNNJJJJOOOOVVVVPPPPSSSRRRRTTFFFFXXCCCC%.."

    ''' <summary>
    ''' Replaces each character found in SearchAny_Από with the character at the same position in
    ''' SearchAny__Σε, keeps all other characters, then uppercases; empty input returns "%".
    ''' </summary>
    Public Function _SearchAny_new(ByVal Κείμενο As String) As String

        If Κείμενο.Length = 0 Then Κείμενο = "%" : GoTo 1

        Dim _Κείμενο As String = ""
        Dim p As Integer = 0
        Dim pos As Integer = 0

        Dim A As String = ""
        Dim B As String = ""

        For pos = 1 To Κείμενο.Length

            A = Mid(Κείμενο, pos, 1)

            p = InStr(SearchAny_Από, A)

            If p > 0 Then
                B = Mid(SearchAny__Σε, p, 1)
            Else
                B = A
            End If

            _Κείμενο = _Κείμενο & B

        Next

        Κείμενο = _Κείμενο
1:
        Return UCase(Κείμενο)

    End Function
    ''' <summary>
    ''' Example: "ab*" becomes "ab%"; a Nothing argument throws inside the Try and returns "%".
    ''' </summary>
    Public Function ΦίλτροΓιαLike(Κείμενο As String) As String

        Dim Κείμενο_προς_επιστροφή As String = ""
        Try
            Κείμενο = Κείμενο.Replace("*", "%")
            Κείμενο_προς_επιστροφή = Κείμενο

        Catch ex As Exception
            Κείμενο_προς_επιστροφή = "%"
        End Try

        Return Κείμενο_προς_επιστροφή

    End Function


End Module
