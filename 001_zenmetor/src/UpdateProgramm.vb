Imports System.Net
Imports System.IO
Imports FensaRo

''' <summary>
''' Publishes the application's own files to an FTP server as .deploy copies, offering only those
''' that changed since the last publish. ανέβασμαDeploys drives the sequence. It scans the
''' application folder into a table of files with a KB size and a minute-resolution modification
''' stamp, then writes that table plus a parameters table to a local forDownload.xml manifest. It
''' downloads the previously published manifest and marks each local row "is ok" or "to upload" by
''' comparing stamps. The user reviews and may edit these statuses in a grid dialog; on confirmation
''' each "to upload" file is sent, then the new manifest itself, which the next run compares
''' against.
''' </summary>
Public Class UpdateProgramm
    Implements IDisposable

    ''' <summary>
    ''' The server address and credentials are read from application settings on each access.
    ''' downloadFromFTP uses them as defaults, and the upload steps use them directly.
    ''' </summary>
    Private ReadOnly Property _ftpUsername As String
        Get
            Return My.Settings.UpdatesFtpUserName
        End Get
    End Property

    Private ReadOnly Property _ftpPassword As String
        Get
            Return My.Settings.UpdatesFtpPassword
        End Get
    End Property

    ''' <summary>
    ''' Remote folder that the upload step puts in front of every .deploy file name and of the
    ''' manifest.
    ''' </summary>
    Private ReadOnly Property _ftpPath As String
        Get
            Return "/httpdocs/Vendor/Applic/prinonia_aade"
        End Get
    End Property

    Private ReadOnly Property _ftpServer As String
        Get
            Return My.Settings.UpdatesFtpUrl
        End Get
    End Property

    Private ReadOnly Property _httpFullPath As String
        Get
            Return String.Format("http://www.vendor.example/Applic/{0}/", LCase(Application.ProductName))
        End Get
    End Property

    ''' <summary>
    ''' Local file in the application folder that receives the downloaded remote manifest, kept
    ''' apart from the forDownload.xml this run writes.
    ''' </summary>
    Private ReadOnly Property _ForDownload_FromFTP_xml As String
        Get
            Dim fnXML As String = My.Application.Info.DirectoryPath & "\forDownload_FromFTP.xml"
            Return fnXML
        End Get
    End Property

    ''' <summary>
    ''' fileName alone is the primary key, so two files with the same name in different subfolders
    ''' cannot both be added; the second Rows.Add throws and the scanning loop reports it.
    ''' dateModify holds the local stamp, dateModifyOld the remote one, and status the comparison
    ''' result.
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

    Private Sub γεμισεΠινακα_dt(ByRef dt As DataTable)

        προετοιμασιαΑρχειωνΠρογραμματοςΓιαUpload_wildCard(dt, "*.exe")
        προετοιμασιαΑρχειωνΠρογραμματοςΓιαUpload_wildCard(dt, "*.dll")
        προετοιμασιαΑρχειωνΠρογραμματοςΓιαUpload_wildCard(dt, "Evteno2.bak")

        ' Marks the scanned rows as unchanged before the comparison step edits their status.
        dt.AcceptChanges()

    End Sub

    ''' <summary>
    ''' Returns the size in KB rounded by CInt: 1536 bytes gives 1.5, which rounds to 2, and files
    ''' up to 512 bytes give 0. Any error reading the length also yields 0.
    ''' </summary>
    Private Shared Function φερεΜεγεθος(ByVal f As String) As Integer    'KB file size
        Dim iFileSize As Integer
        Try
            iFileSize = CInt(FileLen(f) / 1024)
        Catch ex As Exception
            iFileSize = 0
        End Try
        Return iFileSize
    End Function
    '========================
    Private Sub προετοιμασιαΑρχειωνΠρογραμματοςΓιαUpload_wildCard(ByRef dt As DataTable, ByVal wildCard As String)

        Dim dmod As Date
        Dim szfile As Integer
        ' Searches the whole tree below the application folder, so files in every subfolder are
        ' found unless filtered out below.
        Dim arrFiles() As String = Directory.GetFiles(My.Application.Info.DirectoryPath, wildCard, SearchOption.AllDirectories)

        For Each fn As String In arrFiles
            Try
                Dim fName As String = Path.GetFileName(fn)
                Dim fFolder As String = Path.GetDirectoryName(fn)
                ' Removing the application path leaves the relative folder: an empty string for
                ' the root, or a value such as "\de" for a subfolder. Upload later joins this back
                ' to form the local path.
                fFolder = fFolder.Replace(My.Application.Info.DirectoryPath, String.Empty)

                szfile = φερεΜεγεθος(fn)       'KB file size
                dmod = FileDateTime(fn)
                Dim dr As DataRow = dt.NewRow()
                dr("fileName") = fName
                dr("subfolder") = fFolder
                dr("size") = szfile
                Dim yyyy As String = Year(dmod)
                ' Each part is padded by prefixing "0" and keeping the last two characters, so
                ' month 3 becomes "03" and month 12 stays "12". This gives a fixed-width stamp
                ' that compares by plain string equality.
                Dim mm As String = Right("0" & CStr(Month(dmod)), 2)
                Dim dd As String = Right("0" & CStr(Microsoft.VisualBasic.DateAndTime.Day(dmod)), 2)
                Dim ho As String = Right("0" & CStr(Microsoft.VisualBasic.DateAndTime.Hour(dmod)), 2)
                Dim mi As String = Right("0" & CStr(Microsoft.VisualBasic.DateAndTime.Minute(dmod)), 2)
                ' Minutes are the finest unit, so a rewrite within the same minute yields the same
                ' stamp and is not seen as a change.
                dr("dateModify") = String.Format("{0}{1}{2}{3}{4}", yyyy, mm, dd, ho, mi)
                dr("LastWriteTime") = System.IO.File.GetLastWriteTime(fn)

                ' Only a relative folder exactly equal to one of these four is skipped; files in
                ' deeper folders beneath them still pass.
                Dim folders_ToNotInclude As New List(Of String) From {"\ja", "\de", "\es", "\ru"}

                If InStr(fName, "vshost.exe") = 0 And folders_ToNotInclude.Contains(fFolder) = False Then
                    dt.NewRow()
                    dt.Rows.Add(dr)
                End If
            Catch ex As Exception
                ' Any failure, including a duplicate fileName key on Rows.Add, is shown to the
                ' user and the loop continues with the next file.
                MsgBox(ex.ToString)

            End Try
        Next
    End Sub
    '========================
    Private Sub δημιουργησεΠινακα_dtParams(ByRef dtParams As DataTable)
        ' The table name becomes the element name of its rows in the manifest XML.
        dtParams.TableName = "params"
        dtParams.Columns.Add("paramsName", GetType(String))
        dtParams.Columns.Add("paramsValue", GetType(String))
    End Sub

    Private Sub γεμισεΠινακα_dtParams(ByRef dtParams As DataTable)

        ' The parameters table gets one fixed pair: a name and a download address.
        Dim name As String = "Sql server 2008 r2 express"
        Dim value As String = "https://download.microsoft.com/download/5/5/8/558522E0-2150-47E2-8F52-FF4D9C3645DF/SQLEXPRWT_x64_ENU.exe"
        γεμισεΠινακα_dtParamsExtracted(dtParams, name, value)

    End Sub

    ''' <summary>
    ''' Adds the row and accepts it, so the table has no pending changes when written.
    ''' </summary>
    Private Shared Sub γεμισεΠινακα_dtParamsExtracted(dtParams As DataTable, name As String, value As String)
        Dim dr As DataRow = dtParams.NewRow
        dr("paramsName") = name
        dr("paramsValue") = value
        dtParams.NewRow()
        dtParams.Rows.Add(dr)
        dtParams.AcceptChanges()
    End Sub

    Private Sub κανε_forDownloadXML(dt As DataTable, ByRef dtParams As DataTable, fnXML As String)
        Dim ds As New DataSet

        ' The DataSet name becomes the manifest's root element. IgnoreSchema writes data only, so
        ' a later ReadXml infers every column as text.
        ds.DataSetName = Application.ProductName

        ' Adding the tables ties them to this DataSet, so neither can be added to another DataSet
        ' afterwards.
        ds.Tables.Add(dt)
        ds.Tables.Add(dtParams)

        ' The manifest is written before the comparison step, so it carries no status or remote
        ' stamp values, only the scan data.
        ds.WriteXml(fnXML, XmlWriteMode.IgnoreSchema)
    End Sub

    Private Sub κανε_forDownload_XML(ByRef dt As DataTable, ByRef dtParams As DataTable, fnXML As String)
        ' The passed path is overwritten, so the manifest always goes to forDownload.xml in the
        ' application folder, the same path pathFileName_forDownloadXML returns.
        fnXML = Path.Combine(My.Application.Info.DirectoryPath, "forDownload.xml")
        κανε_forDownloadXML(dt, dtParams, fnXML)
    End Sub

    Private Shared Function pathFileName_forDownloadXML() As String
        Dim fn As String = Path.Combine(My.Application.Info.DirectoryPath, "forDownload.xml")
        Return fn
    End Function

    ''' <summary>
    ''' An empty server, user or password falls back to the settings value. Server and remote path
    ''' are joined with nothing between them, so remoteFilePath must begin with a slash. Any
    ''' exception makes the function return False instead of throwing.
    ''' </summary>
    Public Function downloadFromFTP(ByVal remoteFilePath As String, ByVal localFilePath As String, Optional ByVal ftpServer As String = "", Optional ByVal UserName As String = "", Optional ByVal Password As String = "") As Boolean

        If ftpServer = "" Then
            ftpServer = _ftpServer
        End If
        If UserName = "" Then
            UserName = _ftpUsername
        End If
        If Password = "" Then
            Password = _ftpPassword
        End If

        Try
            ' Get the object used to communicate with the server
            Dim remoteFilePath_ = String.Format("{0}{1}", ftpServer, remoteFilePath)

            Dim request As FtpWebRequest = CType(WebRequest.Create(New Uri(remoteFilePath_)), FtpWebRequest)
            request.Method = WebRequestMethods.Ftp.DownloadFile

            ' Provide the Credential
            request.Credentials = New NetworkCredential(UserName, Password)

            'Δημιουργια .part αρχειου 
            If System.IO.File.Exists(localFilePath & ".part") = True Then
                System.IO.File.Delete(localFilePath & ".part")
            End If
            ' The body is streamed into a separate .part file, so the target is replaced only
            ' after the whole transfer completes. A failed transfer leaves the earlier target
            ' untouched.
            Using response As FtpWebResponse = CType(request.GetResponse(), FtpWebResponse)
                Using responseStream As IO.Stream = response.GetResponseStream()
                    Using fs = System.IO.File.Create(localFilePath & ".part")
                        Dim buffer(1024) As Byte

                        Dim bytesRead As Integer

                        Do

                            ' Read returns 0 at the end of the stream; the final zero-byte Write
                            ' changes nothing, and the loop then ends.
                            bytesRead = responseStream.Read(buffer, 0, buffer.Length)

                            fs.Write(buffer, 0, bytesRead)

                        Loop While bytesRead > 0
                    End Using
                End Using
            End Using
            'Πληρωση αρχειου τελικο και σβησε το .part
            If System.IO.File.Exists(localFilePath & ".part") Then
                ' Deleting a missing file does not throw, so this works for a first download too;
                ' Move needs the destination to be absent.
                System.IO.File.Delete(localFilePath)
                System.IO.File.Move(localFilePath & ".part", localFilePath)
            End If
            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    Private Sub ΛήψηΤου_forDownload_FromFTP_XML_ΓιαΝαΓίνειΗΣύγκρισηΜεΤο_forDownload(ByRef dtLocal As DataTable, ενεργεια As String)
        Dim ds As New DataSet
        Dim dt As DataTable
        Dim hasData As Boolean = False

        Dim local_FromFTP_xml = My.Application.Info.DirectoryPath & "\forDownload.xml.deploy"
        Try
            If System.IO.File.Exists(local_FromFTP_xml) Then
                System.IO.File.Delete(local_FromFTP_xml)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' On success the remote manifest is saved to the local comparison file and read back with
        ' an inferred schema, so its stamps arrive as strings.
        If downloadFromFTP("/httpdocs/Vendor/Applic/prinonia_aade/forDownload.xml.deploy", _ForDownload_FromFTP_xml, "", "", "") = True Then
            ds.ReadXml(_ForDownload_FromFTP_xml)
            Try
                ' The remote key is subfolder plus fileName, so the Find below needs both values
                ' in that order.
                Dim pk(1) As DataColumn
                pk(0) = ds.Tables("files").Columns("subfolder")
                pk(1) = ds.Tables("files").Columns("fileName")
                ds.Tables("files").PrimaryKey = pk
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

            hasData = True
        End If

        ' If the download failed there is no files table, so Copy throws, the error is shown and
        ' dt stays Nothing; dt is only used when hasData is True.
        dt = Nothing
        Try
            dt = ds.Tables("files").Copy
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        If hasData = True Then
            For Each drLocal As DataRow In dtLocal.Rows
                Try
                    ' The remote stamp is copied into dateModifyOld. Equal stamps give "is ok"; a
                    ' remote stamp ending 1405 against a local one ending 1407 gives the action
                    ' status. Size is not compared.
                    Dim dr As DataRow = dt.Rows.Find({drLocal("subfolder"), drLocal("fileName")})
                    If IsNothing(dr) = False Then
                        drLocal("dateModifyOld") = dr("dateModify").ToString
                        If drLocal("dateModify").ToString <> dr("dateModify").ToString Then
                            drLocal("status") = ενεργεια
                        Else
                            drLocal("status") = "is ok"
                        End If
                    Else
                        'εαν δεν τον βρει στο remote τον θεωρει ως νεο
                        drLocal("status") = ενεργεια
                    End If
                Catch ex As Exception
                    ' A lookup error is treated like a changed file, so the file is offered for
                    ' upload rather than silently dropped.
                    drLocal("status") = ενεργεια
                End Try
            Next
        Else
            ' Without a remote manifest, every local file gets the action status.
            For Each drLocal As DataRow In dtLocal.Rows
                drLocal("status") = ενεργεια
            Next
        End If
        dtLocal.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Hides LastWriteTime and allows editing, so the user can change a status, for example away
    ''' from "to upload" to skip a file. ShowDialog blocks until the dialog closes; the caller then
    ''' reads DialogResult.
    ''' </summary>
    Private Sub δείξεΠινακα(ByRef fdialog As f_GridViewDialog, dt As DataTable)
        With fdialog
            .GridView1.GridControl.DataSource = dt
            .GridView1.Columns("status").Width = 100
            .GridView1.Columns("LastWriteTime").VisibleIndex = -1
            .GridView1.OptionsBehavior.Editable = True
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Joins server and path with a slash, sends the whole file read into memory, and lets
    ''' GetResponse complete the transfer. Returns "uploaded" or the exception message, which is
    ''' also shown, and the caller stores it as the row status.
    ''' </summary>
    Public Function uploadFileToFTP(ftpServer As String, remoteFilePath As String, localFilePath As String, UserName As String, Password As String) As String
        Try
            Dim remoteFilePath_ = String.Format("{0}/{1}", ftpServer, remoteFilePath)
            Dim request As FtpWebRequest = CType(FtpWebRequest.Create(New Uri(remoteFilePath_)), FtpWebRequest)
            request.Method = WebRequestMethods.Ftp.UploadFile
            request.Credentials = New NetworkCredential(UserName, Password)

            ' Copy the contents of the file to the request stream.
            Dim fileToUpload As Byte() = File.ReadAllBytes(localFilePath)
            Using requestStream = request.GetRequestStream()
                requestStream.Write(fileToUpload, 0, fileToUpload.Length)
            End Using

            Using response As FtpWebResponse = CType(request.GetResponse(), FtpWebResponse)
            End Using
            Return "uploaded"
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
            Return ex.Message.ToString
        End Try

    End Function

    Private Sub εκκινησηΤουUpload(ByRef dt As DataTable, fnXML As String)
        ' No is the default button, so pressing Enter does not start the upload.
        If MessageBox.Show("Να ξεκινήσει το upload;", "Ερώτηση", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            For Each dr As DataRow In dt.Rows
                Dim tmp As String = dr("subfolder").ToString
                If tmp = "de" OrElse tmp = "es" OrElse tmp = "ja" OrElse tmp = "ru" Then
                    Continue For
                End If

                Try
                    ' Only rows still marked exactly "to upload" are sent, so rows the user
                    ' changed in the grid are left alone.
                    If dr("status").ToString = "to upload" Then
                        dr("status") = "...uploading"

                        ' subfolder is empty or starts with a backslash, so "" gives the
                        ' application folder plus "\a.dll", and "\x" gives the application folder
                        ' plus "\x\a.dll".
                        Dim localFilePath As String = String.Format("{0}{1}\{2}", My.Application.Info.DirectoryPath, dr("subfolder"), dr("fileName"))
                        ' The remote name drops the subfolder and adds .deploy, so all files land
                        ' in one remote folder; the fileName key keeps those names distinct.
                        Dim remoteFilePath As String = String.Format("{0}/{1}.deploy", Me._ftpPath, dr("fileName"))

                        dr("status") = uploadFileToFTP(Me._ftpServer, remoteFilePath, localFilePath, Me._ftpUsername, Me._ftpPassword).ToString
                    End If
                Catch ex As Exception
                    dr("status") = "error: " & ex.ToString
                End Try
            Next

            ' The new manifest is uploaded last, whatever the per-file results were, as
            ' forDownload.xml.deploy, which is the file the next run downloads for comparison.
            Dim remoteFilePath_For_Download_XML As String = String.Format("{0}/{1}.deploy", Me._ftpPath, Path.GetFileName(fnXML))
            uploadFileToFTP(Me._ftpServer, remoteFilePath_For_Download_XML, fnXML, Me._ftpUsername, Me._ftpPassword).ToString()

        End If
    End Sub

    ''' <summary>
    ''' The steps must run in this order: the manifest is written from the fresh scan, and the
    ''' comparison then fills status on that same table before the grid shows it.
    ''' </summary>
    Public Sub ανέβασμαDeploys()

        Try
            Dim dt As New DataTable
            δημιουργησεΠινακα_dt(dt)
            γεμισεΠινακα_dt(dt)

            Dim dtParams As New DataTable
            δημιουργησεΠινακα_dtParams(dtParams)
            γεμισεΠινακα_dtParams(dtParams)

            κανε_forDownload_XML(dt, dtParams, pathFileName_forDownloadXML)
            ΛήψηΤου_forDownload_FromFTP_XML_ΓιαΝαΓίνειΗΣύγκρισηΜεΤο_forDownload(dt, "to upload")
            Dim fdialog As New f_GridViewDialog
            δείξεΠινακα(fdialog, dt)
            ' Only OK from the grid continues. The dialog is then shown again so the user sees the
            ' per-row results written into status.
            If fdialog.DialogResult = DialogResult.OK Then
                εκκινησηΤουUpload(dt, pathFileName_forDownloadXML)
                fdialog.ShowDialog()
                fdialog.Dispose()
            Else
                fdialog.Dispose()
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try


    End Sub

#Region "IDisposable Support"
    ''' <summary>
    ''' Nothing is released; the flag only records that Dispose ran.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
