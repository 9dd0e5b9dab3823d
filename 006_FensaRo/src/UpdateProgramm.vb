Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.XtraPrintingLinks
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports System.IO
Imports System.Windows.Forms
Imports System.Net

''' <summary>
''' Keeps the application folder in step with a file repository. The publishing side scans local
''' program files into a "files" table, writes it with a "params" table to forDownload.xml, and
''' compares each row's yyyyMMddHHmm stamp with the manifest already on the server. It then sends
''' the changed files and the manifest over FTP as .deploy files. The receiving side fetches that
''' manifest over HTTP, matches its rows by file name against files anywhere under the application
''' folder, and downloads the rows marked "to download" into their subfolders. The exact status
''' strings decide which rows the transfer loops act on, and a grid dialog lets the user see and
''' edit them first.
''' </summary>
Public Class UpdateProgramm
    Implements IDisposable

#Region "Properties"
    ''' <summary>
    ''' Base FTP folder: UpdatesFtpUrl followed by the lowercased product name with no trailing
    ''' slash, so callers add "/" before each file name.
    ''' </summary>
    Private ReadOnly Property _ftpFullPath() As String
        Get
            Return String.Format("{0}{1}", My.Settings.UpdatesFtpUrl, LCase(Application.ProductName))
        End Get
    End Property

    ''' <summary>
    ''' Base HTTP folder ending in "/", so downloadFromHTTP can append a bare file name such as
    ''' "forDownload.xml.deploy".
    ''' </summary>
    Private ReadOnly Property _httpFullPath() As String
        Get
            Return String.Format("{0}{1}/", My.Settings.UpdatesHttpUrl, LCase(Application.ProductName))
        End Get
    End Property
#End Region 'Properties

#Region "Public Methods"
    ''' <summary>
    ''' When σιωπηλό is True, no dialog or prompt appears and every row marked "to download" is
    ''' fetched at once. If the manifest cannot be fetched, the method returns without any message.
    ''' </summary>
    Sub ληψηDeploys(σιωπηλό As Boolean)
        Dim dtFTP_forDownload_XML As New DataTable
        If (ΛήψηΑρχειου_forDownloadXML(dtFTP_forDownload_XML)) Then
            ενημέρωσηΣτηλών_status_dateModify(dtFTP_forDownload_XML)
        Else
            Exit Sub
        End If
        ' The grid dialog is shown modally inside δείξεΠινακα, so DialogResult is already set when
        ' it is tested here. After the download the same dialog is shown again to display the
        ' per-row results.
        If Not σιωπηλό Then
            Using gvdialog As New f_GridViewDialog
                δείξεΠινακα(gvdialog, dtFTP_forDownload_XML)
                If gvdialog.DialogResult = DialogResult.OK Then
                    ληψηDeploys_εκκινηση(dtFTP_forDownload_XML, pathFileName_forDownloadXML, False)
                    gvdialog.ShowDialog()
                    gvdialog.Dispose()
                Else
                    gvdialog.Dispose()
                End If
            End Using
        Else
            ληψηDeploys_εκκινηση(dtFTP_forDownload_XML, pathFileName_forDownloadXML, σιωπηλό)
        End If
    End Sub

    ''' <summary>
    ''' Fetches the installer's .deploy file into the Setups folder under the application directory,
    ''' replacing any earlier copy. downloadFromHTTP reports a failure as False rather than
    ''' throwing.
    ''' </summary>
    Sub ληψηAdaxInstaller_exe_deploy(σιωπηλό As Boolean)
        Try
            downloadFromHTTP("PrinoniaXinstaller.exe.deploy", My.Application.Info.DirectoryPath & "\Setups\PrinoniaXinstaller.exe.deploy")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Publishing flow: scan local files, write the manifest, mark rows against the server's
    ''' manifest, let the user review them, then upload. The manifest is written before any status
    ''' is set, so it carries no status values.
    ''' </summary>
    Sub ανέβασμαDeploys()
        Try
            Dim dt As New DataTable
            δημιουργησεΠινακα_dt(dt)
            γεμισεΠινακα_dt(dt)

            Dim dtParams As New DataTable
            δημιουργησεΠινακα_dtParams(dtParams)
            γεμισεΠινακα_dtParams(dtParams)

            κανε_forDownload_XML(dt, dtParams, pathFileName_forDownloadXML)
            ΛήψηΤου_forDownload_FromFTP_XML_ΓιαΝαΓίνειΗΣύγκρισηΜεΤο_forDownload(dt, "to upload")


            Dim gvdialog As New f_GridViewDialog
            δείξεΠινακα(gvdialog, dt)
            If gvdialog.DialogResult = DialogResult.OK Then
                εκκινησηΤουUpload(dt, pathFileName_forDownloadXML)
                gvdialog.ShowDialog()
                gvdialog.Dispose()
            Else
                gvdialog.Dispose()
            End If


        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
#End Region 'Public Methods


#Region "Private Methods"
    ''' <summary>
    ''' Path of the local manifest, which ανέβασμαDeploys writes and later uploads as
    ''' forDownload.xml.deploy.
    ''' </summary>
    Private Shared Function pathFileName_forDownloadXML() As String
        Dim fnXML As String = Path.Combine(My.Application.Info.DirectoryPath, "forDownload.xml")
        Return fnXML
    End Function

    ''' <summary>
    ''' Acts only on rows whose status is exactly "to download"; any other value, including one
    ''' typed into the grid, is passed over. Each row's exception is caught and written into its
    ''' status, so one failed file does not stop the rest.
    ''' </summary>
    Private Sub ληψηDeploys_εκκινηση(ByRef dt As DataTable, fnXML As String, Optional σιωπηλο As Boolean = False)
        If Not σιωπηλο AndAlso MessageBox.Show("Να ξεκινήσει το download;", "Ερώτηση", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

        Dim d As New Wait

        For Each r As DataRow In dt.Rows
            If Not σιωπηλο Then d.Εμφανισε("...downloading", φερε_fileName(r), True)

            Try
                If r("status") = "to download" Then
                    r("status") = "...downloading"

                    δημιουργίαΥποφακέλου(r)

                    Dim fullPathName As String = φερεFn(r)

                    ' downloadFromHTTP returns a Boolean, so the String status column receives its
                    ' text form, "True" or "False".
                    r("status") = downloadFromHTTP(φερε_fileName(r) & ".deploy", fullPathName)

                    ΝαΒάλωΤηνΣωστή_ModifyDate_στοΑρχειο(r, fullPathName)
                End If

            Catch ex As Exception
                If Not σιωπηλο Then d.Εμφανισε("...downloading", "Σφάλμα 2", True)
                If Not σιωπηλο Then MsgBox(ex.StackTrace.ToString)
                r("status") = "error: " & ex.ToString
            End Try
        Next

        ' In silent mode the wait object is created but never shown; it is closed either way.
        d.Κλεισε()
        d.Dispose()
    End Sub

    Private Sub εκκινησηΤουUpload(ByRef dt As DataTable, fnXML As String)
        Dim d As New Wait

        ' The wait object is created before the prompt and closed after it, whatever the answer.
        If MessageBox.Show("Να ξεκινήσει το upload;", "Ερώτηση", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            For Each r As DataRow In dt.Rows

                ' Rows whose subfolder is exactly one of these names are passed over and keep
                ' their status.
                Select Case r("subfolder")
                    Case "de", "es", "ja", "ru" : Continue For
                End Select

                Try
                    If r("status") = "to upload" Then
                        d.Εμφανισε("...uploading", r("fileName"), True)

                        r("status") = "...uploading"
                        ' The scanned subfolder starts with a backslash, or is empty for the
                        ' application folder itself, so it joins directly onto DirectoryPath.
                        Dim fnFrom As String = String.Format("{0}{1}\{2}", My.Application.Info.DirectoryPath, r("subfolder"), r("fileName"))
                        ' The subfolder is not part of the remote name; the table's fileName key
                        ' keeps the names unique.
                        Dim fnTo As String = String.Format("{0}/{1}.deploy", _ftpFullPath, r("fileName"))
                        ' Status becomes "uploaded" or the exception message that uploadFileToFTP
                        ' returns.
                        r("status") = uploadFileToFTP(fnFrom, fnTo, "<FTP_USER>", "<FTP_PASSWORD>").ToString
                    End If
                Catch ex As Exception
                    r("status") = "error: " & ex.ToString
                End Try
            Next

            ' The manifest goes up after the file loop, as forDownload.xml.deploy, whatever the
            ' individual files' results. It lists every scanned file, not only the uploaded ones.
            Dim fnTo_fnXML As String = String.Format("{0}/{1}.deploy", _ftpFullPath, Path.GetFileName(fnXML))
            uploadFileToFTP(fnXML, fnTo_fnXML, "<FTP_USER>", "<FTP_PASSWORD>").ToString()
        End If

        d.Κλεισε()
        d.Dispose()
    End Sub

    ''' <summary>
    ''' Saves the server manifest to forDownload_FromFTP.xml and returns its "files" table through
    ''' dtFTP, keyed on fileName alone, with two empty String columns added for the comparison step.
    ''' Returns False without touching dtFTP if the HTTP fetch fails.
    ''' </summary>
    Private Function ΛήψηΑρχειου_forDownloadXML(ByRef dtFTP As DataTable) As Boolean
        Dim res As Boolean = False
        If downloadFromHTTP("forDownload.xml.deploy", GetForDownload_FromFTP_xml) Then
            Dim dsFTP As New DataSet
            ' ReadXml infers every column as text from a manifest written without a schema. Later
            ' comparisons are therefore string comparisons, and LastWriteTime is turned back into
            ' a date with CDate.
            dsFTP.ReadXml(GetForDownload_FromFTP_xml)
            dtFTP = dsFTP.Tables("files").Copy
            dtFTP.Columns.Add("dateModifyOld", GetType(String))
            dtFTP.Columns.Add("status", GetType(String))
            Dim pk(0) As DataColumn
            pk(0) = dtFTP.Columns("fileName")
            dtFTP.PrimaryKey = pk
            dtFTP.AcceptChanges()
            res = True
        End If
        Return res
    End Function

    ''' <summary>
    ''' Every row starts as "to download"; only a local file with the same name and an equal
    ''' yyyyMMddHHmm stamp turns it to "is ok". Rows with no matching local file stay "to download"
    ''' and keep an empty dateModifyOld.
    ''' </summary>
    Private Sub ενημέρωσηΣτηλών_status_dateModify(ByRef dtFTP As DataTable)
        Try
            For Each r As DataRow In dtFTP.Rows
                Dim found As Boolean = False
                r("status") = "to download"

                ' The whole application tree is listed again for each manifest row, and the first
                ' file with a matching name in any subfolder decides the row.
                For Each fn As String In Directory.GetFiles(My.Application.Info.DirectoryPath, "*.*", SearchOption.AllDirectories)

                    Dim fileNameLocal As String = Path.GetFileName(fn)

                    Dim rFTP_fileName As String = r("filename")
                    If fileNameLocal = rFTP_fileName Then
                        found = True

                        Dim year As String = DateAndTime.Year(FileDateTime(fn))
                        Dim month As String = Right("0" & DateAndTime.Month(FileDateTime(fn)), 2)
                        Dim day As String = Right("0" & DateAndTime.Day(FileDateTime(fn)), 2)
                        Dim hour As String = Right("0" & DateAndTime.Hour(FileDateTime(fn)), 2)
                        Dim minute As String = Right("0" & DateAndTime.Minute(FileDateTime(fn)), 2)
                        ' The stamp is the year followed by zero-padded month, day, hour and
                        ' minute: a file last written on day 7 of month 3 at 09:05 ends in
                        ' "03070905". Seconds are ignored, so edits within the same minute compare
                        ' equal.
                        Dim dateModify As String = String.Format("{0}{1}{2}{3}{4}", year, month, day, hour, minute)

                        Dim dateModifyFtp As String = r("dateModify")

                        r("dateModifyOld") = dateModify
                        Try
                            If dateModifyFtp <> dateModify Then
                                r("status") = "to download"
                            Else
                                r("status") = "is ok"
                            End If
                            Exit For
                        Catch ex As Exception
                            r("status") = "to download"
                        End Try
                    End If
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' Clears the row states, so the grid receives the table as unchanged.
        dtFTP.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Sets ενεργεια on each row of dtLocal that the server manifest lacks (matched on subfolder
    ''' and fileName) or whose dateModify differs, and "is ok" otherwise. If the manifest cannot be
    ''' fetched, every row gets ενεργεια. dateModifyOld receives the server's stamp.
    ''' </summary>
    Private Sub ΛήψηΤου_forDownload_FromFTP_XML_ΓιαΝαΓίνειΗΣύγκρισηΜεΤο_forDownload(ByRef dtLocal As DataTable, ενεργεια As String)

        Dim ds As New DataSet
        Dim dt As DataTable = Nothing

        Dim ok As Boolean = False

        ' Removes a leftover local file named forDownload.xml.deploy before the fetch; the fetched
        ' manifest itself is saved as forDownload_FromFTP.xml.
        Dim fnXML_fromFTP_localCopy As String = My.Application.Info.DirectoryPath & "\forDownload.xml.deploy"
        Try
            If File.Exists(fnXML_fromFTP_localCopy) Then
                File.Delete(fnXML_fromFTP_localCopy)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        If downloadFromHTTP("forDownload.xml.deploy", GetForDownload_FromFTP_xml) Then
            ds.ReadXml(GetForDownload_FromFTP_xml)
            Try
                ' This composite key matches the Find call below, which passes subfolder and then
                ' fileName in the same order.
                Dim pk(1) As DataColumn
                pk(0) = ds.Tables("files").Columns("subfolder")
                pk(1) = ds.Tables("files").Columns("fileName")
                ds.Tables("files").PrimaryKey = pk
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

            ok = True
        End If
        Try
            dt = ds.Tables("files").Copy
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        If ok Then
            For Each rLocal As DataRow In dtLocal.Rows
                Try
                    Dim o As Object() = {rLocal("subfolder"), rLocal("fileName")}
                    ' Find returns Nothing for a missing row; reading from it then throws, and the
                    ' Catch marks the row with ενεργεια.
                    Dim rFTP As DataRow = dt.Rows.Find(o)
                    rLocal("dateModifyOld") = rFTP("dateModify")
                    If rLocal("dateModify") <> rFTP("dateModify") Then
                        rLocal("status") = ενεργεια
                    Else
                        rLocal("status") = "is ok"
                    End If
                Catch ex As Exception
                    rLocal("status") = ενεργεια
                End Try
            Next
        Else 'δεν βρέθηκε το forDownload.xml στο αποθετήριο
            For Each rLocal As DataRow In dtLocal.Rows
                rLocal("status") = ενεργεια
            Next
        End If

        dtLocal.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Copies the manifest's LastWriteTime onto the downloaded file, so the file carries the
    ''' publisher's write time rather than the download time.
    ''' </summary>
    Private Sub ΝαΒάλωΤηνΣωστή_ModifyDate_στοΑρχειο(ByVal rNew As DataRow, ByVal fn As String)
        File.SetLastWriteTime(fn, CDate(rNew("LastWriteTime")))
    End Sub

    Private Function φερεFn(ByVal rNew As DataRow) As String
        Try
            ' For subfolder "\Reports" and fileName "a.repx" this gives DirectoryPath &
            ' "\Reports\a.repx.deploy"; an empty subfolder gives DirectoryPath & "\a.repx.deploy".
            Dim fullPathName As String = String.Format("{0}{1}\{2}", My.Application.Info.DirectoryPath, φερε_subFolder(rNew), φερε_fileName(rNew)) & ".deploy"
            Return fullPathName
        Catch ex As Exception
            rNew("status") = "Πρόβλημα στην προετοιμασία του fullPathName αρχείου .deploy (fn): "
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Flat FTP path under the product folder, in the same form as fnTo in εκκινησηΤουUpload.
    ''' </summary>
    Private Function φερεFnRemote(ByVal rNew As DataRow) As String
        Dim f_ftpFullPath As String = String.Format("{0}/{1}.deploy", _ftpFullPath, φερε_fileName(rNew))
        Return f_ftpFullPath
    End Function

    ''' <summary>
    ''' Relies on subfolder starting with a backslash, as the scan stores it; an empty subfolder
    ''' resolves to the application folder, which already exists.
    ''' </summary>
    Private Sub δημιουργίαΥποφακέλου(ByVal rNew As DataRow)
        Dim subF As String = ""
        Try
            subF = My.Application.Info.DirectoryPath & φερε_subFolder(rNew)
        Catch ex As Exception
            rNew("status") = "Πρόβλημα στην προετοιμασία ονόματος του φακέλου (subF): "
        End Try

        Try
            If Not Directory.Exists(subF) Then Directory.CreateDirectory(subF)
        Catch ex As Exception
            rNew("status") = "Πρόβλημα στην δημιουργία του φακέλου (subF): "
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Returns an empty string when the row has no subfolder column or its value cannot be
    ''' converted to text.
    ''' </summary>
    Private Shared Function φερε_subFolder(ByVal rNew As DataRow) As String
        Try
            Return rNew("subfolder")
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    Private Shared Function φερε_fileName(ByVal rNew As DataRow) As String
        Try
            Return rNew("fileName")
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Local save path for the manifest fetched from the server, kept apart from forDownload.xml so
    ''' the file written for upload is not overwritten.
    ''' </summary>
    Private Shared Function GetForDownload_FromFTP_xml() As String
        Dim fnXML_fromFTP As String = My.Application.Info.DirectoryPath & "\forDownload_FromFTP.xml"
        Return fnXML_fromFTP
    End Function

    ''' <summary>
    ''' The editable grid lets the user change status text before confirming; because the transfer
    ''' loops match exact strings, this is how a row is forced into or out of a transfer.
    ''' LastWriteTime is hidden and Cancel is removed, and the caller reads DialogResult after
    ''' ShowDialog returns.
    ''' </summary>
    Private Sub δείξεΠινακα(ByRef fdialog As f_GridViewDialog, dt As DataTable)
        With fdialog
            .GridControl1.DataSource = dt
            .GridView1.Columns("status").Width = 100
            .GridView1.Columns("LastWriteTime").VisibleIndex = -1
            .ΑκυροSimpleButton.Visible = False
            .GridView1.OptionsBehavior.Editable = True
            .ShowDialog()
        End With
    End Sub

    Private Sub κανε_forDownload_XML(ByRef dt As DataTable, ByRef dtParams As DataTable, fnXML As String)
        ' The target is always forDownload.xml in the application folder, whatever path was passed
        ' in.
        fnXML = Path.Combine(My.Application.Info.DirectoryPath, "forDownload.xml")
        κανε_forDownloadXML(dt, dtParams, fnXML)
    End Sub


#Region "Γέμισε Πίνακα dt"

    ''' <summary>
    ''' The patterns are applied one after another, and a file that matches none of them is left
    ''' out. Names must be unique across all patterns because fileName is the table's key.
    ''' </summary>
    Private Sub γεμισεΠινακα_dt(ByRef dt As DataTable)
        προετοιμασιαΑρχειωνΠρογραμματοςΓιαUpload_wildCard(dt, "*.exe")
        προετοιμασιαΑρχειωνΠρογραμματοςΓιαUpload_wildCard(dt, "*.dll")
        προετοιμασιαΑρχειωνΠρογραμματοςΓιαUpload_wildCard(dt, "*.repx")
        προετοιμασιαΑρχειωνΠρογραμματοςΓιαUpload_wildCard(dt, "*.png")
        προετοιμασιαΑρχειωνΠρογραμματοςΓιαUpload_wildCard(dt, "Evteno2.bak")
        dt.AcceptChanges()
    End Sub

    Private Sub γεμισεΠινακα_dtParams(ByRef dtParams As DataTable)
        γεμισεΠινακα_dtParamsExtracted(dtParams, "Sql server 2008 r2 express", "https://download.microsoft.com/download/5/5/8/558522E0-2150-47E2-8F52-FF4D9C3645DF/SQLEXPRWT_x64_ENU.exe")
    End Sub

    ''' <summary>
    ''' Adds one name/value row and accepts it.
    ''' </summary>
    Private Shared Sub γεμισεΠινακα_dtParamsExtracted(dtParams As DataTable, name As String, value As String)
        Dim r As DataRow
        r = dtParams.NewRow
        r("paramsName") = name
        r("paramsValue") = value
        dtParams.NewRow()
        dtParams.Rows.Add(r)
        dtParams.AcceptChanges()
    End Sub

#End Region  '  Γέμισε Πίνακα dt

#Region "Δημιουργησε Πίνακα"
    ''' <summary>
    ''' fileName is the sole key, so two scanned files with the same name in different subfolders
    ''' cannot both be added.
    ''' </summary>
    Private Sub δημιουργησεΠινακα_dt(ByRef dt As DataTable)
        dt.TableName = "files"

        dt.Columns.Add("subfolder", GetType(String))
        dt.Columns.Add("fileName", GetType(String))
        dt.Columns.Add("size", GetType(Integer))
        dt.Columns.Add("dateModify", GetType(String))
        dt.Columns.Add("dateModifyOld", GetType(String))
        dt.Columns.Add("status", GetType(String))
        dt.Columns.Add("LastWriteTime", GetType(Date))

        Dim pk(0) As DataColumn
        pk(0) = dt.Columns("fileName")
        dt.PrimaryKey = pk
    End Sub

    Private Sub δημιουργησεΠινακα_dtParams(ByRef dtParams As DataTable)
        dtParams.TableName = "params"

        dtParams.Columns.Add("paramsName", GetType(String))
        dtParams.Columns.Add("paramsValue", GetType(String))
    End Sub

    ''' <summary>
    ''' Both tables become members of this DataSet, whose name becomes the XML root element.
    ''' IgnoreSchema writes only the data, so readers infer every column as text.
    ''' </summary>
    Private Sub κανε_forDownloadXML(dt As DataTable, ByRef dtParams As DataTable, fnXML As String)
        Dim ds As New DataSet
        ds.DataSetName = Application.ProductName
        ds.Tables.Add(dt)
        ds.Tables.Add(dtParams)
        ds.WriteXml(fnXML, XmlWriteMode.IgnoreSchema)
    End Sub
#End Region 'Δημιουργησε Πίνακα


#Region "Προετοιμασία Αρχέιου Προγράμματος Για Upload wildCard"
    ''' <summary>
    ''' For each file under the application tree that matches wildCard, builds a row with its name,
    ''' its subfolder relative to the application folder, its size in KB, its minute stamp and its
    ''' exact write time. Any failure, including a duplicate fileName, is shown in a message box and
    ''' only that file is skipped.
    ''' </summary>
    Private Sub προετοιμασιαΑρχειωνΠρογραμματοςΓιαUpload_wildCard(ByRef dt As DataTable, wildCard As String)
        For Each fn As String In Directory.GetFiles(My.Application.Info.DirectoryPath, wildCard, SearchOption.AllDirectories)
            Try
                Dim fileName As String = Path.GetFileName(fn)
                Dim subfolder As String = Path.GetDirectoryName(fn) 'υποφακελος
                ' Keeps the leading backslash: a file in DirectoryPath\Reports gives "\Reports",
                ' and one in DirectoryPath itself gives "".
                subfolder = subfolder.Replace(My.Application.Info.DirectoryPath, "")

                Dim Fsize As Integer = φερεΜεγεθος(fn)
                Dim lastModify As Date = FileDateTime(fn)

                Dim r As DataRow = dt.NewRow
                r("fileName") = fileName
                r("subfolder") = subfolder
                r("size") = Fsize

                Dim year As String = DateAndTime.Year(lastModify)
                Dim month As String = Right("0" & DateAndTime.Month(lastModify), 2)
                Dim day As String = Right("0" & DateAndTime.Day(lastModify), 2)
                Dim hour As String = Right("0" & DateAndTime.Hour(lastModify), 2)
                Dim minute As String = Right("0" & DateAndTime.Minute(lastModify), 2)
                r("dateModify") = String.Format("{0}{1}{2}{3}{4}", year, month, day, hour, minute)
                ' Kept at full precision beside the minute stamp so that a download can restore
                ' the exact write time.
                r("LastWriteTime") = IO.File.GetLastWriteTime(fn)

                Dim le As New List(Of String)
                le.Add("\ja") : le.Add("\de") : le.Add("\es") : le.Add("\ru")

                ' Excludes Visual Studio host executables and the four culture folders listed
                ' above; the folder test needs the leading-backslash form.
                If InStr(fileName, "vshost.exe") = 0 And Not le.Contains(subfolder) Then
                    dt.NewRow()
                    dt.Rows.Add(r)
                End If

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Size in KB, where CInt rounds halves to even: 1536 bytes (1.5) gives 2, 2560 bytes (2.5)
    ''' gives 2, and up to 512 bytes gives 0. Any error also gives 0.
    ''' </summary>
    Private Shared Function φερεΜεγεθος(ByVal f As String) As Integer
        Try
            Return CInt(FileLen(f) / 1024)
        Catch ex As Exception
            Return 0
        End Try
    End Function


#End Region


    ''' <summary>
    ''' Sends the whole file as one FTP upload and returns "uploaded", or shows the exception
    ''' message and returns it; callers store the result in the status column.
    ''' </summary>
    Private Function uploadFileToFTP(ByVal FullLocalPathFile As String, ByVal FullRemotePathFile As String, ByVal UserName As String, ByVal Password As String) As String
        Try
            Dim request As FtpWebRequest = FtpWebRequest.Create(FullRemotePathFile)
            request.Credentials = New NetworkCredential(UserName, Password)
            ' ReadWriteTimeout is in milliseconds: 10,000,000 ms is 10,000 seconds, about 2 hours
            ' 47 minutes.
            request.ReadWriteTimeout = 10000000
            ' With no proxy set, the system proxy settings are not used.
            request.Proxy = Nothing
            request.Method = WebRequestMethods.Ftp.UploadFile
            ' The string converts to Boolean False, so the transfer uses active mode.
            request.UsePassive = "False"

            ' The whole file is loaded into memory before it is sent.
            Dim FileContent() As Byte = IO.File.ReadAllBytes(FullLocalPathFile)

            Using StreamWr = request.GetRequestStream

            'Write the file data into the stream
            StreamWr.Write(FileContent, 0, FileContent.Length)

            StreamWr.Close()
            End Using
            Return "uploaded"
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
            Return ex.Message.ToString
        End Try
    End Function

    ''' <summary>
    ''' Deletes any existing target first, then fetches the HTTP base path plus the given name.
    ''' Returns True on success and False on any exception, including one from the delete.
    ''' </summary>
    Private Function downloadFromHTTP(ByVal ονομαΑρχειουΣτοSite_fileName As String, ByVal ληψηΣαν_FullPathName As String) As Boolean
        Try
            If File.Exists(ληψηΣαν_FullPathName) Then
                File.Delete(ληψηΣαν_FullPathName)
            End If

            Using wr As New WebClient
                wr.DownloadFile(New Uri(_httpFullPath & ονομαΑρχειουΣτοSite_fileName), ληψηΣαν_FullPathName)
                wr.Dispose()
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region 'Private Methods

#Region "Implements IDisposable"
    ''' <summary>
    ''' The class holds no unmanaged resources; this only marks the instance as disposed.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region  ' Implements IDisposable


#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

#End Region
End Class
