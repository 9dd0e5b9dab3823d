' Lists invoices for transmission, filtered by a send status and a date range, and queues the
' selected ones for sending. The constructor stores the status, and the Shown handler uses it
' after filling the lookup tables and setting the two date editors. Sending does not transmit
' anything directly: it inserts job rows into AppDataJobs, deletes the invoice's old entries in
' ΑΑΔΕ_SendInvoicesLogs, and removes the row from the grid. The grid layout and the start date
' persist between sessions through list1.xml and dates.txt in the application folder. They are
' written on closing and read back on Load and Shown.
Imports zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters
Imports System.IO

Partial Public Class xf_ΛισταΠαραστατικωνΔιαβιβ
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Wait form shown while selected rows are queued; the send handler closes it on both the error
    ''' and the normal path.
    ''' </summary>
    Private WithEvents SplashScreenManager3 As DevExpress.XtraSplashScreen.SplashScreenManager

#Region "Φορμα Διαβιβασης"

    ''' <summary>
    ''' End of the date range, used by every list fill and by the missing-data check. It falls back
    ''' to today only when the editor's value cannot be converted to a date.
    ''' </summary>
    Public Function _date2() As DateTime

        Try
            Return DateEdit2.EditValue
        Catch ex As Exception
            Return Date.Today
        End Try

    End Function


    ''' <summary>
    ''' The stored status is read later by the Shown handler, which picks the list query and the
    ''' title from it and decides whether to run the duplicate-mark check.
    ''' </summary>
    Sub New(καταστασηΠαραστατικων As καταστασηΠαραστατικων)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        _καταστασηΠαραστατικων = καταστασηΠαραστατικων
        xf_main.ελεγχοςΒασης(True, False)
    End Sub

    ''' <summary>
    ''' Saves the grid layout and the start date as "year;month;day", with month and day not
    ''' zero-padded. The Shown handler parses this back with DateSerial. Errors are swallowed so
    ''' that closing is never blocked.
    ''' </summary>
    Private Sub xf_ΛισταΠαραστατικωνΔιαβιβ_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            GridView1.SaveLayoutToXml(My.Application.Info.DirectoryPath & "\list1.xml")

            Dim yyyy = Year(DateEdit1.EditValue).ToString
            Dim mm = Month(DateEdit1.EditValue).ToString
            Dim dd = DateAndTime.Day(DateEdit1.EditValue).ToString
            Dim dates = $"{yyyy};{mm};{dd}"
            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\dates.txt", dates, False)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A missing or unreadable layout file is ignored, leaving the designer layout.
    ''' </summary>
    Private Sub xf_ΛισταΠαραστατικωνΔιαβιβ_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            GridView1.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\list1.xml")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Constraints are off so that tables filled independently do not throw on unmatched keys. A
    ''' failure in the first group of fills is reported, but the rest of the setup still runs.
    ''' </summary>
    Private Sub xf_ΛισταΠαραστατικων_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown


        Try

            ΑΑΔΕ_πινακεςDataSet.EnforceConstraints = False

            Me.ΕιδώνΛογιστικήΟμάδαTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΕιδώνΛογιστικήΟμάδα)
            Me.ΣυναλΚατΦΠΑTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΣυναλΚατΦΠΑ)
            Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΜοντέλοΣύνδεσηςΜεΛογιστική)
            Me.ΑΑΔΕΕίδηΠαραστατικώνTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΕίδηΠαραστατικών)
            Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων)
            Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        Try
            Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων)
            Me.ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων)

            ' Only the fields of the last line survive the loop, since each ReadFields overwrites
            ' textArray.
            Dim path As String = My.Application.Info.DirectoryPath & "\dates.txt"
            Dim textArray() As String = Nothing
            Dim separator As String = ";"
            Try
                Using parser As New FileIO.TextFieldParser(path)
                    With parser
                        .SetDelimiters(New String() {separator})
                        While Not .EndOfData
                            textArray = .ReadFields()
                        End While
                    End With
                End Using
                ' A missing file, or a line with fewer than three fields, throws here and falls
                ' through to the fallback below.
                DateEdit1.EditValue = DateSerial(textArray(0), textArray(1), textArray(2))
            Catch ex As Exception
                ' The fixed string is parsed under the current culture. Passing the property ByRef
                ' makes VB write the parsed value back into the editor. If parsing fails, today's
                ' date is used instead.
                Dim udate As String = "01/01/2021"
                If DateTime.TryParse(udate, DateEdit1.EditValue) = False Then
                    DateEdit1.EditValue = Date.Today
                End If

            End Try

            ' The end date always starts at today, whereas the start date is restored from the
            ' previous session.
            DateEdit2.EditValue = Date.Today

            λισταΠαραστατικώνGridView.Columns.Item("παραστατικούGUID").VisibleIndex = -1


            ελεγχοςΓιαΕλλειψεις()
            εμφανισεΛιστα(_καταστασηΠαραστατικων)

            ' Only in sent mode, this counts marks that occur more than once in the send logs, and
            ' it shows the duplicates button if there are any. Errors here are silently ignored.
            If _καταστασηΠαραστατικων = καταστασηΠαραστατικων.αποσταλμενα Then
                ' Ελεγχος για διπλα MARK
                Try

                    Dim cnt As Integer = 0
                    Dim strSQl As String = "select count(*) from (SELECT InvoiceMark FROM ΑΑΔΕ_SendInvoicesLogs GROUP BY InvoiceMark HAVING COUNT(InvoiceMark) > 1) as t0"
                    Using mysql As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                        cnt = Convert.ToInt32(mysql.SQLExecuteFromStringReturnFirstNumericlValueOrZero(strSQl, False))
                    End Using
                    If cnt > 0 Then
                        διπλαMARKSimpleButton.Visible = True
                    End If

                Catch ex As Exception

                End Try
            End If


        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' The comparison button appears only when an MDI child with that exact form name is
        ' already open.
        Try
            If xf_main.HasChildren Then
                For Each aFormSet In xf_main.MdiChildren
                    Dim aForm As DevExpress.XtraEditors.XtraForm = aFormSet
                    If aForm.Name = "xf_συγκρισηΜεΛηφθεν_DailyInvoicesReport" Then
                        συγκρισηΜεInvoiceReportSimpleButton.Visible = True
                        Exit For
                    End If


                Next aFormSet

            End If


        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' When the check reports no missing data for the current range, sending is enabled and the
    ''' check button is disabled. Otherwise, only the check button is enabled and the send button
    ''' keeps its current state.
    ''' </summary>
    Private Sub ελεγχοςΓιαΕλλειψεις()
        Try
            If ΑΑΔΕ.ΕΝΤΟΛΕΣ.διαβιβασης.προετοιμασια.προετοιμασια.χωριςΕλλειψεις(DateEdit1.EditValue, _date2) Then
                αποστοληΕπιλεγμένωνSimpleButton.Enabled = True
                ελεγχοςΓιαΕλλειψειςSimpleButton.Enabled = False
            Else
                ελεγχοςΓιαΕλλειψειςSimpleButton.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Previews the list grid for printing, using the form title as the caption.
    ''' </summary>
    Private Sub εκτυπωσηSimpleButton_Click(sender As Object, e As EventArgs) Handles εκτυπωσηSimpleButton.Click
        Using pr As New FensaRo.Grid
            pr.ΠροεπισκόπισηGridView(ΛισταΠαραστατικωνGridControl, False, True, Me.Text, Me.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The status is compared as an integer: 0, 1 and 2 select a filtered query, and anything else
    ''' loads all rows. For statuses 0 and 1, the send button is the inverse of the check button, so
    ''' sending stays blocked until the check passes. The other statuses leave it untouched.
    ''' </summary>
    Private Sub εμφανισεΛιστα(καταστασηΠαρ As καταστασηΠαραστατικων)
        Try

            ΛισταΠαραστατικώνDataSet.EnforceConstraints = False

            Select Case καταστασηΠαρ
                Case 0 ' Να αποσταλουν
                    Text = "Να αποσταλούν"
                    Me.ΛισταΠαραστατικωνTableAdapter.FillBy_όλα_και_notSuccess(Me.ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικων, DateEdit1.EditValue, _date2)
                    αποστοληΕπιλεγμένωνSimpleButton.Enabled = Not ελεγχοςΓιαΕλλειψειςSimpleButton.Enabled

                Case 1 'Aπορριφθηκαν
                    Text = "Απορρίφθηκαν"
                    Me.ΛισταΠαραστατικωνTableAdapter.FillBy_αποριφθηκαν(Me.ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικων, DateEdit1.EditValue, _date2)
                    αποστοληΕπιλεγμένωνSimpleButton.Enabled = Not ελεγχοςΓιαΕλλειψειςSimpleButton.Enabled
                Case 2 ' απεσταλμένα
                    Text = "Απεσταλμένα"
                    Me.ΛισταΠαραστατικωνTableAdapter.FillBy_Success(Me.ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικων, DateEdit1.EditValue, _date2)
                Case Else ' Ολα
                    Text = "Όλα"
                    Me.ΛισταΠαραστατικωνTableAdapter.Fill(Me.ΛισταΠαραστατικώνDataSet.ΛισταΠαραστατικων, DateEdit1.EditValue, _date2)

            End Select

        Catch ex As Exception
            MsgBox("Σφάλμα #1022")
        End Try
    End Sub

    ''' <summary>
    ''' Confirmation is skipped when the button already reads "Επιβεβαίωση αποστολής". Rows are
    ''' walked from last to first, so deleting a row never shifts the indexes still to be visited.
    ''' Row repositioning is suspended during the loop for the same reason.
    ''' </summary>
    Private Sub αποστοληΕπιλεγμένωνSimpleButton_Click(sender As Object, e As EventArgs) Handles αποστοληΕπιλεγμένωνSimpleButton.Click

        If αποστοληΕπιλεγμένωνSimpleButton.Text <> "Επιβεβαίωση αποστολής" Then
            Dim αποτέλεσμαΒεβαίωσης = MessageBox.Show("Να γίνει αποστολή των επιλεγμένων;", "Ερώτηση", MessageBoxButtons.YesNo,
                                                       MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If αποτέλεσμαΒεβαίωσης <> DialogResult.Yes Then
                Exit Sub
            End If
        End If

        SplashScreenManager3.ShowWaitForm()

        Dim mysql As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
        Try
            SplashScreenManager3.SetWaitFormCaption("Αποστολή σε εξέλιξη")
            λισταΠαραστατικώνGridView.OptionsBehavior.ImmediateUpdateRowPosition = False
            Dim index As Integer
            For index = λισταΠαραστατικώνGridView.RowCount - 1 To 0 Step -1

                If λισταΠαραστατικώνGridView.IsRowSelected(index) Then
                    Dim parastGUD = λισταΠαραστατικώνGridView.GetRowCellDisplayText(index, colπαραστατικούGUID)

                    Try
                        ' Each {0} is the invoice GUID and {1} is this computer's name. The batch
                        ' queues a post job and clears earlier send logs for the invoice.
                        Dim SQLXmlString = <a>
                                                   INSERT INTO [AppDataJobs] 
                                                    ([id],[ΟνομαMaster],[IDRowOfMaster],[DateTimeIs],[IDΠαραστατικό],[PCName],[KindOfJob]) 
                                                    VALUES (newid(),'Παραστατικά','{0}',Getdate(),'{0}','{1}','ΑΑΔΕ_POST_Invoice') 

                                                    delete from ΑΑΔΕ_SendInvoicesLogs where ΠαραστατικόGUID  = '{0}'

                                                </a>

                        Dim SQLString = CStr(SQLXmlString)

                        ' If the cancelled flag cannot be read, the invoice is treated as not
                        ' cancelled.
                        Dim ΕίναιΑκυρωμένο = False
                        Try
                            ΕίναιΑκυρωμένο = IIf(λισταΠαραστατικώνGridView.GetRowCellValue(index, colΕίναιΑκυρωμένο), True, False)
                        Catch ex As Exception

                        End Try

                        ' Cancelled invoices get a second job, of kind ΑΑΔΕ_POST_InvoiceCancel,
                        ' queued after the post job in the same batch.
                        If ΕίναιΑκυρωμένο Then
                            SQLString = SQLString & vbNewLine
                            SQLString = SQLString & " INSERT INTO [AppDataJobs] ([id],[ΟνομαMaster],[IDRowOfMaster],[DateTimeIs],[IDΠαραστατικό],[PCName],[KindOfJob]) "
                            SQLString = SQLString & "                    VALUES (newid(),'Παραστατικά','{0}',Getdate(),'{0}','{1}','ΑΑΔΕ_POST_InvoiceCancel') "
                        End If

                        ' Single quotes are doubled before substitution so that the values stay
                        ' inside their SQL string literals.
                        SQLString = String.Format(SQLString, parastGUD.ToString.Replace("'", "''"), My.Computer.Name.ToString.Replace("'", "''"))

                        ' A row leaves the grid only when the batch reports success; otherwise, it
                        ' stays visible and selected.
                        If mysql.ExecuteNonQuery(SQLString, False) Then
                            λισταΠαραστατικώνGridView.DeleteRow(index)
                        End If
                    Catch ex As Exception
                        MsgBox(ex.ToString)
                    End Try

                End If

            Next

            λισταΠαραστατικώνGridView.RefreshData()

        Catch ex As Exception
            ' The wait form is closed before the message box so that the error dialog is not
            ' hidden behind it.
            If SplashScreenManager3.IsSplashFormVisible Then SplashScreenManager3.CloseWaitForm()
            MsgBox(ex.ToString)

        End Try
        ' The connection object is disposed whether or not the loop threw, since every exception
        ' is caught above.
        mysql.Dispose()

        If SplashScreenManager3.IsSplashFormVisible Then SplashScreenManager3.CloseWaitForm()
        λισταΠαραστατικώνGridView.OptionsBehavior.ImmediateUpdateRowPosition = True

    End Sub

    ''' <summary>
    ''' Writes the focused row's responseXML to a fixed temp file and opens it with the shell's
    ''' default handler. Nothing happens when the send result column is empty. Each call overwrites
    ''' the previous file.
    ''' </summary>
    Private Sub δειξεResponseXML()
        Dim ful = My.Application.Info.DirectoryPath & "\tmpResponse.xml"
        Dim ds As DataSet
        Try
            ds = New DataSet
            If λισταΠαραστατικώνGridView.GetFocusedRowCellDisplayText(colΑποτέλεσμαΑποστολής).ToString <> vbNullString Then
                My.Computer.FileSystem.WriteAllText(ful, ΛισταΠαραστατικωνBindingSource.Current("responseXML"), False)

                If IO.File.Exists(ful) Then
                    Process.Start(ful)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' Same as the response viewer, but for postXML, and skipped when that field is empty.
    ''' </summary>
    Private Sub δειξεPOSTXML()
        Try

            If ΛισταΠαραστατικωνBindingSource.Current("postXML").ToString = vbNullString Then
                Exit Sub
            End If

            Dim fulp = My.Application.Info.DirectoryPath & "\tmpPost.xml"
            Dim ds As DataSet
            ds = New DataSet
            My.Computer.FileSystem.WriteAllText(fulp, ΛισταΠαραστατικωνBindingSource.Current("postXML"), False)


            If IO.File.Exists(fulp) Then
                If IO.File.Exists(fulp) Then
                    Process.Start(fulp)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the focused invoice view-only as a modal dialog, and does nothing when no row has a
    ''' GUID.
    ''' </summary>
    Private Sub ΠροβολήΠαραστατικούToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΠροβολήΠαραστατικούToolStripMenuItem.Click
        If λισταΠαραστατικώνGridView.GetFocusedRowCellValue(colπαραστατικούGUID) = Nothing Then

            Exit Sub
        End If

        Using frs As New PelvaBex.Parast(My.Settings.Evteno2ConnectionString, λισταΠαραστατικώνGridView.GetFocusedRowCellValue(colπαραστατικούGUID),
                                         PelvaBex.Parast.νεαΜεταβοληΠροβολη.μονοΠροβολη, Nothing)

            Dim newFormUtils As FensaRo.FormUtils = New FensaRo.FormUtils
            newFormUtils.ΣτοΚέντρο(ParentForm, frs, 10)
            frs.ShowDialog(Me)

        End Using

    End Sub

    ''' <summary>
    ''' Only the second editor button acts. It offers the distinct document kinds found in
    ''' ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3, with their descriptions, and writes the chosen code into
    ''' GridView1.
    ''' </summary>
    Private Sub ΑΑΔΕΕίδηΠαραστατικώνRepositoryItemLookUpEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        If e.Button.Index = 1 Then

            Dim SQLXmlString = <a>SELECT distinct 
                                    ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, 
                                    t1.Περιγραφή  
                                FROM 
                                    ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3 
                                inner join	
                                    (select 
                                        Κωδικός, 
                                        Περιγραφή 
                                    from 
                                        ΑΑΔΕΕίδηΠαραστατικών) as t1 
                                        on t1.Κωδικός = ΑΑΔΕκωδικόςΕίδουςΠαραστατικού </a>


            Dim SQLString = CStr(SQLXmlString)


            ΑΑΔΕ.βοηθηματα.gridView.gridView.επελεξεΚαιΒαλεΤιμη(GridView1, SQLString, "ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", Me)

        End If
    End Sub


#End Region

End Class
