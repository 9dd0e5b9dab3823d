Imports zenmetor.ΑΑΔΕ.Σταθερες
Imports zenmetor.ΑΑΔΕ.βοηθηματα.ΑρχείοΚαταγραφής
Imports zenmetor.ΑΑΔΕ.myDATA

Namespace ΑΑΔΕ.ΕΝΤΟΛΕΣ.διαβιβασης
''' <summary>
''' Sends evteno2 documents and cancellations to the myDATA service and fetches transmitted
''' documents back. Every call goes through the two files of Σταθερες: the body is read from
''' POST.xml, the raw answer is written to RESPONSE.xml, and the logging step reads both before
''' deleting them, so two sends running at once would read each other's files.
''' </summary>
Module εντολεςΔιαβιβασης
    ''' <summary>
    ''' Cancels the invoice of a mark by posting an empty body to the URL the connection object
    ''' gives for that mark. It reads the answer from RESPONSE.xml and, when the answer carries a
    ''' cancellation mark, stores it on the log rows of that mark. σιωπηλο suppresses the message
    ''' boxes, ακυρωθηκεΜεΕπιτυχια reports the outcome, and any exception returns Nothing.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining Or System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)>
    Public Function στειλεΑκυρωση(ByVal _mark As String, Optional ByVal σιωπηλο As Boolean = True, Optional ByRef ακυρωθηκεΜεΕπιτυχια As Boolean = True) As ResponseClassesFromMyDATA.ResponseDoc
        Try


            Using f = New myDATA.Σύνδεση.Σύνδεση
                Dim uri = New Uri(f(_mark))


                εντολη_POST(uri)


            End Using
            ' This runs only after the POST returned, because a WebException from εντολη_POST is
            ' rethrown and lands in the outer Catch. An answer that cannot be deserialised comes
            ' back as an XMLError response without a cancellation mark, so it takes the Else
            ' branch.
            Dim cl_responseDOC = προετοιμασια.αποσεριοποιησηΤουResponse()
            ' {0} is the original mark and {1} the cancellation mark; every log row with that
            ' InvoiceMark gets the cancellation.
            Dim sql = <a>UPDATE 
                                         ΑΑΔΕ_SendInvoicesLogs
                                        SET
                                         cancellationMark = '{1}'
                                        WHERE
                                         InvoiceMark = '{0}' 
                                          </a>.Value

            ' In Visual Basic a String compared with Nothing is compared with "", so an empty
            ' cancellation mark is treated like a missing one.
            If cl_responseDOC.response.cancellationMark <> Nothing Then
                sql = String.Format(sql, Replace(_mark, "'", "''"), Replace(cl_responseDOC.response.cancellationMark, "'", "''"))

                Using f As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                    ' A failed update still returns the answer, with the flag set to False so the
                    ' caller sees the cancellation as not recorded.
                    If Not f.ExecuteNonQuery(sql, Not σιωπηλο) Then
                        Dim filen = My.Application.Info.DirectoryPath & "\_tmp.txt"
                        ακυρωθηκεΜεΕπιτυχια = False
                        Return cl_responseDOC
                    End If
                End Using

                ακυρωθηκεΜεΕπιτυχια = True
            Else
                ' In silent mode nothing here changes the flag, so it keeps the value the caller
                ' passed in (True by default) even though no cancellation mark came back.
                If Not σιωπηλο Then
                    Try
                        ' If the answer has no errors, errors(0) throws before the flag is
                        ' cleared; the exception is swallowed and nothing is shown.
                        MessageBox.Show(cl_responseDOC.response.errors(0).message, "Πρόβλημα", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ακυρωθηκεΜεΕπιτυχια = False
                    Catch ex As Exception

                    End Try
                End If
            End If

            Return cl_responseDOC
        Catch ex As Exception
            ' Reached for failures in building the URL, in the POST or in the update, and the
            ' caller gets Nothing rather than a response.
            MsgBox("πρόβλημα στην εκτέλεση εντολής ακύρωσης")
            ακυρωθηκεΜεΕπιτυχια = False
            Return Nothing
        End Try

    End Function


    ''' <summary>
    ''' Returns True only when the document's series is mapped to the Διαβίβαση action, with the
    ''' enum values compared by their names. A lookup that throws, for example on an id that is not
    ''' GUID text, counts as not transmitted.
    ''' </summary>
    Private Function κωδικόςΠαραστατικου_αποστελεται(ByVal _idΠαραστατικουPropObj) As Boolean

        Try

            Dim idπαραστατικου_enum = προετοιμασια.τοΠεδιο_ΠαραστατικαΠαραμετροιΑΑΔΕΕνέργεια_γραφει(_idΠαραστατικουPropObj)
            Dim idΑΑΔΕεντολης_διαβιβασης = ΑΑΔΕ.ΕΝΤΟΛΕΣ.διαβιβασης.προετοιμασια.ΑΑΔΕ_ενεργεια.Διαβιβαση
            If idπαραστατικου_enum.ToString() = idΑΑΔΕεντολης_διαβιβασης.ToString Then
                Return True
            Else

                Return False
            End If
        Catch ex As Exception

            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends one document in the calling thread, and the order of steps matters. Characterisations
    ''' are rebuilt first because GetCl_invoices reads them for each line, POST.xml must exist
    ''' before the POST step loads it, and φερεCl_responseDOC reads both files and logs the result.
    ''' Returns Nothing for documents not mapped to Διαβίβαση and for any failure, whose text goes
    ''' to the log through γραψε.
    ''' </summary>
    Public Function στειλεΠαραστατικο_χωριςΧρησηΠαραλληλουΝηματος(ByVal _idΠαραστατικουPropObj) As myDATA.ResponseClassesFromMyDATA.ResponseDoc
        If Not κωδικόςΠαραστατικου_αποστελεται(_idΠαραστατικουPropObj) Then
            Return Nothing
        End If



        Try
            χαρακτηρισμων.αυτοματηΔημιουργιαΧαρακτηρισμωνΕνοςΠαραστατικου(_idΠαραστατικουPropObj)
            Dim cl_response As ResponseClassesFromMyDATA.ResponseDoc
            Dim cl_invoices = προετοιμασια.GetCl_invoices(_idΠαραστατικουPropObj)
            προετοιμασια.γραψεΤο_cl_invoices_σε_XMLfile(cl_invoices)
            cl_invoices = Nothing
            Dim ds As DataSet = Nothing
            ΠροετοιμάζειΤηνΕντολήPOSTΚαιΣΤΕΛΝΕΙ(ds)
            ' "SendInvoices" is stored as the action of the log row, and the DataSet parsed from
            ' the raw answer is used there to cross-check uid and mark.
            cl_response = φερεCl_responseDOC(_idΠαραστατικουPropObj, "SendInvoices", ds)

            ds.Dispose()
            Return cl_response
        Catch ex As Exception
            γραψε("", True, True)
            γραψε(ex.ToString, True, True)
            γραψε("", True, True)
            Return Nothing
        End Try


    End Function

    ''' <summary>
    ''' Loads POST.xml into an XmlDocument and posts its OuterXml to the SendInvoices URL. The
    ''' parsed answer comes back through dsRes, or Nothing when there was no answer or it was not
    ''' XML.
    ''' </summary>
    Private Sub ΠροετοιμάζειΤηνΕντολήPOSTΚαιΣΤΕΛΝΕΙ(ByRef dsRes As DataSet)

        γραψε("", True, True)

        Using f As New myDATA.Σύνδεση.Σύνδεση
            γραψε("", False, True)
            γραψε("", True, True)
            Dim uri = New Uri(f.urlPOST_SendInvoices)


            Dim xmldoc As New Xml.XmlDocument
            xmldoc.Load(ΑΑΔΕ.Σταθερες.Σταθερες.POST_fnXML)
            γραψε("", False, True)
            dsRes = εντολη_POST_καιΦερεΑπαντηση(uri, xmldoc)

            xmldoc = Nothing

        End Using
        γραψε("", False, True)
    End Sub

    ''' <summary>
    ''' Runs the send through the xf_sendInvoices form, shown modally but minimised and off the
    ''' taskbar. ShowDialog blocks until the form closes, and the answer is whatever the form left
    ''' in cl_response.
    ''' </summary>
    Public Function στειλεΠαραστατικο_μεΧρησηΠαραλληλουΝηματος(ByVal parastatikoGUID) As myDATA.ResponseClassesFromMyDATA.ResponseDoc
        Using f As New xf_sendInvoices(parastatikoGUID)
            f.WindowState = FormWindowState.Minimized
            f.ShowInTaskbar = False
            f.ShowDialog()
            Return f.cl_response

        End Using
    End Function

    ''' <summary>
    ''' Posts the XML, or an empty body, with the POST credentials of the connection object sent as
    ''' the aade-user-id and Ocp-Apim-Subscription-Key headers. It writes the raw answer over
    ''' RESPONSE.xml and returns it parsed into a DataSet. Only WebException is caught around the
    ''' request, so other exceptions reach the caller.
    ''' </summary>
    Public Function εντολη_POST_καιΦερεΑπαντηση(ByVal url As Uri, Optional ByVal xml As Xml.XmlDocument = Nothing) As DataSet
        γραψε("", True, True)
        Dim VAT_id_AA As String
        Dim kwdikos_aa As String
        Using f As New myDATA.Σύνδεση.Σύνδεση
            VAT_id_AA = f._Χρήστης_ΓιαPOST_κανονικοςΗΓιαTest.ToString
            kwdikos_aa = f._Κωδικός_ΓιαPOST_κανονικοςΗΓιαTest.ToString
            If VAT_id_AA.ToString.Length > 0 And kwdikos_aa.ToString.Length > 0 Then
                γραψε("", False, True)
            End If
        End Using

        Dim responsebytearray() As Byte = Nothing
        Try
            Using wClient = New Net.WebClient

                γραψε("", True, True)
                wClient.Headers.Add("aade-user-id", VAT_id_AA)
                wClient.Headers.Add("Ocp-Apim-Subscription-Key", kwdikos_aa)
                wClient.Headers.Add("Content-Type", "InvoicesDoc/xml")
                Dim bytearray As Byte()
                If xml Is Nothing Then

                    bytearray = System.Text.Encoding.UTF8.GetBytes("")
                Else

                    bytearray = System.Text.Encoding.UTF8.GetBytes(xml.OuterXml)
                End If

                ' WebClient raises WebException for error statuses as well as for network
                ' failures, so the file is written only after a successful status.
                responsebytearray = wClient.UploadData(url, "POST", bytearray)
                γραψε("", False, True)
                γραψε("", True, True)

                My.Computer.FileSystem.WriteAllText(RESPONSE_fnXML, System.Text.Encoding.UTF8.GetString(responsebytearray), False)
                γραψε("", False, True)

            End Using

        Catch ex As Net.WebException
            Dim errors = DateTime.Now & vbNewLine
            ' Only a ProtocolError carries an HttpWebResponse to describe; for timeouts or refused
            ' connections ex.Response is Nothing, so the details are collected only in this case.
            If ex.Status = Net.WebExceptionStatus.ProtocolError Then
                errors &= $"Status Code : {CType(ex.Response(), Net.HttpWebResponse).StatusCode}" & vbNewLine
                errors &= $"Status Description : {CType(ex.Response(), Net.HttpWebResponse).StatusDescription}" & vbNewLine
                errors &= $"Method : {CType(ex.Response(), Net.HttpWebResponse).Method}" & vbNewLine
                errors &= $"ProtocolVersion : {CType(ex.Response(), Net.HttpWebResponse).ProtocolVersion}" & vbNewLine
                errors &= $"ResponseUri : {CType(ex.Response(), Net.HttpWebResponse).ResponseUri}" & vbNewLine
                errors &= $"Server : {CType(ex.Response(), Net.HttpWebResponse).Server}" & vbNewLine
                errors &= $"SupportsHeaders : {CType(ex.Response(), Net.HttpWebResponse).SupportsHeaders}" & vbNewLine
                errors &= $"CharacterSet : {CType(ex.Response(), Net.HttpWebResponse).CharacterSet}" & vbNewLine
                errors &= $"ContentEncoding : {CType(ex.Response(), Net.HttpWebResponse).ContentEncoding}" & vbNewLine
                errors &= $"ContentLength : {CType(ex.Response(), Net.HttpWebResponse).ContentLength}" & vbNewLine
                errors &= $"ContentType : {CType(ex.Response(), Net.HttpWebResponse).ContentType}" & vbNewLine
                errors &= $"IsFromCache : {CType(ex.Response(), Net.HttpWebResponse).IsFromCache}" & vbNewLine
                errors &= $"IsMutuallyAuthenticated : {CType(ex.Response(), Net.HttpWebResponse).IsMutuallyAuthenticated}" & vbNewLine

                γραψε("", True, True)
                γραψε(errors, True, True)
                γραψε("", True, True)
            End If
            ' No answer came: the one an earlier call left is not read as this one's.
            System.IO.File.Delete(RESPONSE_fnXML)
        End Try

        Try
            γραψε("", True, True)
            ' After a WebException responsebytearray is still Nothing, so GetString throws and the
            ' Catch below returns Nothing.
            Dim xmlSR = New System.IO.StringReader(System.Text.Encoding.UTF8.GetString(responsebytearray))
            Dim dsRes = New DataSet()

            ' ReadXml infers tables from the element names, so a response element becomes a table
            ' named response, which φερεCl_responseDOC looks for.
            dsRes.ReadXml(xmlSR)


            εντολη_POST_καιΦερεΑπαντηση = dsRes

        Catch ex As Exception
            γραψε("", True, True)
            γραψε(ex.ToString, True, True)
            γραψε("", True, True)

            εντολη_POST_καιΦερεΑπαντηση = Nothing

        End Try
    End Function

    ''' <summary>
    ''' The same POST without parsing, used by the cancellation. The raw answer overwrites
    ''' RESPONSE.xml, while a WebException is logged and rethrown, leaving RESPONSE.xml as it was
    ''' and handing the failure to the caller's Catch.
    ''' </summary>
    Public Sub εντολη_POST(ByVal url As Uri, Optional ByVal xml As Xml.XmlDocument = Nothing)
        Dim VAT_id_AA As String
        Dim kwdikos_aa As String
        Using f As New myDATA.Σύνδεση.Σύνδεση
            VAT_id_AA = f._Χρήστης_ΓιαPOST_κανονικοςΗΓιαTest.ToString
            kwdikos_aa = f._Κωδικός_ΓιαPOST_κανονικοςΗΓιαTest.ToString

        End Using


        Try
            Using wClient = New Net.WebClient

                wClient.Headers.Add("aade-user-id", VAT_id_AA)
                wClient.Headers.Add("Ocp-Apim-Subscription-Key", kwdikos_aa)
                wClient.Headers.Add("Content-Type", "InvoicesDoc/xml")
                Dim bytearray As Byte()
                If xml Is Nothing Then

                    bytearray = System.Text.Encoding.UTF8.GetBytes("")
                Else

                    bytearray = System.Text.Encoding.UTF8.GetBytes(xml.OuterXml)
                End If

                Dim responsebytearray As Byte() = wClient.UploadData(url, "POST", bytearray)

                My.Computer.FileSystem.WriteAllText(RESPONSE_fnXML, System.Text.Encoding.UTF8.GetString(responsebytearray), False)

            End Using

        Catch ex As Net.WebException
            Dim errors = DateTime.Now & vbNewLine
            If ex.Status = Net.WebExceptionStatus.ProtocolError Then
                errors &= $"Status Code : {CType(ex.Response(), Net.HttpWebResponse).StatusCode}" & vbNewLine
                errors &= $"Status Description : {CType(ex.Response(), Net.HttpWebResponse).StatusDescription}" & vbNewLine
                errors &= $"Method : {CType(ex.Response(), Net.HttpWebResponse).Method}" & vbNewLine
                errors &= $"ProtocolVersion : {CType(ex.Response(), Net.HttpWebResponse).ProtocolVersion}" & vbNewLine
                errors &= $"ResponseUri : {CType(ex.Response(), Net.HttpWebResponse).ResponseUri}" & vbNewLine
                errors &= $"Server : {CType(ex.Response(), Net.HttpWebResponse).Server}" & vbNewLine
                errors &= $"SupportsHeaders : {CType(ex.Response(), Net.HttpWebResponse).SupportsHeaders}" & vbNewLine
                errors &= $"CharacterSet : {CType(ex.Response(), Net.HttpWebResponse).CharacterSet}" & vbNewLine
                errors &= $"ContentEncoding : {CType(ex.Response(), Net.HttpWebResponse).ContentEncoding}" & vbNewLine
                errors &= $"ContentLength : {CType(ex.Response(), Net.HttpWebResponse).ContentLength}" & vbNewLine
                errors &= $"ContentType : {CType(ex.Response(), Net.HttpWebResponse).ContentType}" & vbNewLine
                errors &= $"IsFromCache : {CType(ex.Response(), Net.HttpWebResponse).IsFromCache}" & vbNewLine
                errors &= $"IsMutuallyAuthenticated : {CType(ex.Response(), Net.HttpWebResponse).IsMutuallyAuthenticated}" & vbNewLine

                γραψε("", True, True)
                γραψε(errors.ToString, True, True)
                γραψε("", True, True)


            End If
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Writes one ΑΑΔΕ_SendInvoicesLogs row for a send and returns the answer read from
    ''' RESPONSE.xml. The row holds a new id, the document, success, the texts of both files,
    ''' status, uid, mark, action and qrUrl. The action gets " - ok" only when the parsed DataSet
    ''' confirms both uid and mark, and older rows of the document are pruned at the end.
    ''' </summary>
    Private Function φερεCl_responseDOC(ByVal _ΠαραστατικόGUID As Object, εντολη As String, dsRes As DataSet) As ResponseClassesFromMyDATA.ResponseDoc
        γραψε("", True, True)
        Dim cl_responseDOC = προετοιμασια.αποσεριοποιησηΤουResponse()
        Dim _parauid As Object = System.Guid.NewGuid
        Dim SuccessΑνΕιναιSuccess As String = ""
        Dim εντολη_ = εντολη
        Dim postXML As String = ""
        Dim responseXML As String = ""
        Dim statusCode = ""
        Dim InvoiceUid As String = ""
        Dim res_InvoiceUid As Boolean = False
        Dim InvoiceMark As String = ""
        Dim res_InvoiceMark As Boolean = False
        Dim qrUrl = ""
        Using cl_vartypes As New FensaRo.MDL_vartypes
            Using sql = New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                _parauid = φερεNewid()
                ' From here on the document id is text, because it is placed into SQL strings.
                _ΠαραστατικόGUID = _ΠαραστατικόGUID.ToString


                SuccessΑνΕιναιSuccess = φερεSuccessΑνΕιναιSuccess(cl_responseDOC, cl_vartypes)
                postXML = φερεPostXML()
                responseXML = φερεResponseXML()

                statusCode = cl_responseDOC.response.statusCode.ToString


                Dim sqlText As String
                ' The uid counts as confirmed only if the first table of the DataSet is response,
                ' its first row says Success and its invoiceUid equals the deserialised one. A
                ' missing table or column throws, is swallowed, and leaves the flag False.
                If Not cl_responseDOC.response.invoiceUid Is Nothing Then
                    InvoiceUid = cl_responseDOC.response.invoiceUid.ToString.ToString
                    Try
                        If Not dsRes Is Nothing Then
                            If dsRes.Tables(0).TableName = "response" Then
                                If dsRes.Tables(0).Rows.Count > 0 Then
                                    If dsRes.Tables(0).Rows(0).Item("statusCode") = "Success" Then
                                        If dsRes.Tables(0).Rows(0).Item("invoiceUid") = InvoiceUid Then
                                            res_InvoiceUid = True
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                End If

                ' The mark is confirmed the same way, against the row's InvoiceMark column.
                If Not cl_responseDOC.response.invoiceMark Is Nothing Then
                    InvoiceMark = cl_responseDOC.response.invoiceMark.ToString
                    Try
                        If Not dsRes Is Nothing Then
                            If dsRes.Tables(0).TableName = "response" Then
                                If dsRes.Tables(0).Rows.Count > 0 Then
                                    If dsRes.Tables(0).Rows(0).Item("statusCode") = "Success" Then
                                        If dsRes.Tables(0).Rows(0).Item("InvoiceMark") = InvoiceMark Then
                                            res_InvoiceMark = True
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                End If


                Try
                    qrUrl = cl_responseDOC.response.qrUrl
                Catch ex As Exception
                    qrUrl = ""
                End Try


                ' The resource template takes ten placeholders in the order of the arguments
                ' below, from {0}, the new row id, to {9}, the QR URL.
                sqlText = My.Resources.εισαγωγηΣτο_ΑΑΔΕ_SendInvoicesLogs
                If res_InvoiceMark = True And res_InvoiceUid = True Then

                    εντολη_ &= " - ok"

                End If
                sqlText = String.Format(sqlText,
                                            _parauid,
                                            Replace(_ΠαραστατικόGUID.ToString, "'", "''"),
                                            Replace(SuccessΑνΕιναιSuccess, "'", "''"),
                                            Replace(postXML, "'", "''"),
                                            responseXML.Replace("'", """"),
                                            Replace(statusCode, "'", "''"),
                                            Replace(InvoiceUid, "'", "''"),
                                            Replace(InvoiceMark, "'", "''"),
                                            Replace(εντολη_, "'", "''"),
                                            Replace(qrUrl, "'", "''")
                                )

                ' Both files are deleted only after the log row was inserted, so a failed insert
                ' leaves them on disk until the next call overwrites them; errors while deleting
                ' are ignored.
                If sql.ExecuteNonQuery(sqlText, False) Then
                    Try
                        System.IO.File.Delete(POST_fnXML)
                        System.IO.File.Delete(RESPONSE_fnXML)
                    Catch ex As Exception

                    End Try
                End If

                ' Pruning always keeps the new row. After a success it deletes the document's
                ' other rows whose uid is empty or equal to this uid, so rows with a different uid
                ' stay. After a failure it deletes only other rows whose StatusCode is not
                ' Success, so an earlier success survives a later failed retry.
                If SuccessΑνΕιναιSuccess Then

                    'delete unsuccessfull but existend records 
                    sqlText = "DELETE FROM ΑΑΔΕ_SendInvoicesLogs WHERE (ΠαραστατικόGUID = '{0}') AND (id <> '{1}' and (isnull(InvoiceUid,'') = '{2}' or isnull(InvoiceUid,'') = ''))"
                    sqlText = String.Format(sqlText, Replace(_ΠαραστατικόGUID.ToString, "'", "''"), _parauid.ToString, Replace(InvoiceUid, "'", "''"))
                    sql.ExecuteNonQuery(sqlText, False)
                Else

                    'delete unsuccessfull but existend records 
                    sqlText = "DELETE FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = '{0}' AND id <> '{1}' and StatusCode <> 'Success'"
                    sqlText = String.Format(sqlText, Replace(_ΠαραστατικόGUID.ToString, "'", "''"), _parauid.ToString)
                    sql.ExecuteNonQuery(sqlText, False)
                End If
            End Using
        End Using
        γραψε("", False, True)
        Return cl_responseDOC
    End Function

    Private Function φερεNewid() As String
        Return System.Guid.NewGuid.ToString
    End Function

    ''' <summary>
    ''' IIf evaluates both SQL_Boolean calls before choosing; a response whose statusCode cannot be
    ''' read gives "" instead.
    ''' </summary>
    Private Function φερεSuccessΑνΕιναιSuccess(ByVal cl_responseDOC As ResponseClassesFromMyDATA.ResponseDoc,
                                               ByVal cl_vartypes As FensaRo.MDL_vartypes) As Object

        Try

            Return IIf((cl_responseDOC.response.statusCode = "Success"),
                         cl_vartypes.SQL_Boolean(True),
                         cl_vartypes.SQL_Boolean(False)
                       )
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Private Function φερεPostXML() As String
        Try

            Return My.Computer.FileSystem.ReadAllText(ΑΑΔΕ.Σταθερες.Σταθερες.POST_fnXML)
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Returns "" when the file cannot be read, which also covers a failed POST that deleted
    ''' RESPONSE.xml.
    ''' </summary>
    Private Function φερεResponseXML() As String
        Try

            Return My.Computer.FileSystem.ReadAllText(RESPONSE_fnXML)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Fetches the documents transmitted from the given mark on, using the GET credentials, and
    ''' writes the raw answer over RESPONSE.xml. Only HttpListenerException is caught, so a
    ''' WebException from DownloadData reaches the caller; the client is disposed in Finally either
    ''' way.
    ''' </summary>
    Public Sub ληψηΕσταλμενωνΠαραστατικων_RequestTransmittedDocs_βασειΜΑΡΚ(ByVal _αποΜΑΡΚκαιΜετα As String)

        Dim wClient = New System.Net.WebClient


        Try
            Dim STR_VAT_id_AA As String
            Dim STR_kwdikos_aa As String
            Dim ΑΑΔΕINV_GETinvURL As String
            Using sf = New myDATA.Σύνδεση.Σύνδεση
                STR_VAT_id_AA = sf._Χρήστης_ΓιαGET_κανονικοςΗΓιαTest.ToString
                STR_kwdikos_aa = sf._Κωδικός_ΓιαGET_κανονικοςΗΓιαTest.ToString
                ΑΑΔΕINV_GETinvURL = sf.urlGET_RequestTransmittedDocs(_αποΜΑΡΚκαιΜετα).ToString
            End Using

            wClient.Headers.Add("aade-user-id", STR_VAT_id_AA)
            wClient.Headers.Add("Ocp-Apim-Subscription-Key", STR_kwdikos_aa)
            Dim RESPONSEbytearray() As Byte = wClient.DownloadData(ΑΑΔΕINV_GETinvURL)
            My.Computer.FileSystem.WriteAllText(RESPONSE_fnXML, System.Text.Encoding.UTF8.GetString(RESPONSEbytearray), False)

        Catch ex As System.Net.HttpListenerException
            MsgBox(ex.ToString)
        Finally
            If Not wClient Is Nothing Then
                wClient.Dispose()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Pages through RequestTransmittedDocs starting from mark 0, saving each page to its own file
    ''' and reading it into ds. While the answer carries a continuationToken, the next request asks
    ''' from the last invoice's mark and appends nextPartitionKey and nextRowKey to the URL.
    ''' </summary>
    Public Sub ληψηΕσταλμενωνΠαραστατικων_RequestTransmittedDocs_βασειΠαραστατικουGUID(ByVal _ParGUID As String)
        Dim partitionKEY = ""
        Dim rowKEY = ""
        Dim filen As String
        Dim counter As Integer = 1
        Dim RESPONSE_fnXML_COPY = RESPONSE_fnXML
        filen = RESPONSE_fnXML_COPY
        Dim tmpLASTmark As String

        Try
            Using sf = New myDATA.Σύνδεση.Σύνδεση

                Dim ds = New DataSet()
                tmpLASTmark = "0"
                Do
                    Dim STR_VAT_id_AA = sf._Χρήστης_ΓιαGET_κανονικοςΗΓιαTest.ToString
                    Dim STR_kwdikos_aa = sf._Κωδικός_ΓιαGET_κανονικοςΗΓιαTest.ToString
                    Dim ΑΑΔΕINV_GETinvURL = sf.urlGET_RequestTransmittedDocs(tmpLASTmark).ToString
                    ' partitionKEY is "" on the first pass, which compares equal to Nothing, so
                    ' the first URL carries no keys.
                    If partitionKEY <> Nothing Then
                        ΑΑΔΕINV_GETinvURL = sf.urlGET_RequestTransmittedDocs(tmpLASTmark).ToString
                        ΑΑΔΕINV_GETinvURL &= $"&{partitionKEY}&{rowKEY}"
                    End If

                    Dim RESPONSEbytearray() As Byte
                    Using wClient2 = New System.Net.WebClient

                        wClient2.Headers.Add("aade-user-id", STR_VAT_id_AA)
                        wClient2.Headers.Add("Ocp-Apim-Subscription-Key", STR_kwdikos_aa)
                        RESPONSEbytearray = wClient2.DownloadData(ΑΑΔΕINV_GETinvURL)
                    End Using
                    My.Computer.FileSystem.WriteAllText(filen, System.Text.Encoding.UTF8.GetString(RESPONSEbytearray), False)
                    ' Reset drops the previous page's tables; without it continuationToken would
                    ' remain from an earlier page and the loop would not end.
                    ds.Reset()
                    ds.ReadXml(filen)

                    If ds.Tables.Contains("continuationToken") Then


                        partitionKEY = ds.Tables("continuationToken").Rows(0)("nextPartitionKey")
                        rowKEY = ds.Tables("continuationToken").Rows(0)("nextRowKey")
                        ' The next page starts from the mark in the last row of the Invoice table
                        ' read from this page.
                        tmpLASTmark = ds.Tables("Invoice").Rows(ds.Tables("Invoice").Rows.Count - 1)("mark")
                        ' Names the next page's file: the first page keeps RESPONSE.xml, counter 1
                        ' gives RESPONSE00001.xml beside it, and counter 2 gives
                        ' RESPONSE00002.xml.
                        filen = $"{System.IO.Path.GetDirectoryName(RESPONSE_fnXML_COPY)}\{System.IO.Path.GetFileNameWithoutExtension(RESPONSE_fnXML_COPY) & Right("00000" & counter.ToString, 5)}.xml"


                        counter += 1

                    End If


                Loop While ds.Tables.Contains("continuationToken")



            End Using
            ' Shown once the last page, the one without continuationToken, has been read; any
            ' failure shows the exception instead and keeps the files already written.
            MsgBox("1")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Derives a mark one below the document's logged InvoiceMark and prefixes "4", padding the
    ''' number to 14 digits. For example, 400001234567890 drops its first character, 00001234567890
    ''' becomes 1234567889, that is padded to 00001234567889, and the result is 400001234567889.
    ''' </summary>
    Private Function φερε_ΜΑΡΚ_μειων_1(ByVal parastatikoGUID_STRING As String) As String
        Dim _αποΜΑΡΚκαιΜετα As String = ""
        Try
            Dim sql = $"Select InvoiceMark from ΑΑΔΕ_SendInvoicesLogs where ΠαραστατικόGUID = '{Replace(parastatikoGUID_STRING, "'", "''")}'"
            Using sql_ = New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                _αποΜΑΡΚκαιΜετα = CType(sql_.ExecuteSQLScalar(sql), String)
                ' Mid from position 2 drops the first character. A value that is not a number, or
                ' an empty result, fails the conversion and shows the exception, and the function
                ' returns what it held at that point.
                _αποΜΑΡΚκαιΜετα = (CType(Mid(_αποΜΑΡΚκαιΜετα, 2), Long) - 1).ToString
                _αποΜΑΡΚκαιΜετα = "4" & Right("00000000000000" & _αποΜΑΡΚκαιΜετα, 14)

            End Using
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        Return _αποΜΑΡΚκαιΜετα

    End Function


End Module
End Namespace
