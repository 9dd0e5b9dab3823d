Imports System.Data.SqlClient
Imports FensaRo

Namespace ΑΑΔΕ.ΕΝΤΟΛΕΣ.χαρακτηρισμων
''' <summary>
''' The characterisations of a document come from the combinations table (item accounting group ×
''' VAT category × accounting model): SQLs.ΑυτοματηΠροσθηκηΣτο_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί
''' rebuilds the document's rows.
''' </summary>
Module χαρακτηρισμων
    ''' <summary>
    ''' Rebuilds one document's characterisation rows with a single statement. The SQL template from
    ''' SQLs gets the document's id in its {0} slot and runs through MdlExecuteSQL on its own
    ''' connection.
    ''' </summary>
    Public Sub αυτοματηΔημιουργιαΧαρακτηρισμωνΕνοςΠαραστατικου(ΠαραστατικόGUID As Object)
        ' Nothing and the empty GUID are compared as text, so the check works whether the id
        ' arrives as a Guid or as a string; either case returns without touching the database.
        If ΠαραστατικόGUID Is Nothing OrElse ΠαραστατικόGUID.ToString = Guid.Empty.ToString Then Exit Sub
        ' Apostrophes in the id text are doubled because the id is placed inside the SQL text
        ' rather than passed as a parameter.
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
                               WHERE Παραστατικά.ΗμερομηνίαΠαραστατικού >= @από AND Παραστατικά.ΗμερομηνίαΠαραστατικού &lt; @έως
                                 AND ISNULL(ΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργεια, '') = 'Διαβίβαση'
                                 AND NOT EXISTS (SELECT ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.id FROM ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί
                                                 WHERE ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΠαραστατικόGUID = Παραστατικά.id)</a>.Value
        Try
            Using cn As New SqlConnection(My.Settings.Evteno2ConnectionString), da As New SqlDataAdapter(sql, cn)
                ' The upper bound is exclusive and set to midnight after έως: από 1 March 15:00
                ' and έως 31 March give @από 1 March 00:00 and @έως 1 April 00:00, so all of 31
                ' March counts.
                da.SelectCommand.Parameters.AddWithValue("@από", από.Date)
                da.SelectCommand.Parameters.AddWithValue("@έως", έως.Date.AddDays(1))
                Dim dt As New DataTable
                da.Fill(dt)
                For Each r As DataRow In dt.Rows
                    χαρακτηρισμων.χαρακτηρισμων.αυτοματηΔημιουργιαΧαρακτηρισμωνΕνοςΠαραστατικου(r("id"))
                Next
            End Using
        Catch ex As Exception
            ' Any failure, in the query or in one document's rebuild, ends the loop and shows the
            ' full exception; rows already built for earlier documents stay.
            MsgBox(ex.ToString)
        End Try
    End Sub
End Module
End Namespace
