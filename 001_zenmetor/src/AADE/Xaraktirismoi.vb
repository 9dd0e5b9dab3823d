Imports FensaRo

Namespace ΑΑΔΕ.ΕΝΤΟΛΕΣ.χαρακτηρισμων
''' <summary>
''' The characterisations of a document come from the combinations table (item accounting group ×
''' VAT category × accounting model): SQLs.ΑυτοματηΠροσθηκηΣτο_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί
''' rebuilds the document's rows.
''' </summary>
Module χαρακτηρισμων
    Public Sub αυτοματηΔημιουργιαΧαρακτηρισμωνΕνοςΠαραστατικου(ΠαραστατικόGUID As Object)
        If ΠαραστατικόGUID Is Nothing OrElse ΠαραστατικόGUID.ToString = Guid.Empty.ToString Then Exit Sub
        Dim sql As String = String.Format(SQLs.SQLs.ΑυτοματηΠροσθηκηΣτο_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί, ΠαραστατικόGUID.ToString.Replace("'", "''"))
        Using x As New MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
            x.ExecuteNonQuery(sql, False)
        End Using
    End Sub
End Module
End Namespace

Namespace ΑΑΔΕ.ΕΝΤΟΛΕΣ.συνδυασμων
Module συνδυασμων
    ''' <summary>
    ''' Builds the characterisations of every document to transmit whose date falls in the range and
    ''' that has none yet.
    ''' </summary>
    Public Sub αυτοματηΠροσθηκη_πουΑφοραΔιαστημα(από As Date, έως As Date)
        Dim sql As String = <a>SELECT Παραστατικά.id
                               FROM Παραστατικά
                               INNER JOIN ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id
                               WHERE Παραστατικά.ΗμερομηνίαΠαραστατικού BETWEEN '{0}' AND '{1}'
                                 AND ISNULL(ΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργεια, '') = 'Διαβίβαση'
                                 AND NOT EXISTS (SELECT ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.id FROM ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί
                                                 WHERE ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΠαραστατικόGUID = Παραστατικά.id)</a>.Value
        sql = String.Format(sql, από.Date.ToString("yyyy-MM-ddTHH:mm:ss"), έως.Date.AddDays(1).AddSeconds(-1).ToString("yyyy-MM-ddTHH:mm:ss"))
        Try
            Using x As New MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                Using ds = x.SelectRows_ToDataset_ΜεΕνανΠίνακα(sql)
                    If ds Is Nothing Then Exit Sub
                    For Each r As DataRow In ds.Tables(0).Rows
                        χαρακτηρισμων.χαρακτηρισμων.αυτοματηΔημιουργιαΧαρακτηρισμωνΕνοςΠαραστατικου(r("id"))
                    Next
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Module
End Namespace
