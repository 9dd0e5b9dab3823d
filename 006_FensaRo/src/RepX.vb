' Loads, designs, previews, prints and exports DevExpress report layouts (.repx files) kept in a
' per-module folder under the application directory, filling them with data from SQL queries
' stored as resources or overridden by .sql files beside the layouts. The constructor fixes that
' folder in fn from the module enum and creates it, and every later method that lists, opens or
' names layouts builds its paths from fn. ΕκτυπωσηΠαραστατικου shows a RepX_ΕρώτΕκύπΠαρ dialog,
' keeps it in f, runs the document query for each chosen row and hands each DataSet to
' Εκτυπωση_Προεπισκοπιση_Σχεδίαση_PDF_Εντύπων, which dispatches on the requested action. The
' SQL-file helpers and the email sender read f, so they rely on ΕκτυπωσηΠαραστατικου having
' assigned it first.
Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports FensaRo.RepX
Imports System.Text
Imports System.Deployment.Application
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

Public Class RepX
    Implements IDisposable

    Private cl_formUtils As New FormUtils
    Private cl_wait As New Wait
    ''' <summary>
    ''' Created in the constructor with the same connection string; every query in this class goes
    ''' through it.
    ''' </summary>
    Private cl_mdlExecuteSQL As MdlExecuteSQL
    Private _connStr As String
    Private parentForm As Form
    ''' <summary>
    ''' Module chosen at construction; it selects both the layout folder and which resource query a
    ''' document uses.
    ''' </summary>
    Private _ενοτηταΦορμων As ενοτηταΦορμων
    ''' <summary>
    ''' Folder of the layouts and .sql files for the module, set once in the constructor; every
    ''' layout or .sql path in this class is built from it.
    ''' </summary>
    Private fn As String
    ''' <summary>
    ''' Dialog from the last ΕκτυπωσηΠαραστατικου call; ανΥπαρχειΣυνωνυμοSQLαρχειο,
    ''' δημιουργιαΣυνωνυμουSQLαρχειου and Αποστολη_Με_email read its grid and text fields, so it is
    ''' Nothing until that method has run.
    ''' </summary>
    Private f As RepX_ΕρώτΕκύπΠαρ

    ''' <summary>
    ''' φορμα, εκτυπωτης, sq and dsReport are overwritten for each printed row, so after a print run
    ''' they hold the values of the last row handled.
    ''' </summary>
    Private φορμα As String = ""
    Private εκτυπωτης As String = ""
    Private sq As String
    Private dsReport As New DataSet
    ''' <summary>
    ''' Document id passed to ΕκτυπωσηΠαραστατικου; its ToString value goes into the FILTER_REPORT
    ''' filter and the update that marks the document printed.
    ''' </summary>
    Private idPar As Object
    ''' <summary>
    ''' ερωτημαSQL and δημιουργιαΕρωτημαSQL do nothing in
    ''' Εκτυπωση_Προεπισκοπιση_Σχεδίαση_PDF_Εντύπων; only ΕκτυπωσηΠαραστατικου acts on them.
    ''' </summary>
    Enum ενεργειαRepX As Integer
        Σχεδιαση = 0
        Προεπισκοπιση = 1
        Εκτυπωση = 2
        ΣεPDF = 3
        ''' <summary>
        ''' Exports a PDF into the application folder and then offers to send it by email.
        ''' </summary>
        email = 4
        ερωτημαSQL = 5 'Με το πάτημα αυτής της επιλογής ανοίγει ο IDE που στο Windows είναι ο Notepad για να πειρασθεί να αλλάξει ο προγραμματιστής το επιθυμητό. ΜΟΝΟ για τον προγραμματιστή. Από το γραφικό περιβάλλον του ΑΔΑΜ δε μπορεί να τον πειράξει.
        δημιουργιαΕρωτημαSQL = 6 'Με το πάτημα τής επιλογής αυτής αντιγράφεται το ήδη υπάρχον SQL από τους μόνιμους substitution πόρους έτσι ώστε να αποθηκευτεί στο φάκελο όπου είναι αποθηκευμένη και η φόρμα και να ξεχειλωθεί. ΜΟΝΟ για τον προγραμματιστή. Από το γραφικό περιβάλλον του ΑΔΑΜ δε μπορεί να τον πειράξει.
        ΣεJPG = 7
    End Enum
    ''' <summary>
    ''' Several members share a folder: ΠωλησειςΑγορες, Παραστατικά and
    ''' _Διαχείρισής_Γονικών_Παραστατικών all map to Forms\Trans, and Φακελος_Forms uses the Forms
    ''' root itself.
    ''' </summary>
    Enum ενοτηταΦορμων As Integer
        ΠωλησειςΑγορες = 0
        ΕισπραξειςΠληρωμες = 1
        Συναλλασσομενοι = 2
        Ειδη = 3
        ΑπογραφεςΕιδων = 4
        Φακελος_Forms = 5
        Παραστατικά = 6
        Καταχωρήσεις = 7
        Παραγωγή = 8
        _315_Αποθήκη = 9
        _Διαχείρισής_Γονικών_Παραστατικών = 10
    End Enum


    ''' <summary>
    ''' Defaults to the ΠωλησειςΑγορες module with no parent form, so the designer window gets no
    ''' MDI parent.
    ''' </summary>
    Sub New(ByVal connStr As String)
        Me.New(connStr, ενοτηταΦορμων.ΠωλησειςΑγορες, Nothing)
    End Sub
    ''' <summary>
    ''' Chooses the module but still passes no parent form.
    ''' </summary>
    Sub New(ByVal connStr As String, ByVal ενοτηταΦορμωνΕκτυπωσης As ενοτηταΦορμων)
        Me.New(connStr, ενοτηταΦορμωνΕκτυπωσης, Nothing)
    End Sub

    ''' <summary>
    ''' The other two constructors chain here.
    ''' </summary>
    Sub New(ByVal connStr As String, ByVal ενοτηταΦορμωνΕκτυπωσης As ενοτηταΦορμων, ByVal myParentForm As Form)
        _connStr = connStr
        ' ΕκτυπωσηΠαραστατικου later reads this same setting for its multi-table query.
        My.Settings.Item("Evteno2ConnectionString") = connStr 'Αυτό είναι εντελώς αναγκαίο για να αναγνωστούν από τους Adapters η συμβολοσειρά σύνδεσης.
        cl_mdlExecuteSQL = New MdlExecuteSQL(_connStr)
        parentForm = myParentForm
        _ενοτηταΦορμων = ενοτηταΦορμωνΕκτυπωσης

        ' Each module resolves to one subfolder; for example ΑπογραφεςΕιδων and _315_Αποθήκη both
        ' give <app dir>\Forms\Inven.
        Select Case _ενοτηταΦορμων
            Case ενοτηταΦορμων.ΠωλησειςΑγορες, ενοτηταΦορμων.Παραστατικά, ενοτηταΦορμων._Διαχείρισής_Γονικών_Παραστατικών
                fn = My.Application.Info.DirectoryPath & "\Forms\Trans"
            Case ενοτηταΦορμων.ΕισπραξειςΠληρωμες, ενοτηταΦορμων.Καταχωρήσεις
                fn = My.Application.Info.DirectoryPath & "\Forms\Money"
            Case ενοτηταΦορμων.Ειδη
                fn = My.Application.Info.DirectoryPath & "\Forms\Items"
            Case ενοτηταΦορμων.Συναλλασσομενοι
                fn = My.Application.Info.DirectoryPath & "\Forms\Traders"
            Case ενοτηταΦορμων.ΑπογραφεςΕιδων, ενοτηταΦορμων._315_Αποθήκη
                fn = My.Application.Info.DirectoryPath & "\Forms\Inven"
            Case ενοτηταΦορμων.Παραγωγή
                fn = My.Application.Info.DirectoryPath & "\Forms\Production"
            Case ενοτηταΦορμων.Φακελος_Forms
                fn = My.Application.Info.DirectoryPath & "\Forms"
        End Select

        ' Creating the folder up front means the later Directory.GetFiles calls see an empty
        ' folder instead of throwing DirectoryNotFoundException.
        If Not Directory.Exists(fn) Then Directory.CreateDirectory(fn)

    End Sub

    ''' <summary>
    ''' Lets the user pick an existing layout from fn and opens it in the designer bound to a small
    ''' sample of real data, so the designer's field list matches the module's query.
    ''' </summary>
    Public Sub ΣχεδίασηΕντύπωνΠαραστατικών()

        Try
            Dim ar() As String
            ' Only the top level of fn is searched; for Φακελος_Forms the layouts in subfolders
            ' such as Trans are not listed.
            ar = Directory.GetFiles(fn, "*.repx", SearchOption.TopDirectoryOnly)

            ' Builds a throwaway two-column table for the picker: a fresh Guid per row as key and
            ' the file name without extension as the shown name.
            Using ds As New DataSet
                ds.Tables.Add("αρχείαΦορμών")
                ds.Tables("αρχείαΦορμών").Columns.Add("id", GetType(Guid))
                ds.Tables("αρχείαΦορμών").Columns.Add("Φόρμες", GetType(String))
                For Each file As String In ar
                    ds.Tables("αρχείαΦορμών").Rows.Add(Guid.NewGuid, Path.GetFileNameWithoutExtension(file))
                Next
                ds.AcceptChanges()

                Using Ν As New f_GridViewDialog(_connStr, ds, False)
                    Ν.ΥποδιαιρεσηΜεγεθουςΠραθυρου = 4
                    Ν.Text = "Φόρμες εντύπων συναλλαγών"

                    Ν.ShowDialog()
                    If Ν.DialogResult = DialogResult.OK Then
                        Try
                            ' The focused row's display text is the bare file name, which is
                            ' turned back into the full path fn\name.repx.
                            Dim φόρμα As String = Ν.GridView1.GetFocusedRowCellDisplayText("Φόρμες")
                            Dim αρχείοΦορμας As String = String.Format("{0}\{1}.repx", fn, φόρμα)

                            ' When FormUtils reports a window with this title already open, Exit
                            ' Try leaves without opening another designer.
                            If cl_formUtils.φορμαΥπαρχειΜεΤονΙδιοΤιτλο_DXForm(φόρμα, True, parentForm) Then
                                Exit Try
                            End If

                            ' Sample size differs by module: 50 rows for sales/purchases and
                            ' inventories, 3 for receipts/payments; every other module leaves sql
                            ' as an empty string.
                            Dim sql As String = ""
                            Select Case _ενοτηταΦορμων
                                Case ενοτηταΦορμων.ΠωλησειςΑγορες
                                    ' Wrapping the resource query as derived table t01 lets TOP
                                    ' and ORDER BY apply whatever its own shape; the query must
                                    ' expose FILTER_REPORT and ORDER_FIELD columns.
                                    sql = String.Format("select top 50 * from ({0}) as t01 order by FILTER_REPORT, ORDER_FIELD", My.Resources.ΕκτύπωσηΑγοΠωλXReportSQL)
                                Case ενοτηταΦορμων.ΕισπραξειςΠληρωμες
                                    sql = String.Format("select top 3 * from ({0}) as t01 order by FILTER_REPORT, ORDER_FIELD", My.Resources.ΕκτύπωσηΕισπΠληρXReportSQL)
                                Case ενοτηταΦορμων.Ειδη
                                Case ενοτηταΦορμων.Συναλλασσομενοι
                                Case ενοτηταΦορμων.ΑπογραφεςΕιδων
                                    sql = String.Format("select top 50 * from ({0}) as t01 order by FILTER_REPORT, ORDER_FIELD", My.Resources.ΕκτύπωσηΑπογραφέςXReportSQL)
                            End Select

                            ' The Finally below closes the wait form even when the sample query
                            ' throws.
                            cl_wait.Εμφανισε()
                            cl_wait.Εμφανισε("Περιμένετε...", "ανάγνωση δείγματος", True)
                            Dim DS_Param_ds_lines As New DataSet
                            Try
                                DS_Param_ds_lines = cl_mdlExecuteSQL.SelectRows_ToDataset_ΜεΕνανΠίνακα(sql)
                            Finally
                                cl_wait.Κλεισε()
                            End Try

                            Εκτυπωση_Προεπισκοπιση_Σχεδίαση_PDF_Εντύπων(dsReport:=DS_Param_ds_lines, αρχειοΦορμας:=αρχείοΦορμας, τιτλοςΦορμας:=φόρμα, Ενεργεια:=ενεργειαRepX.Σχεδιαση)

                        Catch ex As Exception
                            ' Errors after the picker closes are shown with the full exception
                            ' text and never reach the outer handler.
                            MsgBox(ex.ToString)
                            Exit Try
                        End Try
                    End If
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Prompts for a layout name and returns its full path under fn, or an empty string when the
    ''' input is empty, which is also what InputBox returns on Cancel. The name is tested by writing
    ''' and then deleting a file at that path; any exception from a bad name swallows silently and
    ''' repeats the prompt.
    ''' </summary>
    Private ReadOnly Property ΝεαΦορμα1 As String
        Get
            Do
                Dim onomaForm As String = ""
                Try
                    onomaForm = InputBox("", "Όνομα νέας φόρμας (χωρίς κενά και σύμβολα)")
                    If onomaForm = "" Then
                        Return ""
                    End If
                    onomaForm = String.Format("{0}\{1}.repx", fn, onomaForm)
                    My.Computer.FileSystem.WriteAllText(onomaForm, "Test", False)
                    File.Delete(onomaForm)
                    Return onomaForm
                Catch ex As Exception
                End Try
            Loop
        End Get
    End Property


    ''' <summary>
    ''' Builds an XtraReport from the layout file and dsReport, then carries out the action:
    ''' designer window, preview, print or save as PDF, PDF or image export, or PDF plus email.
    ''' Actions that name their output from the data read Rows(0) of the first table, so dsReport
    ''' then needs at least one row with Παραστατικό and either ΛεκτικόΕντύπου or Επωνυμία.
    ''' </summary>
    Public Sub Εκτυπωση_Προεπισκοπιση_Σχεδίαση_PDF_Εντύπων(ByVal dsReport As DataSet, ByVal αρχειοΦορμας As String, ByVal τιτλοςΦορμας As String, ByVal Ενεργεια As ενεργειαRepX, Optional ByVal εκτυπωτης As String = "", Optional ByVal pathFileName As String = "", Optional ByVal PDFpathFileName As String = "", Optional ByVal μεWaitForm As Boolean = True)
        ' Ανοίγει τη φόρμα της εκτύπωσης σε τρόπο προεπισκόπησης, σχεδίασης ή εκτύπωσης
        ' Το dsReport είναι το dataset της εκτύπωσης.
        ' Η αρχειοΦορμας είναι το πλήρες όνομα του αρχείου (repx) της φόρμας εκτύπωσης. Μπορεί και να είναι με ή χωρίς το path.
        ' Η τιτλοςΦορμας είναι το όνομα της φόρμας όπως φαίνεται στο title της φόρμας.
        ' Ο εκτυπωτής λαμβάνει χώρα μόνο όταν γίνεται εντολή για εκτύπωση.

        Dim froble As XtraReport
        Dim neafọrma As Boolean


        ' A non-empty pathFileName means the caller fixed the output file, so ΣεPDF and ΣεJPG
        ' write there without a dialog; otherwise it is set to tmp.pdf in the application folder
        ' and pathFileExist stays False.
        Dim pathFileExist As Boolean = False
        If pathFileName <> "" Then
            pathFileExist = True
        Else
            pathFileName = Path.Combine(My.Application.Info.DirectoryPath, "tmp.pdf")
        End If


        neafọrma = False
        ' A name without the .repx ending, checked case-insensitively, is taken as a bare layout
        ' name in fn: "Invoice" becomes fn\Invoice.repx, while a path ending in ".REPX" is kept as
        ' given.
        If Right(LCase(αρχειοΦορμας), 5) <> ".repx" Then
            αρχειοΦορμας = String.Format("{0}\{1}.repx", fn, αρχειοΦορμας)
        End If
        ' A missing file is not an error: the report stays empty, so the designer opens a blank
        ' layout tied to this path.
        If Not File.Exists(αρχειοΦορμας) Then
            neafọrma = True
        End If

        froble = New XtraReport

        If Not neafọrma Then
            Try

                ' A layout that fails to load is reported and the empty report is used instead.
                froble.LoadLayout(αρχειοΦορμας)

            Catch ex As Exception
                MsgBox(ex.ToString)

            End Try
        End If

        ' The first table is renamed to Table so every layout binds to a fixed DataMember whatever
        ' name the query gave it; other tables, such as ΑναλυσηΦΠΑ from ΕκτυπωσηΠαραστατικου, keep
        ' their own names. The rename changes the caller's DataSet as well.
        froble.DataSource = dsReport
        dsReport.Tables(0).TableName = "Table"
        froble.DataMember = "Table"
        Select Case Ενεργεια

            Case ενεργειαRepX.ερωτημαSQL

            Case ενεργειαRepX.δημιουργιαΕρωτημαSQL

            Case ενεργειαRepX.Σχεδιαση

                ' The designer is shown modeless as an MDI child of parentForm, with FileName set
                ' to the layout path so the report is associated with that file.
                Dim form As New DevExpress.XtraReports.UserDesigner.XRDesignFormEx

                form.OpenReport(froble)
                form.FileName = αρχειοΦορμας
                form.Text = τιτλοςΦορμας
                form.MdiParent = parentForm
                form.Show()

            Case ενεργειαRepX.Προεπισκοπιση
                Dim Rep As New ReportPrintTool(froble)

                ' SaveState False keeps the preview window from restoring a stored size and
                ' position; it is centred on screen instead.
                Rep.PreviewForm.SaveState = False

                Rep.PreviewForm.StartPosition = FormStartPosition.CenterScreen
                Rep.ShowPreview()

            Case ενεργειαRepX.Εκτυπωση

                ' The printer name is compared in upper case; "PDF", the extra entry added by
                ' ΓεμισεΕκτυπωτες_RepositoryComboBox, asks for a file instead, and any other value
                ' is passed to Print as a printer name.
                Select Case UCase(εκτυπωτης)
                    Case Is = "PDF"

                        Using dlg As New SaveFileDialog
                            dlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                            Dim sugkentrityko_Arxeio As String
                            ' The suggested name joins Παραστατικό and ΛεκτικόΕντύπου from the
                            ' first row, e.g. values A12 and COPY give A12_COPY.pdf.
                            sugkentrityko_Arxeio = String.Format("{0}_{1}.pdf", dsReport.Tables(0).Rows(0).Item("Παραστατικό"), dsReport.Tables(0).Rows(0).Item("ΛεκτικόΕντύπου"))
                            dlg.FileName = sugkentrityko_Arxeio
                            If Right(LCase(sugkentrityko_Arxeio), 4) <> ".pdf" Then
                                sugkentrityko_Arxeio = sugkentrityko_Arxeio & ".pdf"
                            End If

                            ' Only an OK result exports; cancelling the dialog produces no output.
                            If dlg.ShowDialog = DialogResult.OK Then

                                froble.ExportToPdf(dlg.FileName)
                            End If

                        End Using


                    Case Else
                        froble.Print(εκτυπωτης)
                End Select


            Case ενεργειαRepX.ΣεPDF


                If pathFileExist Then

                    froble.ExportToPdf(pathFileName)

                Else
                    Using dlg As New SaveFileDialog
                        Dim path As String
                        Dim fakelos As String
                        Dim sugkentrityko_Arxeio As String

                        ' PDFpathFileName, when given, supplies both start folder and suggested
                        ' name; otherwise the Desktop is used with Παραστατικό and Επωνυμία joined
                        ' and spaces turned into underscores, e.g. A12 and Some Co give
                        ' A12_Some_Co.
                        path = PDFpathFileName
                        fakelos = My.Computer.FileSystem.SpecialDirectories.Desktop
                        sugkentrityko_Arxeio = String.Format("{0} {1}", dsReport.Tables(0).Rows(0).Item("Παραστατικό"), dsReport.Tables(0).Rows(0).Item("Επωνυμία"))
                        sugkentrityko_Arxeio = sugkentrityko_Arxeio.Replace(" ", "_")
                        If path <> "" Then
                            fakelos = System.IO.Path.GetDirectoryName(path)
                            sugkentrityko_Arxeio = System.IO.Path.GetFileNameWithoutExtension(path)
                        End If

                        dlg.InitialDirectory = fakelos
                        dlg.FileName = sugkentrityko_Arxeio
                        If dlg.ShowDialog = DialogResult.OK Then
                            ' Appends the .pdf ending when the chosen name lacks it, compared
                            ' case-insensitively.
                            If Right(LCase(dlg.FileName), 4) <> ".pdf" Then
                                dlg.FileName = dlg.FileName & ".pdf"
                            End If
                            froble.ExportToPdf(dlg.FileName)

                        End If

                    End Using
                End If


            Case ενεργειαRepX.ΣεJPG


                If pathFileExist Then

                    ' When the target folder does not exist nothing is written and no message is
                    ' shown.
                    If Directory.Exists(System.IO.Path.GetDirectoryName(pathFileName)) Then
                        froble.ExportToImage(pathFileName)

                    End If

                Else

                    Using dlg As New SaveFileDialog
                        Dim path As String
                        Dim fakelos As String
                        Dim sugkentrityko_Arxeio As String

                        ' Same naming rules as the PDF branch, also reading PDFpathFileName for
                        ' folder and name, but the result gets a .jpg ending.
                        path = PDFpathFileName
                        fakelos = My.Computer.FileSystem.SpecialDirectories.Desktop
                        sugkentrityko_Arxeio = String.Format("{0} {1}", dsReport.Tables(0).Rows(0).Item("Παραστατικό"), dsReport.Tables(0).Rows(0).Item("Επωνυμία"))
                        sugkentrityko_Arxeio = sugkentrityko_Arxeio.Replace(" ", "_")
                        If path <> "" Then
                            fakelos = System.IO.Path.GetDirectoryName(path)
                            sugkentrityko_Arxeio = System.IO.Path.GetFileNameWithoutExtension(path)
                        End If

                        dlg.InitialDirectory = fakelos
                        dlg.FileName = sugkentrityko_Arxeio
                        If dlg.ShowDialog = DialogResult.OK Then
                            If Right(LCase(dlg.FileName), 4) <> ".jpg" Then
                                dlg.FileName = dlg.FileName & ".jpg"
                            End If
                            froble.ExportToImage(dlg.FileName)

                        End If

                    End Using
                End If


            ' Writes the PDF into the application folder under the Παραστατικό_Επωνυμία name, then
            ' hands that path to Αποστολη_Με_email, which reads f and so needs
            ' ΕκτυπωσηΠαραστατικου to have run.
            Case ενεργειαRepX.email

                Dim pathFile As String
                Dim sugkentrityko_Arxeio As String
                sugkentrityko_Arxeio = String.Format("{0} {1}", dsReport.Tables(0).Rows(0).Item("Παραστατικό"), dsReport.Tables(0).Rows(0).Item("Επωνυμία"))
                sugkentrityko_Arxeio = sugkentrityko_Arxeio.Replace(" ", "_")
                pathFile = Path.Combine(My.Application.Info.DirectoryPath, sugkentrityko_Arxeio & ".pdf")
                froble.ExportToPdf(pathFile)
                Αποστολη_Με_email(pathFile)

        End Select

    End Sub

    ''' <summary>
    ''' If a .sql file named after the layout in the dialog's first row exists in fn, its text, read
    ''' with code page 1253, replaces XReportSQL; otherwise the resource query is kept. Row 0 is
    ''' used whichever row is focused.
    ''' </summary>
    Private Sub ανΥπαρχειΣυνωνυμοSQLαρχειο(ByRef XReportSQL As String)
        Dim αρχείοΕρωτήματοςSQL As String = String.Format("{0}\{1}.sql", fn, f.AdvBandedGridView1.GetRowCellValue(0, "ΦόρμαΕκτύπωσης"))
        If File.Exists(αρχείοΕρωτήματοςSQL) Then
            XReportSQL = My.Computer.FileSystem.ReadAllText(αρχείοΕρωτήματοςSQL, System.Text.Encoding.GetEncoding(1253))
        End If
    End Sub

    ''' <summary>
    ''' Copies the current query into fn\&lt;layout&gt;.sql so it can be edited by hand; an existing
    ''' file is never overwritten, the user is told to delete it first.
    ''' </summary>
    Private Sub δημιουργιαΣυνωνυμουSQLαρχειου(ByRef XReportSQL As String)
        Dim αρχείοΕρωτήματοςSQL As String = String.Format("{0}\{1}.sql", fn, f.AdvBandedGridView1.GetRowCellValue(0, "ΦόρμαΕκτύπωσης"))
        If File.Exists(αρχείοΕρωτήματοςSQL) Then
            Dim s As String = String.Format("Αν είστε σίγουροι πρέπει πρώτα μεταβείτε στον φάκελο της φόρμας και διαγράψτε το αρχείο: {0}{1}{0}μετά επιστρέψτε και εκτελέστε την ίδια επιλογή. {0}{0}Η εργασία τροποποίησης του αρχείου SQL απαιτεί πολύ καλές γνώσεις MS SQL. Αν δεν είστε σίγουροι μην το επιχειρήσετε.", vbCrLf, αρχείοΕρωτήματοςSQL)
            MessageBox.Show(s, "Δημιουργία αρχείου ερωτήματος SQL", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            My.Computer.FileSystem.WriteAllText(αρχείοΕρωτήματοςSQL, XReportSQL, False)
            MessageBox.Show("Το δικό σας αρχείο SQL δημιουργήθηκε. Μπορείτε να το τροποποιήσετε και βάσει των πεδίων του να σχεδιάσετε το έντυπό σας.", "Δημιουργία αρχείου ερωτήματος SQL", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub

    ''' <summary>
    ''' Shows the print dialog for document _id and acts on its result: OK prints every row marked
    ''' for printing and then flags the document as printed, Yes runs the single action chosen in
    ''' the dialog on the focused row, and any other result returns False. True comes only from a
    ''' completed update on the OK path or a Yes path without exceptions.
    ''' </summary>
    Public Function ΕκτυπωσηΠαραστατικου(ByVal _id As Object, Optional ByVal _αμεσηΕκτυπωση As Boolean = False) As Boolean
        idPar = _id


        Dim XReportSQL As String = ""

        ' Ειδη, Συναλλασσομενοι, Παραγωγή and Φακελος_Forms leave XReportSQL empty here unless a
        ' .sql file is found after the dialog closes.
        Select Case _ενοτηταΦορμων
            Case ενοτηταΦορμων.ΠωλησειςΑγορες, ενοτηταΦορμων.Παραστατικά, ενοτηταΦορμων._315_Αποθήκη, ενοτηταΦορμων._Διαχείρισής_Γονικών_Παραστατικών
                XReportSQL = My.Resources.ΕκτύπωσηΑγοΠωλXReportSQL
            Case ενοτηταΦορμων.ΕισπραξειςΠληρωμες, ενοτηταΦορμων.Καταχωρήσεις
                XReportSQL = My.Resources.ΕκτύπωσηΕισπΠληρXReportSQL
            Case ενοτηταΦορμων.ΑπογραφεςΕιδων
                XReportSQL = My.Resources.ΕκτύπωσηΑπογραφέςXReportSQL
        End Select

        ' A format string with {0} for the document id; only the Yes path uses it.
        Dim XReportNeaSQL As String = My.Resources.ΕκτύπωσηΑγοΠωλXReportSQLΑνάλυσηΦΠΑ
        Dim i As Integer

        Try

            ' Kept in the field f so the later helpers can read the dialog's grid and email
            ' fields.
            f = New RepX_ΕρώτΕκύπΠαρ(_connStr, idPar, _ενοτηταΦορμων)

            f._αμεσηΕκτυπωση = _αμεσηΕκτυπωση

            cl_wait.Κλεισε()    'Γιατί;  Προηγήτηκε το Wait Form με το επίπεδο πληρότητας της μνήμης.

            f.ShowDialog()
            ανΥπαρχειΣυνωνυμοSQLαρχειο(XReportSQL)

            If f.DialogResult = DialogResult.OK Then
                Try
                    'Εκτύπωση αντιγράφων
                    For i = 0 To f.AdvBandedGridView1.RowCount - 1

                        ' A row prints only when both ΣεΕκτυπωτή and ΝαΕκτυπωθεί are true, and
                        ' each such row runs its own query, so three marked rows mean three
                        ' queries and three print jobs.
                        If f.AdvBandedGridView1.GetRowCellValue(i, "ΣεΕκτυπωτή") Then
                            If f.AdvBandedGridView1.GetRowCellValue(i, "ΝαΕκτυπωθεί") Then

                                φορμα = String.Format("{0}\{1}.repx", fn, f.AdvBandedGridView1.GetRowCellValue(i, "ΦόρμαΕκτύπωσης"))
                                εκτυπωτης = f.AdvBandedGridView1.GetRowCellValue(i, "Εκτυπωτής")

                                Dim res_εκτ_αντ_λεκτικό As String = f.AdvBandedGridView1.GetRowCellValue(i, "ΑντίγραφοΛεκτικό")
                                ' The base query becomes a derived table filtered on the document
                                ' id, and the exact text 'ΠΡΩΤΟΤΥΠΟ' inside it is replaced by the
                                ' row's copy label with quotes doubled, e.g. O'Neil becomes
                                ' 'O''Neil'.
                                sq = String.Format("select * from ({0}) as Data where FILTER_REPORT = '{1}' order by FILTER_REPORT, ORDER_FIELD", XReportSQL, idPar.ToString)
                                sq = sq.Replace("'ΠΡΩΤΟΤΥΠΟ'", String.Format("'{0}'", Replace(res_εκτ_αντ_λεκτικό, "'", "''")))
                                ' Results land in the fields dsReport and sq, so after the loop
                                ' they hold the last row printed.
                                dsReport = cl_mdlExecuteSQL.SelectRows_ToDataset_ΜεΕνανΠίνακα(sq)
                                Εκτυπωση_Προεπισκοπιση_Σχεδίαση_PDF_Εντύπων(dsReport, φορμα, "", ενεργειαRepX.Εκτυπωση, εκτυπωτης)

                            End If
                        End If

                    Next
                    'Δήλωση εκτυπωμένου

                    Try


                        ' Runs after the loop even when no row was marked; an exception here makes
                        ' the method return False although copies may already have printed.
                        Dim s As String = String.Format("Update Παραστατικά set Εκτυπωμένο = cast(1 as bit) where id = '{0}'", idPar.ToString)
                        cl_mdlExecuteSQL.SQLExecuteFromString(_connStr, s, False)
                        Return True
                    Catch ex As Exception
                        Return False
                    End Try
                Catch ex As Exception
                    Return False
                End Try
            End If

            ' Yes means a single action chosen in the dialog for its focused row.
            If f.DialogResult = DialogResult.Yes Then


                Try

                    φορμα = String.Format("{0}\{1}.repx", fn, f.AdvBandedGridView1.GetFocusedRowCellValue("ΦόρμαΕκτύπωσης"))

                    Dim res_εκτ_αντ_λεκτικό As String = f.AdvBandedGridView1.GetFocusedRowCellValue("ΑντίγραφοΛεκτικό")
                    sq = String.Format("select * from ({0}) as Data where FILTER_REPORT = '{1}' order by FILTER_REPORT, ORDER_FIELD", XReportSQL, _id.ToString)
                    sq = sq.Replace("'ΠΡΩΤΟΤΥΠΟ'", String.Format("'{0}'", Replace(res_εκτ_αντ_λεκτικό, "'", "''")))
                    dsReport = cl_mdlExecuteSQL.SelectRows_ToDataset_ΜεΕνανΠίνακα(sq)

                    ' Two queries go to one call: column 0 of sqls holds the SQL and column 1 the
                    ' table name, giving the filtered document as table and the VAT analysis as
                    ' ΑναλυσηΦΠΑ. This result replaces the single-table dsReport fetched just
                    ' above.
                    Dim sqls(1, 1) As String
                    sqls(0, 0) = sq
                    sqls(0, 1) = "table"
                    Dim sqlΑναλυσηΦΠΑ As String = String.Format(XReportNeaSQL, _id.ToString)
                    sqls(1, 0) = sqlΑναλυσηΦΠΑ
                    sqls(1, 1) = "ΑναλυσηΦΠΑ"
                    ' Reads the connection string from the My.Settings item that the constructor
                    ' set to _connStr.
                    dsReport = cl_mdlExecuteSQL.SelectRows_ToDataset_ΜεΠολλούςΠίνακες(My.Settings.Evteno2ConnectionString, sqls)

                    ' Only the listed actions are handled; any other value of f._ενεργεια falls
                    ' through and the method still returns True.
                    Select Case f._ενεργεια

                        Case ενεργειαRepX.Σχεδιαση
                            Εκτυπωση_Προεπισκοπιση_Σχεδίαση_PDF_Εντύπων(dsReport, φορμα, "", ενεργειαRepX.Σχεδιαση)

                        Case ενεργειαRepX.Προεπισκοπιση
                            Εκτυπωση_Προεπισκοπιση_Σχεδίαση_PDF_Εντύπων(dsReport, φορμα, "", ενεργειαRepX.Προεπισκοπιση)

                        Case ενεργειαRepX.ΣεPDF
                            Εκτυπωση_Προεπισκοπιση_Σχεδίαση_PDF_Εντύπων(dsReport, φορμα, "", ενεργειαRepX.ΣεPDF)

                        Case ενεργειαRepX.email
                            Εκτυπωση_Προεπισκοπιση_Σχεδίαση_PDF_Εντύπων(dsReport, φορμα, "", ενεργειαRepX.email)


                        Case ενεργειαRepX.ερωτημαSQL

                            ' Opens the .sql file with the program the shell associates with it; a
                            ' missing file throws and the method returns False.
                            Process.Start(String.Format("{0}\{1}.sql", fn, f.AdvBandedGridView1.GetFocusedRowCellValue("ΦόρμαΕκτύπωσης")))


                        Case ενεργειαRepX.δημιουργιαΕρωτημαSQL

                            δημιουργιαΣυνωνυμουSQLαρχειου(XReportSQL)

                    End Select
                    Return True
                Catch ex As Exception
                    Return False
                End Try

            End If

        Catch ex As Exception
            ' Errors from creating or showing the dialog clear sq and dsReport and fall through to
            ' return False.
            sq = ""
            dsReport = Nothing
        End Try
        Return False
    End Function


    ''' <summary>
    ''' Looks up the printer for the document's type by joining Παραστατικά to
    ''' ΠαραστατικάΠαράμετροιΛεπτΕκτ on the document-type GUID and taking the row whose Σειρά equals
    ''' Σειρα; single quotes in the id are doubled before insertion. Returns what
    ''' SQLExecuteFromStringReturnFirstValueOrError gives, with an empty string passed as its last
    ''' argument.
    ''' </summary>
    Private Function ΦερεΕκτυπωτηΑποΠαραστατικάΠαράμετροιΛεπτΕκτ(ByVal _id As Object, ByVal Σειρα As Integer) As String
        Dim επιστρεφόμενηΤιμή As String
        Try

            Dim Εντολή As String = ""
            Εντολή = Εντολή & " Select ΠαραστατικάΠαράμετροιΛεπτΕκτ.Εκτυπωτής from Παραστατικά"
            Εντολή = Εντολή & " inner join ΠαραστατικάΠαράμετροιΛεπτΕκτ on ΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠαραστατικάΠαράμετροιGUID = Παραστατικά.ΚωδικόςΠαραστατικούGUID"
            Εντολή = Εντολή & " where Παραστατικά.id = '{0}'"
            Εντολή = Εντολή & " and ΠαραστατικάΠαράμετροιΛεπτΕκτ.Σειρά = {1}"

            Εντολή = String.Format(Εντολή, Replace(_id.ToString, "'", "''"), Σειρα)
            επιστρεφόμενηΤιμή = cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(Εντολή, False, "")
            Return επιστρεφόμενηΤιμή
        Catch ex As Exception
            Return επιστρεφόμενηΤιμή
        End Try
    End Function
    ''' <summary>
    ''' Same lookup as the printer query, returning ΦόρμαΕκτύπωσης instead.
    ''' </summary>
    Private Function ΦερεΦορμαΕκτυπωσηςΑποΠαραστατικάΠαράμετροιΛεπτΕκτ(ByVal _id As Object, ByVal Σειρα As Integer) As String
        Dim επιστρεφόμενηΤιμή As String
        Try

            Dim Εντολή As String = ""
            Εντολή = Εντολή & " Select ΠαραστατικάΠαράμετροιΛεπτΕκτ.ΦόρμαΕκτύπωσης from Παραστατικά"
            Εντολή = Εντολή & " inner join ΠαραστατικάΠαράμετροιΛεπτΕκτ on ΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠαραστατικάΠαράμετροιGUID = Παραστατικά.ΚωδικόςΠαραστατικούGUID"
            Εντολή = Εντολή & " where Παραστατικά.id = '{0}'"
            Εντολή = Εντολή & " and ΠαραστατικάΠαράμετροιΛεπτΕκτ.Σειρά = {1}"

            Εντολή = String.Format(Εντολή, Replace(_id.ToString, "'", "''"), Σειρα)
            επιστρεφόμενηΤιμή = cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(Εντολή, False, "")
            Return επιστρεφόμενηΤιμή
        Catch ex As Exception
            Return επιστρεφόμενηΤιμή
        End Try
    End Function


    ''' <summary>
    ''' Adds every installed printer name to the editor's items; items already present are kept.
    ''' </summary>
    Public Sub ΓεμισεΕκτυπωτές_ComboBox(ByVal comboBoxEdt As DevExpress.XtraEditors.ComboBoxEdit)
        For Each installedPrinter In Printing.PrinterSettings.InstalledPrinters
            comboBoxEdt.Properties.Items.Add(installedPrinter)
        Next
    End Sub
    ''' <summary>
    ''' Same for a grid repository editor, plus a final PDF entry that
    ''' Εκτυπωση_Προεπισκοπιση_Σχεδίαση_PDF_Εντύπων treats as a request to save a PDF file.
    ''' </summary>
    Public Sub ΓεμισεΕκτυπωτες_RepositoryComboBox(ByVal comboRepositoryBoxEdt As DevExpress.XtraEditors.Repository.RepositoryItemComboBox)
        For Each installedPrinter In Printing.PrinterSettings.InstalledPrinters
            comboRepositoryBoxEdt.Items.Add(installedPrinter)
        Next
        comboRepositoryBoxEdt.Items.Add("PDF")
    End Sub
    ''' <summary>
    ''' Lists layout names, file names without .repx, from the top level of fn; on error the message
    ''' is shown and the items added so far remain.
    ''' </summary>
    Public Sub φορμαΕκτυπωσηςComboBoxΓεμισε(ByVal comboBoxEdt As DevExpress.XtraEditors.ComboBoxEdit)
        Try

            Dim ar() As String
            ar = Directory.GetFiles(fn, "*.repx", SearchOption.TopDirectoryOnly)
            For Each file As String In ar
                comboBoxEdt.Properties.Items.Add(Path.GetFileNameWithoutExtension(file))
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same listing for a grid repository editor.
    ''' </summary>
    Public Sub φορμαΕκτυπωσηςComboRepositoryBoxΓεμισε(ByVal comboRepositoryBoxEdt As DevExpress.XtraEditors.Repository.RepositoryItemComboBox)
        Try

            Dim ar() As String
            ar = Directory.GetFiles(fn, "*.repx", SearchOption.TopDirectoryOnly)
            For Each file As String In ar
                comboRepositoryBoxEdt.Items.Add(Path.GetFileNameWithoutExtension(file))
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' After a Yes/No confirmation, splits the recipient text of f into addresses and sends one
    ''' message per address with the file attached, using the subject and HTML body from f.
    ''' </summary>
    Private Sub Αποστολη_Με_email(ByVal onomaArxeioy As String)
        Try
            If MessageBox.Show("Να αποσταλεί με email;", "Έρώτηση", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            Dim emails As String
            Dim records() As String
            Dim path As String
            Dim jdho As Integer
            Dim delimsimbolo As String
            Dim στηλη As Integer


            emails = f.emailsButtonEdit.Text
            emails = Trim(emails)

            ' Removes every space, so "a ; b" becomes "a;b".
            While InStr(emails, " ") > 0
                emails = emails.Replace(" ", "")
            End While

            ' Semicolon wins when both delimiters appear; a comma is used only when no semicolon
            ' is present.
            delimsimbolo = ";"
            If InStr(emails, ";") > 0 Then
                delimsimbolo = ";"
            ElseIf InStr(emails, ",") > 0 Then
                delimsimbolo = ","
            End If

            ' The trailing delimiter means the list always contains at least one delimiter before
            ' it is parsed.
            If Right(emails, 1) <> delimsimbolo Then
                emails = emails & delimsimbolo
            End If
            ' The list goes through a temporary file so TextFieldParser can split it; _tmp.csv in
            ' the application folder is overwritten on each call.
            path = My.Application.Info.DirectoryPath & "\_tmp.csv"
            My.Computer.FileSystem.WriteAllText(path, emails, False)

            jdho = 0

            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(
                path, System.Text.Encoding.Default)
                MyReader.SetDelimiters(delimsimbolo)
                ' Only the first line is read, which is the whole list; the trailing delimiter
                ' yields an empty last field that is skipped, e.g. a;b; gives a, b and an empty
                ' string.
                records = MyReader.ReadFields()
                jdho = records.Length
                For στηλη = 0 To jdho - 1
                    If records(στηλη) = "" Then Continue For
                    ' Each recipient gets its own e_mail object, disposed in Finally even if
                    ' sending throws; such an exception reaches the outer Catch and stops the
                    ' remaining recipients.
                    Dim m As New e_mail(_connStr)
                    m._emailΠαραλήπτη = records(στηλη)
                    m._αρχειο = onomaArxeioy

                    m._θεμα = f.θεμαButtonEdit.Text
                    m._Μηνυμα = f.μηνυμαRichEditControl.HtmlText
                    With m
                        Try
                            .στειλεΤώρα()
                        Finally
                            .Dispose()
                        End Try
                    End With
                Next
            End Using

        Catch ex As Exception
            MsgBox("Πρόβλημα με τον εκτυπωτή." & vbCrLf & ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the RepX_SynalKin resource query unchanged.
    ''' </summary>
    Public Function φερεSQLSynalKin() As String
        Return My.Resources.RepX_SynalKin
    End Function

#Region "IDisposable Support"
    ''' <summary>
    ''' Dispose(Boolean) releases nothing and only sets this flag.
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


    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
