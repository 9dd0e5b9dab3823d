' Downloads invoice documents from a myDATA web endpoint, links each returned invoice to a local
' document record and stores a copy in the ΑΑΔΕ_RequestedDocs table. The constructor starts one of
' two background workers, chosen by whatRequest. Each worker runs a GET that overwrites the shared
' response.xml file, and then the same processing routine. That routine deserializes the file and,
' for each invoice, finds the matching document GUID, replaces earlier rows for that mark and
' GUID, inserts the new row and triggers automatic characterisations. When the worker finishes,
' the form closes.
Imports System.Net
Imports zenmetor.ΑΑΔΕ
Imports DevExpress.XtraEditors

Public Class xf_requestDocs
    ''' <summary>
    ''' Shared handoff file: both GET methods overwrite it, and the deserializer reads it back. Only
    ''' one request may use it at a time, or a response is lost.
    ''' </summary>
    Dim response_fnXML As String = My.Application.Info.DirectoryPath & "\response.xml"
    ''' <summary>
    ''' Mark value passed to both URL builders. It holds "0" until the constructor replaces it with
    ''' the caller's argument.
    ''' </summary>
    Dim _αποΜΑΡΚκαιΜετα As String = "0"






    Public Enum whatRequest
        RequestDocs = 0
        RequestTransmittedDocs = 1
    End Enum
    ''' <summary>
    ''' The work starts inside the constructor, before the form is shown. The form closes itself
    ''' from RunWorkerCompleted once processing ends.
    ''' </summary>
    Sub New(μαρκ As String, ποιοRequest As whatRequest)
        InitializeComponent()

        _αποΜΑΡΚκαιΜετα = μαρκ

        Select Case ποιοRequest
            Case whatRequest.RequestTransmittedDocs
                BackgroundWorker_requestTransmittedDocs.RunWorkerAsync()

            Case whatRequest.RequestDocs
                BackgroundWorker_RequestDocs.RunWorkerAsync()

        End Select


    End Sub

    ''' <summary>
    ''' Download must finish before processing, because processing reads the file the download
    ''' writes.
    ''' </summary>
    Private Sub requestDocs()
        αποστολη_GET_RequestDocs()
        φερεCl_responseDOC()
    End Sub



    Private Sub requestTransmittedDocs()
        αποστολη_GET_RequestTransmittedDocs()
        φερεCl_responseDOC()
    End Sub


    ''' <summary>
    ''' Builds the gross total from its text, keeping at most two decimal digits with no rounding.
    ''' For example, "12.345" gives 12 plus "34"/100 = 12.34, "-5.5" gives -5 plus -0.50 = -5.5, and
    ''' "7" gives 7.
    ''' </summary>
    Private Function φερεΑκεραιοΜερος(inv As ΑΑΔΕ.επιστροφηΑποΤηνΕντολη_RequestDocs.Invoice) As Decimal
        Dim keraiomero As Decimal = 0
        Dim dekadiko_apo_string As Integer = InStr(inv.InvoiceSummary.TotalGrossValue, ".")
        Dim dekadiko_apo_decimal As Decimal = 0

        If dekadiko_apo_string <> 0 Then
            keraiomero = CDec(Microsoft.VisualBasic.Left(inv.InvoiceSummary.TotalGrossValue, dekadiko_apo_string - 1))
            ' Appending "00" pads one or zero fraction digits to two, so ".5" becomes 50
            ' hundredths rather than 5.
            dekadiko_apo_decimal = CDec((CDbl(Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Mid(inv.InvoiceSummary.TotalGrossValue, dekadiko_apo_string + 1, 2) & "00", 2)) / 100))
            ' The whole-part conversion of "-0" loses the sign, so the sign is taken from the
            ' text. For example, "-0.25" gives 0 + -0.25.
            If Microsoft.VisualBasic.Left(Trim(inv.InvoiceSummary.TotalGrossValue), 1) = "-" Then dekadiko_apo_decimal = -dekadiko_apo_decimal
        Else
            keraiomero = CDec(inv.InvoiceSummary.TotalGrossValue)
        End If
        Return Decimal.Add(keraiomero, dekadiko_apo_decimal)
    End Function

    Private Sub φερεCl_responseDOC()
        Dim cl_response = αποσεριοποιησηΤουResponse_αποΤο_response_XML()
        ' A missing or undeserializable file yields Nothing, and a response with no InvoicesDoc
        ' has nothing to process.
        If cl_response Is Nothing OrElse cl_response.InvoicesDoc Is Nothing Then
            Exit Sub
            'Do nothing αφου δεν εχει καμια εγγραφή 
        End If

        'Do something for each Invoice that was responced

        For Each inv In cl_response.InvoicesDoc.Invoice
            ' Characterisations are created for whatever GUID comes back, including the initial
            ' value when no match was found or the lookup threw.
            Dim απότηΒάσηπίνακαΠαραστατικά = κανεΑντιστοιχιση_καιΦερε_παραστατικοGUIDΠουΤαιριαζει(inv)
            ΑΑΔΕ.ΕΝΤΟΛΕΣ.χαρακτηρισμων.χαρακτηρισμων.αυτοματηΔημιουργιαΧαρακτηρισμωνΕνοςΠαραστατικου(απότηΒάσηπίνακαΠαραστατικά)
        Next
    End Sub





    ''' <summary>
    ''' The lookup key is issue date, issuer VAT number and the truncated gross total. After the
    ''' lookup, older rows for the same mark and the same GUID are deleted before inserting, so
    ''' re-requesting an invoice leaves one row for it.
    ''' </summary>
    Private Function κανεΑντιστοιχιση_καιΦερε_παραστατικοGUIDΠουΤαιριαζει(inv As ΑΑΔΕ.επιστροφηΑποΤηνΕντολη_RequestDocs.Invoice)
        Dim παραστατικοGUIDΠουΤαιριαζει As Object = New Guid("00000000-0000-0000-0000-000000000000")
        Dim IssueDate As DateTime

        Try
            ' The TryParse result is ignored, so an unparsable date leaves IssueDate at
            ' DateTime.MinValue and the lookup still runs.
            DateTime.TryParse(inv.InvoiceHeader.IssueDate, IssueDate)
            παραστατικοGUIDΠουΤαιριαζει = PRINONIA.Παραστατικα.Παραστατικα.GetΠαραστατικοGUID(IssueDate, inv.Issuer.VatNumber, φερεΑκεραιοΜερος(inv))
            διαγραφηΑπο_RequestedDocs_παλιοτερεςΚαταχωρησεις_βασει_ΜΑΡΚ(inv.Mark)
            διαγραφηΑπο_RequestedDocs_παλιοτερεςΚαταχωρησεις_βασει_παραστατικοGUIDΠουΤαιριαζει(παραστατικοGUIDΠουΤαιριαζει)
            καταχωρειΣτον_ΑΑΔΕ_RequestedDocs(inv, παραστατικοGUIDΠουΤαιριαζει)
        Catch ex As Exception
            ' Any failure is shown and swallowed, and the function returns the GUID as far as it
            ' was assigned.
            MsgBox(ex.ToString)
        End Try
        Return παραστατικοGUIDΠουΤαιριαζει
    End Function


    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a '...' SQL literal. Nothing becomes an
    ''' empty string.
    ''' </summary>
    Private Function ασφαλεςSQL(value As Object) As String
        If value Is Nothing Then
            Return ""
        End If
        Return value.ToString.Replace("'", "''")
    End Function


    Private Sub διαγραφηΑπο_RequestedDocs_παλιοτερεςΚαταχωρησεις_βασει_παραστατικοGUIDΠουΤαιριαζει(παραστατικοGUIDΠουΤαιριαζει)
        Try
            ' Skips the delete when the GUID still equals the value the matching function starts
            ' with, so unmatched invoices do not remove each other's rows.
            If Not (παραστατικοGUIDΠουΤαιριαζει.ToString = "00000000-0000-0000-0000-000000000000") Then

                Using cntX As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)

                    ' The .Value of the XML literal is the statement text, including surrounding
                    ' line breaks and indentation. {0} is filled in by String.Format below.
                    Dim sql_ = <a>
                                   Delete from ΑΑΔΕ_RequestedDocs where ΠαραστατικόGUID = '{0}'
                               </a>.Value
                    sql_ = String.Format(sql_, ασφαλεςSQL(παραστατικοGUIDΠουΤαιριαζει.ToString))
                    cntX.ExecuteNonQuery(sql_, False)
                End Using
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub διαγραφηΑπο_RequestedDocs_παλιοτερεςΚαταχωρησεις_βασει_ΜΑΡΚ(MARK As String)
        Try

            Using cntX As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)

                Dim sql_ = <a>
                               Delete from ΑΑΔΕ_RequestedDocs where InvoiceMark = '{0}'
                           </a>.Value
                sql_ = String.Format(sql_, ασφαλεςSQL(MARK))
                cntX.ExecuteNonQuery(sql_, False)
            End Using

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub καταχωρειΣτον_ΑΑΔΕ_RequestedDocs(inv As ΑΑΔΕ.επιστροφηΑποΤηνΕντολη_RequestDocs.Invoice, παραστατικοGUIDΠουΤαιριαζει As Object)
        Try

            Using cntX As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)

                ' Placeholders {0} to {8} are filled in order below, each wrapped in quotes in the
                ' statement. id and LastUpdate are generated by the server.
                Dim sql_ = <a>INSERT INTO [ΑΑΔΕ_RequestedDocs]
                                             ([id]
                                             ,[LastUpdate]
                                             ,[ΠαραστατικόGUID]
                                             ,[responseXML]
                                             ,[InvoiceUid]
                                             ,[InvoiceMark]
                                             ,[issueDate]
                                             ,[series_aa]
                                             ,[vatNumber]
                                             ,[totalGrossValue]
                                             ,[invoiceType])
                                          VALUES
                                              (newid()   /*id, uniqueidentifier*/
                                              ,getdate() /*LastUpdate, datetime*/
                                              ,'{0}'     /*ΠαραστατικόGUID, uniqueidentifier*/
                                              ,'{1}'     /*responseXML, nvarchar(max)*/
                                              ,'{2}'     /*InvoiceUid, nvarchar(max)*/
                                              ,'{3}'     /*InvoiceMark, nvarchar(max)*/
                                              ,'{4}'     /*issueDate  , nvarchar(max)*/
                                              ,'{5}'     /*series_aa  , nvarchar(max)*/
                                              ,'{6}'     /*vatNumber  , nvarchar(max)*/
                                              ,'{7}'     /*totalGrossValue, nvarchar(max)*/
                                              ,'{8}')    /*InvoiceType, nvarchar(max)*/
                              </a>.Value
                ' An empty string is stored here if the invoice cannot be serialized.
                Dim selxml = φερεΚλασηςInvoiceΣεXMLstring(inv)
                sql_ = String.Format(sql_, ασφαλεςSQL(παραστατικοGUIDΠουΤαιριαζει.ToString), ασφαλεςSQL(selxml),
                      ασφαλεςSQL(inv.Uid), ασφαλεςSQL(inv.Mark), ασφαλεςSQL(inv.InvoiceHeader.IssueDate), ασφαλεςSQL(inv.InvoiceHeader.Series & "/" & inv.InvoiceHeader.Aa),
                      ασφαλεςSQL(inv.Issuer.VatNumber), ασφαλεςSQL(inv.InvoiceSummary.TotalGrossValue), ασφαλεςSQL(inv.InvoiceHeader.InvoiceType))

                cntX.ExecuteNonQuery(sql_, False)
            End Using

        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try
    End Sub



    Public Sub αποστολη_GET_RequestTransmittedDocs()
        ' Create Web Client and set headers
        Using client = New WebClient()

            Dim response_uriGET As String
            Dim response_bytesXML As Byte()

            Using objΣύνδεση = New ΑΑΔΕ.myDATA.Σύνδεση.Σύνδεση

                ' Both credentials are copied to strings before the connection object is disposed,
                ' at the end of this inner Using block.
                Dim aadeUserID As String = objΣύνδεση._Χρήστης_ΓιαGET_κανονικοςΗΓιαTest.ToString
                Dim subscriptionKey As String = objΣύνδεση._Κωδικός_ΓιαGET_κανονικοςΗΓιαTest.ToString

                response_uriGET = objΣύνδεση.urlGET_RequestTransmittedDocs(Me._αποΜΑΡΚκαιΜετα).ToString

                client.Headers.Add("aade-user-id", aadeUserID)
                client.Headers.Add("Ocp-Apim-Subscription-Key", subscriptionKey)
                client.Headers.Add("Content-Type", "InvoicesDoc/xml")


            End Using


            ' Make the GET request
            Try
                ' The response is decoded as UTF-8 and overwrites response.xml. Exceptions of
                ' types other than HttpListenerException leave this method and end up in the
                ' worker's error result.
                response_bytesXML = client.DownloadData(response_uriGET)
                My.Computer.FileSystem.WriteAllText(response_fnXML, System.Text.Encoding.UTF8.GetString(response_bytesXML), False)
            Catch ex As HttpListenerException
                MsgBox(ex.ToString)
            End Try

        End Using

    End Sub

    Public Sub αποστολη_GET_RequestDocs()
        ' Create Web Client and set headers
        Using client = New WebClient()

            Dim response_uriGET As String
            Dim response_bytesXML As Byte()

            Using objΣύνδεση = New ΑΑΔΕ.myDATA.Σύνδεση.Σύνδεση

                Dim aadeUserID As String = objΣύνδεση._Χρήστης_ΓιαGET_κανονικοςΗΓιαTest.ToString
                Dim subscriptionKey As String = objΣύνδεση._Κωδικός_ΓιαGET_κανονικοςΗΓιαTest.ToString

                ' The URL is built from the same mark field as the transmitted-docs variant. The
                ' rest of this method matches that variant.
                response_uriGET = objΣύνδεση.urlGET_RequestDocs(Me._αποΜΑΡΚκαιΜετα).ToString

                client.Headers.Add("aade-user-id", aadeUserID)
                client.Headers.Add("Ocp-Apim-Subscription-Key", subscriptionKey)
                client.Headers.Add("Content-Type", "InvoicesDoc/xml")


            End Using


            ' Make the GET request
            Try
                response_bytesXML = client.DownloadData(response_uriGET)
                My.Computer.FileSystem.WriteAllText(response_fnXML, System.Text.Encoding.UTF8.GetString(response_bytesXML), False)
            Catch ex As HttpListenerException
                MsgBox(ex.ToString)
            End Try

        End Using

    End Sub

    Private Function αποσεριοποιησηΤουResponse_αποΤο_response_XML() As ΑΑΔΕ.επιστροφηΑποΤηνΕντολη_RequestDocs.RequestedDoc
        ' Expects a RequestedDoc root element. Opening a missing file throws outside the Try block
        ' and reaches the worker.
        Dim sr As New Xml.Serialization.XmlSerializer(GetType(ΑΑΔΕ.επιστροφηΑποΤηνΕντολη_RequestDocs.RequestedDoc))
        Dim output As ΑΑΔΕ.επιστροφηΑποΤηνΕντολη_RequestDocs.RequestedDoc

        Using fs As System.IO.FileStream = New System.IO.FileStream(response_fnXML, IO.FileMode.Open)
            'βάζω το αρχειο στο fs
            Using s As IO.StreamReader = New IO.StreamReader(fs)
                'βάζω το fs στο s
                Try
                    output = sr.Deserialize(s)
                Catch ex As Exception
                    MsgBox(ex.ToString)
                    ' A malformed document is reported, and Nothing is returned so processing
                    ' stops without writing rows.
                    output = Nothing
                End Try

            End Using
        End Using
        Return output
    End Function


    ''' <summary>
    ''' Produces the XML text stored in the responseXML column, or an empty string on failure. The
    ''' writer is disposed in Finally on both paths.
    ''' </summary>
    Private Function φερεΚλασηςInvoiceΣεXMLstring(inv As ΑΑΔΕ.επιστροφηΑποΤηνΕντολη_RequestDocs.Invoice) As String


        Dim sr As New Xml.Serialization.XmlSerializer(GetType(ΑΑΔΕ.επιστροφηΑποΤηνΕντολη_RequestDocs.Invoice))

        Dim stringWriter = New IO.StringWriter()

        Try
            sr.Serialize(stringWriter, inv)
            Dim result = stringWriter.ToString
            Return result
        Catch ex As Exception
            Return ""

        Finally
            stringWriter.Dispose()
            sr = Nothing

        End Try


    End Function


    ''' <summary>
    ''' Runs on a worker thread. Exceptions that escape requestDocs are passed to RunWorkerCompleted
    ''' as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker_RequestDocs_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_RequestDocs.DoWork
        requestDocs()

    End Sub

    ''' <summary>
    ''' Runs after DoWork ends, and reports an uncaught worker error before closing.
    ''' </summary>
    Private Sub BackgroundWorker_RequestDocs_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker_RequestDocs.RunWorkerCompleted
        If Not e.Error Is Nothing Then
            MsgBox(e.Error.ToString)
        ElseIf e.Cancelled Then
        Else
        End If
        ' The form closes whether the work failed, was cancelled or succeeded. A worker error is
        ' shown in a message box before it closes.
        Me.Close()


    End Sub

    Private Sub BackgroundWorker_requestTransmittedDocs_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_requestTransmittedDocs.DoWork
        requestTransmittedDocs()

    End Sub

    ''' <summary>
    ''' Mirrors the RequestDocs completion handler: any worker error is shown, and the form then
    ''' closes whatever the outcome.
    ''' </summary>
    Private Sub BackgroundWorker_requestTransmittedDocs_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker_requestTransmittedDocs.RunWorkerCompleted
        If Not e.Error Is Nothing Then
            MsgBox(e.Error.ToString)
        ElseIf e.Cancelled Then
        Else
        End If
        Me.Close()
    End Sub
End Class
