' Returns the highest InvoiceMark stored in ΑΑΔΕ_RequestedDocs as text, or "0" when the table has
' no marks.
Namespace ΑΑΔΕ.ΕΝΤΟΛΕΣ.ληψης
Module ληψης

    Function φερεΤελευταιοΛηφθενMARK() As String

        Dim ΤελευταιοΛηφθενMARK As String = "0"

        ' Using disposes the wrapper as soon as its single scalar query returns.
        Using m As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
            ΤελευταιοΛηφθενMARK = CStr(m.ExecuteSQLScalar("SELECT isnull(max([InvoiceMark]),'0')  FROM [ΑΑΔΕ_RequestedDocs]"))

        End Using

        Return ΤελευταιοΛηφθενMARK
    End Function

End Module
End Namespace
