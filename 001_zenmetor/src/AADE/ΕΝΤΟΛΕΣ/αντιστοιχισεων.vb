' Links a received ΑΑΔΕ summary to a local document by writing that document's id into its
' ΑΑΔΕ_RequestedDocs row, matching on issue date, VAT number and gross total.
Imports zenmetor.ΑΑΔΕ.ΕΝΤΟΛΕΣ.SQLs
Imports zenmetor.PRINONIA.Παραστατικα
Imports FensaRo

Namespace ΑΑΔΕ.ΕΝΤΟΛΕΣ
Namespace αντιστοιχισεων
Module αντιστοιχισεων
    Public Sub ΑυτόματηΑντιστοίχισηΛηφθεισαςΣύνοψηςΜεΠαραστατικόADA(issueDate As Date, vatNumber As String, totalGrossValue As Decimal, id_ΑΑΔΕ_RequestedDocs As Object)

        Dim πληθοςΠαραστατικώνΠουΤαιριάζουν = Παραστατικα.GetΠληθοςΠαραστατικώνΠουΤαιριάζουν(issueDate, vatNumber, totalGrossValue)


        ' With zero or several matches nothing is written, and the row stays unlinked.
        If πληθοςΠαραστατικώνΠουΤαιριάζουν = 1 Then
            Dim ΠαραστατικόGUID = Παραστατικα.GetΠαραστατικοGUID(issueDate, vatNumber, totalGrossValue)

            Dim sql = "update ΑΑΔΕ_RequestedDocs set [ΠαραστατικόGUID] = '{0}' where id = '{1}'"
            ' Apostrophes are doubled because both ids are spliced inside quoted SQL literals.
            sql = String.Format(sql, ΠαραστατικόGUID.ToString.Replace("'", "''"), id_ΑΑΔΕ_RequestedDocs.ToString.Replace("'", "''"))

            Using sqlx As New MdlExecuteSQL(My.MySettings.Default.Evteno2ConnectionString)
                sqlx.ExecuteNonQuery(sql, False)
            End Using

        End If

    End Sub


End Module
End Namespace
End Namespace
