' Partial code for the main MDI form that handles its navigation-bar and menu clicks. Most
' handlers open or bring forward a child form: invoice lists filtered by transmission state,
' downloads, parameters, and a daily report. The main handler downloads transmitted documents from
' myDATA, starting at a MARK number. Each batch is stored in per-batch `myDATA_*` tables and
' merged into a cumulative `myDATA_all` table. It then writes the matched MARK back into
' `ΑΑΔΕ_SendInvoicesLogs`. Other handlers save `_params` and launch an updater batch file before
' ending the process, set the `_εναρξηΔιαβιβασης` flag, start version download and table checks on
' background tasks, cancel a document by MARK, and restart the application after a connection
' reset.
Imports System.Threading.Tasks
Imports FensaRo

Partial Public Class xf_main
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Closes every MDI child whose window text is one of the three state-list titles, so only one
    ''' state list stays open. It then opens a new list in the "to be sent" state, passing the
    ''' clicked link's caption to the form helper. Children are matched only by `Text`, so a list
    ''' whose title is not exactly one of these strings is left open.
    ''' </summary>
    Private Sub λισταΠαραστατικωνNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles λισταΝαΑποσταλουνNavBarItem.LinkClicked

        For Each item As Form In Me.MdiChildren
            If item.Text = "Να αποσταλούν" Or item.Text = "Απορρίφθηκαν" Or item.Text = "Απεσταλμένα" Then
                item.Close()
            End If
        Next
        Dim f As xf_ΛισταΠαραστατικωνΔιαβιβ
        f = New xf_ΛισταΠαραστατικωνΔιαβιβ(xf_ΛισταΠαραστατικωνΔιαβιβ.καταστασηΠαραστατικων.ναΑποσταλουν)
        zenmetor.ΑΑΔΕ.βοηθηματα.φορμες.φορμες.ανοιξεΗφερεΜπροσταΤηνΦορμα(f, e.Link.Caption, Me)

    End Sub

    ''' <summary>
    ''' Same close-then-open sequence as the "to be sent" handler, but the new list is built for the
    ''' rejected state.
    ''' </summary>
    Private Sub λισταΑπορριφθηκανNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles λισταΑπορριφθηκανNavBarItem.LinkClicked

        For Each item As Form In Me.MdiChildren
            If item.Text = "Να αποσταλούν" Or item.Text = "Απορρίφθηκαν" Or item.Text = "Απεσταλμένα" Then
                item.Close()
            End If
        Next
        Dim f As xf_ΛισταΠαραστατικωνΔιαβιβ
        f = New xf_ΛισταΠαραστατικωνΔιαβιβ(xf_ΛισταΠαραστατικωνΔιαβιβ.καταστασηΠαραστατικων.απορριφθικαν)
        zenmetor.ΑΑΔΕ.βοηθηματα.φορμες.φορμες.ανοιξεΗφερεΜπροσταΤηνΦορμα(f, e.Link.Caption, Me)
    End Sub

    ''' <summary>
    ''' Same close-then-open sequence as the other two list handlers, but for the sent state.
    ''' </summary>
    Private Sub απεσταλμεναNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles απεσταλμεναNavBarItem.LinkClicked
        For Each item As Form In Me.MdiChildren
            If item.Text = "Να αποσταλούν" Or item.Text = "Απορρίφθηκαν" Or item.Text = "Απεσταλμένα" Then
                item.Close()
            End If
        Next
        Dim f As xf_ΛισταΠαραστατικωνΔιαβιβ
        f = New xf_ΛισταΠαραστατικωνΔιαβιβ(xf_ΛισταΠαραστατικωνΔιαβιβ.καταστασηΠαραστατικων.αποσταλμενα)
        zenmetor.ΑΑΔΕ.βοηθηματα.φορμες.φορμες.ανοιξεΗφερεΜπροσταΤηνΦορμα(f, e.Link.Caption, Me)
    End Sub

    ''' <summary>
    ''' Uses the `My.Forms` default instance, so repeated clicks reuse one form instead of creating
    ''' another. `Text` is set after `Show`, and `Activate` brings it to the front among the MDI
    ''' children.
    ''' </summary>
    Public Sub ληψηNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles ληψηNavBarItem.LinkClicked
        Dim f As xf_ΛίσταΠαραστατικώνΛήψεων
        f = My.Forms.xf_ΛίσταΠαραστατικώνΛήψεων
        f.MdiParent = Me
        f.Show()
        f.Text = "Λήψεις"
        f.Activate()
        ' Clearing the local reference does not dispose the default instance; `My.Forms` keeps it.
        f = Nothing
    End Sub

    ''' <summary>
    ''' Shows the shared default instance modally, with this form as owner. The handler blocks until
    ''' the dialog closes.
    ''' </summary>
    Private Sub παραμετροιNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles παραμετροιNavBarItem.LinkClicked

        Dim f As xf_ΓενικέςΠαράμετροι
        f = My.Forms.xf_ΓενικέςΠαράμετροι
        f.ShowDialog(Me)
        f = Nothing
    End Sub


    ''' <summary>
    ''' Asks two independent questions. The first decides whether to run the download-and-merge with
    ''' messages on. The second is asked whatever the first answer was, and decides whether to show
    ''' the `myDATA_allView` grid.
    ''' </summary>
    Private Sub ελεγχοςΔιαβιβασμενωνNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles ελεγχοςΔιαβιβασμενωνNavBarItem.LinkClicked
        Dim result As Boolean = MessageBox.Show("Θα γίνει έλεγχος και αντιπαραβολή με το myDATA. Η διαδικασία μπορεί να διαρκέσει αρκετή ώρα ανάλογα το πλήθος των παραστατικών που θα ελεγχθούν. Χρειάζεται σύνδεση στο internet. Θέλετε να συνεχίστε;",
                                                "Ελεγχος και αντιπαραβολή με το myDATA",
                                                MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes
        If result = True Then

            ελεγχοςΔιαβιβασμενωνNavBarItem_LinkClickedExtracted(True)
        End If

        ' The comparison here is inverted: `result` is True when the user did not answer Yes, and
        ' that leads to the exit below.
        result = MessageBox.Show("Θα εμφανιστεί ο πίνακας με ληφθέντα από το mydata;",
                                                "Ελεγχος και αντιπαραβολή με το myDATA",
                                                MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes
        If result = True Then
            Exit Sub
        End If

        Try
            ' The grid is filled from a fresh query ordered by `issueDate`, then `aa`. The
            ' connection wrapper is disposed before the form is shown, but the `DataTable` it
            ' returned stays bound to the grid.
            Dim xf_ΛιστααΤιμολογίωνΔιαφορές = New xf_8("myDATA_allView")
            Using SQL As New MdlExecuteSQL(My.Settings.Evteno2ConnectionString)

                xf_ΛιστααΤιμολογίωνΔιαφορές.GridControl1.DataSource = SQL.SelectRows_ToDataset_ΜεΕνανΠίνακα("Select * from myDATA_allView order by issueDate,aa").Tables(0)
            End Using
            xf_ΛιστααΤιμολογίωνΔιαφορές.Show()

        Catch ex As Exception
            ' Any failure while building or showing the grid is reported with the full exception
            ' text, and the grid form is not shown.
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Core download-and-merge routine; `μεΜηνυματα` turns on the MARK prompt, the continue
    ''' question, error boxes and the completion box. The button changes go through `Invoke`, which
    ''' runs them on the thread that owns the button. One connection wrapper is opened for the whole
    ''' routine and disposed at the end.
    ''' </summary>
    Public Sub ελεγχοςΔιαβιβασμενωνNavBarItem_LinkClickedExtracted(μεΜηνυματα As Boolean)
        Dim αντικαθιστάμενοsql As String = ""
        Using SQL As New MdlExecuteSQL(My.Settings.Evteno2ConnectionString)

        ' Both view routines of the upgrade helper run before the MARK query and the download
        ' loop.
        Using αναβαθμισηΟλων As New zenmetor.ΑΑΔΕ.ΕλεγχοςΒασης.ΑΑΔΕΑναβαθμισηΟλων

            αναβαθμισηΟλων.κανεView_ΑΑΔΕ_myData()
            αναβαθμισηΟλων.κανεView_myDATA_allView()
        End Using

        ελεγχοςΔιαβιασμενωνSimpleButton.Invoke(Sub()
                                                   ελεγχοςΔιαβιασμενωνSimpleButton.Enabled = False

                                               End Sub)


        αντικαθιστάμενοsql = "SELECT isnull(MAX(mark),0) AS maxMark FROM myDATA_all"

        ' Default start is the highest mark already stored in `myDATA_all`; `isnull` turns an
        ' empty table into 0. An empty result is also treated as "0" on the next line.
        Dim maxMark As String = SQL.SQLExecuteFromStringReturnFirstValueOrError(αντικαθιστάμενοsql, False, "0")
        If maxMark = "" Then maxMark = "0"
        If μεΜηνυματα Then
            ' The user may overwrite the start MARK. `InputBox` returns an empty string on Cancel,
            ' and that string is used as the start value.
            maxMark = InputBox("Από αριθμό ΜΑΡΚ:", "Έλεγχος διαβιβασμένων", maxMark)
        End If
        Dim συνεχεια As Boolean = True
        If μεΜηνυματα Then
            If MessageBox.Show("Συνέχεια;", "Ελεγχος διαβιασμένων", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                συνεχεια = False
            End If
        End If

        Dim flAGGGGG = False
        ' A start of "0" selects full-rebuild mode. It clears `myDATALastMARK` on every send-log
        ' row and drops `myDATA_all`, so the first merge recreates the table with `SELECT INTO`.
        ' `flAGGGGG` records this mode, and only this mode keeps the loop below going past one
        ' batch.
        If maxMark = "0" AndAlso συνεχεια Then
            flAGGGGG = True
            Dim λ = <a>UPDATE ΑΑΔΕ_SendInvoicesLogs SET myDATALastMARK =''</a>
            αντικαθιστάμενοsql = λ
            SQL.ExecuteNonQuery(αντικαθιστάμενοsql, False)

            αντικαθιστάμενοsql = " drop table myDATA_all "
            SQL.ExecuteNonQuery(αντικαθιστάμενοsql, False)
        End If
        If συνεχεια Then
            Try

                ' Each pass requests transmitted documents from `maxMark` onward, then reads the
                ' saved XML response file into a `DataSet`. A response with four tables or fewer
                ' ends the loop before anything is dropped or merged.
                Do
                    zenmetor.ΑΑΔΕ.ΕΝΤΟΛΕΣ.διαβιβασης.εντολεςΔιαβιβασης.ληψηΕσταλμενωνΠαραστατικων_RequestTransmittedDocs_βασειΜΑΡΚ(maxMark)
                    Using dsReceived As New DataSet
                        dsReceived.ReadXml(zenmetor.ΑΑΔΕ.Σταθερες.Σταθερες.RESPONSE_fnXML)
                        If dsReceived.Tables.Count <= 4 Then
                            Exit Do
                        End If
                        ' Each per-batch staging table is dropped and then recreated from the
                        ' matching `DataTable`. As a result, `myDATA_invoice` and its sibling
                        ' tables hold only the current response. For example, a `DataTable` named
                        ' "invoice" becomes `myDATA_invoice`.
                        For Each dt As Data.DataTable In dsReceived.Tables
                            Dim TableName1 As String = "myDATA_" & dt.TableName
                            αντικαθιστάμενοsql = "DROP TABLE " & TableName1
                            SQL.ExecuteNonQuery(αντικαθιστάμενοsql, False)
                        Next

                        ' The second pass recreates each staging table from its `DataTable`. It
                        ' runs only after every drop has finished.
                        For Each dt As Data.DataTable In dsReceived.Tables
                            Dim TableName1 As String = "myDATA_" & dt.TableName
                            SQL.εισαγωγηΠινακα_στηνΒασηΤουADA(dt, TableName1, False)
                        Next

                        ' The merge script creates `myDATA_all` with `SELECT INTO` when the table
                        ' is missing. Otherwise it inserts only invoices whose mark is not already
                        ' in `myDATA_all` (the anti-join on mark), so an overlapping batch adds no
                        ' duplicates. The left joins keep invoices that lack a header, counterpart
                        ' or summary row, filling NULLs. The `INSERT` has no column list, so its
                        ' `SELECT` order must match the column order of `myDATA_all`.
                        Dim λ = <a>IF OBJECT_ID('myDATA_all', 'U') IS NULL 
	                                begin
		                                Select * into 
			                                myDATA_all
		                                from (
		                                SELECT
			                                myDATA_invoice.[uid], 
			                                myDATA_invoice.mark, 
			                                --myDATA_invoice.cancelledByMark, 
			                                myDATA_invoiceHeader.series, 
			                                myDATA_invoiceHeader.aa,
			                                myDATA_invoiceHeader.issueDate, 
			                                myDATA_invoiceHeader.invoiceType, 
			                                myDATA_invoiceHeader.vatPaymentSuspension, 
			                                myDATA_counterpart.vatNumber, 
			                                myDATA_invoiceSummary.totalNetValue, 
			                                myDATA_invoiceSummary.totalVatAmount, 
			                                myDATA_invoiceSummary.totalWithheldAmount, 
			                                myDATA_invoiceSummary.totalFeesAmount, 
			                                myDATA_invoiceSummary.totalStampDutyAmount, 
			                                myDATA_invoiceSummary.totalOtherTaxesAmount, 
			                                myDATA_invoiceSummary.totalDeductionsAmount, 
			                                myDATA_invoiceSummary.totalGrossValue
		                                FROM
			                                myDATA_invoice
		                                left outer join
			                                myDATA_invoiceHeader on myDATA_invoiceHeader.invoice_Id = myDATA_invoice.invoice_Id
		                                left outer join
			                                myDATA_counterpart on myDATA_counterpart.invoice_Id = myDATA_invoice.invoice_Id
		                                left outer join
			                                myDATA_invoiceSummary on myDATA_invoiceSummary.invoice_Id = myDATA_invoice.invoice_Id
		                                ) as t0

	                                end
                                else
	                                begin
		                                insert into myDATA_all
		                                SELECT
	                                          myDATA_invoice.uid
	                                        , myDATA_invoice.mark
	                                        --, myDATA_invoice.cancelledByMark
	                                        , myDATA_invoiceHeader.series
	                                        , myDATA_invoiceHeader.aa
	                                        , myDATA_invoiceHeader.issueDate
	                                        , myDATA_invoiceHeader.invoiceType
	                                        , myDATA_invoiceHeader.vatPaymentSuspension
	                                        , myDATA_counterpart.vatNumber
	                                        , myDATA_invoiceSummary.totalNetValue
	                                        , myDATA_invoiceSummary.totalVatAmount
	                                        , myDATA_invoiceSummary.totalWithheldAmount
	                                        , myDATA_invoiceSummary.totalFeesAmount
	                                        , myDATA_invoiceSummary.totalStampDutyAmount
	                                        , myDATA_invoiceSummary.totalOtherTaxesAmount
	                                        , myDATA_invoiceSummary.totalDeductionsAmount
	                                        , myDATA_invoiceSummary.totalGrossValue
                                        FROM
	                                        myDATA_invoice 
                                        LEFT OUTER JOIN
	                                        myDATA_all ON myDATA_all.mark = myDATA_invoice.mark  
                                        LEFT OUTER JOIN
	                                        myDATA_invoiceHeader ON myDATA_invoiceHeader.invoice_Id = myDATA_invoice.invoice_Id 
                                        LEFT OUTER JOIN
	                                        myDATA_counterpart ON myDATA_counterpart.invoice_Id = myDATA_invoice.invoice_Id 
                                        LEFT OUTER JOIN
	                                        myDATA_invoiceSummary ON myDATA_invoiceSummary.invoice_Id = myDATA_invoice.invoice_Id
                                        WHERE
	                                        myDATA_all.mark IS NULL
                                            
	                                end
                                </a>


                        αντικαθιστάμενοsql = λ
                        ' Runs the create-or-append merge for this batch.
                        SQL.ExecuteNonQuery(αντικαθιστάμενοsql, False)
                        ' The view is rebuilt after each merge, before the last-MARK update below
                        ' reads it.
                        Using αναβαθμισηΟλων As New zenmetor.ΑΑΔΕ.ΕλεγχοςΒασης.ΑΑΔΕΑναβαθμισηΟλων

                            αναβαθμισηΟλων.κανεView_myDATA_allView()
                        End Using

                        ΕνημερωσηΤουMyDataLastMARK()


                        λ = <a>SELECT MAX(mark) AS mark FROM myDATA_invoice</a>
                        αντικαθιστάμενοsql = λ
                        ' The next request starts from the highest mark in the current batch. If
                        ' the query fails, the large fallback value is returned and used as the
                        ' next start instead.
                        maxMark = SQL.SQLExecuteFromStringReturnFirstValueOrError(αντικαθιστάμενοsql, False, "999999999999999")


                    End Using
                    ' In incremental mode (start other than "0") exactly one batch is fetched.
                    ' Full-rebuild mode keeps paging until the response table count stops the
                    ' loop.
                    If flAGGGGG = False Then
                        Exit Do
                    End If

                Loop

            Catch ex As Exception
                ' Any exception ends the loop; it is shown only when messages are on. The button
                ' is re-enabled below either way.
                If μεΜηνυματα Then
                    MsgBox(ex.ToString)
                End If

            End Try
        End If

        ελεγχοςΔιαβιασμενωνSimpleButton.Invoke(Sub()
                                                   ελεγχοςΔιαβιασμενωνSimpleButton.Enabled = True

                                               End Sub)
        ' The completion box appears only in message mode, including after a caught error.
        If μεΜηνυματα Then
            MessageBox.Show("Η διαδικασία τελείωσε.",
                                            "Ελεγχος διαβιασμένων",
                                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        End Using

    End Sub

    ''' <summary>
    ''' Sets `myDATALastMARK` on each send-log row whose uid, mark and document GUID match a
    ''' `myDATA_allView` row. That view row must also match a local `Παραστατικά` row by number and
    ''' GUID. The counterparty's `ΑΦΜ` must equal `vatNumber` under `Greek_CI_AI` collation, which
    ''' ignores case and accents. Rows with no match keep their previous value. The method opens its
    ''' own connection, so it can also be called outside the download loop.
    ''' </summary>
    Public Sub ΕνημερωσηΤουMyDataLastMARK()
        Using SQL As New MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
            Dim λ = <a>/*ΕΝΗΜΕΡΩΣΗ ΤΟΥ myDATALastMARK = derivedtbl_1.mark*/
                                 UPDATE       ΑΑΔΕ_SendInvoicesLogs
                                    SET                myDATALastMARK = derivedtbl_1.mark
                                    FROM            ΑΑΔΕ_SendInvoicesLogs INNER JOIN
                                                                 (SELECT        myDATA_allView.uid, myDATA_allView.mark, myDATA_allView.series, myDATA_allView.aa, myDATA_allView.issueDate, myDATA_allView.invoiceType,
                                                                                             myDATA_allView.vatNumber, myDATA_allView.totalNetValue, myDATA_allView.totalVatAmount, myDATA_allView.totalWithheldAmount,
                                                                                             myDATA_allView.totalFeesAmount, myDATA_allView.totalStampDutyAmount, myDATA_allView.totalOtherTaxesAmount,
                                                                                             myDATA_allView.totalDeductionsAmount, myDATA_allView.totalGrossValue, ΑΑΔΕ_SendInvoicesLogs_1.ΠαραστατικόGUID
                                                                   FROM            myDATA_allView INNER JOIN
                                                                                             ΑΑΔΕ_SendInvoicesLogs AS ΑΑΔΕ_SendInvoicesLogs_1 ON myDATA_allView.uid = ΑΑΔΕ_SendInvoicesLogs_1.InvoiceUid AND
                                                                                             myDATA_allView.mark = ΑΑΔΕ_SendInvoicesLogs_1.InvoiceMark INNER JOIN
                                                                                             Παραστατικά ON myDATA_allView.aa = Παραστατικά.Αριθμός AND ΑΑΔΕ_SendInvoicesLogs_1.ΠαραστατικόGUID = Παραστατικά.id INNER JOIN
                                                                                             Συναλλασσόμενοι ON Παραστατικά.ΣυναλλασσόμενοςGUID = Συναλλασσόμενοι.id
    											 AND myDATA_allView.vatNumber = Συναλλασσόμενοι.ΑΦΜ COLLATE Greek_CI_AI)
                                                             AS derivedtbl_1 ON ΑΑΔΕ_SendInvoicesLogs.InvoiceUid = derivedtbl_1.uid AND ΑΑΔΕ_SendInvoicesLogs.InvoiceMark = derivedtbl_1.mark AND
                                                             ΑΑΔΕ_SendInvoicesLogs.ΠαραστατικόGUID = derivedtbl_1.ΠαραστατικόGUID


                                </a>

            Dim Sql1 As String = λ
            SQL.ExecuteNonQuery(Sql1, False)
        End Using

    End Sub
    ''' <summary>
    ''' Menu exit delegates to the extracted shutdown sequence.
    ''' </summary>
    Private Sub ΤερματισμόςToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΤερματισμόςToolStripMenuItem.Click
        ΤερματισμόςToolStripMenuItem_ClickExtracted()
    End Sub
    ''' <summary>
    ''' Saves the parameters XML only when `_params` exists, then runs the updater step. `End` stops
    ''' the process at once, without running the form closing events.
    ''' </summary>
    Private Sub ΤερματισμόςToolStripMenuItem_ClickExtracted()
        If Not IsNothing(_params) Then
            _params.κανεΤο_params_XML()
        End If


        εκτελεσηUpdate()
        End

    End Sub
    Private Sub εκτελεσηUpdate()

        ' The whole update step is skipped under a debugger, so debugging sessions neither replace
        ' nor launch the updater.
        If System.Diagnostics.Debugger.IsAttached = False Then


            Dim logPath As String = My.Application.Info.DirectoryPath & "\zenmetorLOG.txt"

            ' The log is overwritten here, and every later write in this method appends to it.
            My.Computer.FileSystem.WriteAllText(logPath, "Αρχη" & vbNewLine, False)

            Dim dply As String = My.Application.Info.DirectoryPath & "\zenmetor.upd.exe.deploy"
            Dim nxe As String = My.Application.Info.DirectoryPath & "\zenmetor.upd.exe"

            Try
                ' A pending `.deploy` copy replaces the updater executable. The old file is
                ' deleted first because `File.Move` throws when the destination already exists.
                If System.IO.File.Exists(dply) Then
                    If System.IO.File.Exists(nxe) Then
                        System.IO.File.Delete(nxe)
                        My.Computer.FileSystem.WriteAllText(logPath, $"delete {nxe}{vbNewLine}", True)
                    End If
                    System.IO.File.Move(dply, nxe)
                    My.Computer.FileSystem.WriteAllText(logPath, $"move {dply} --> {nxe}{vbNewLine}", True)
                Else
                    My.Computer.FileSystem.WriteAllText(logPath, $"δεν υπάρχει {dply}{vbNewLine}", True)

                End If
            Catch ex As Exception
                ' A failed replace is only logged. The launch step below still runs any
                ' `zenmetor.upd.exe` that exists.
                My.Computer.FileSystem.WriteAllText(logPath, ex.ToString & vbNewLine, True)
            End Try

            ' The updater is started through a hidden batch file with `start`. The main process
            ' ends right after this method returns, while the updater keeps running on its own.
            If System.IO.File.Exists(nxe) Then
                Dim batFilename As String = My.Application.Info.DirectoryPath & "\zenmetor.upd.bat"
                Dim sCommandBat As String = vbNewLine
                ' Only placeholder {1} is used. For example, the batch file holds a new line
                ' followed by "start", an empty title and the quoted full path of zenmetor.upd.exe.
                sCommandBat &= "start """" ""{1}"""
                sCommandBat = System.String.Format(sCommandBat, vbNewLine, nxe, batFilename)

                My.Computer.FileSystem.WriteAllText(batFilename, sCommandBat, False)
                My.Computer.FileSystem.WriteAllText(logPath, $"{batFilename} ξεκινησε!{vbNewLine}", True)
                Dim sStartInfo As New ProcessStartInfo(batFilename) With {
                    .WindowStyle = ProcessWindowStyle.Hidden
                }
                Process.Start(sStartInfo)

            End If


        End If
    End Sub

    ''' <summary>
    ''' Sets the shared `_εναρξηΔιαβιβασης` flag to True; the pause item sets it back to False.
    ''' </summary>
    Private Sub εναρξηΔιαβίβασηςToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles εναρξηΔιαβίβασηςToolStripMenuItem.Click
        _εναρξηΔιαβιβασης = True
    End Sub

    ''' <summary>
    ''' Clears the flag that the start item sets.
    ''' </summary>
    Private Sub παυσηΔιαβίβασηςToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles παυσηΔιαβίβασηςToolStripMenuItem.Click
        _εναρξηΔιαβιβασης = False
    End Sub

    ''' <summary>
    ''' The deploy upload is called directly on the UI thread, and the `Using` block disposes the
    ''' helper on exit.
    ''' </summary>
    Private Sub UploadΈκδοσηςToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UploadΈκδοσηςToolStripMenuItem.Click
        Using updateDeploys As New UpdateProgramm
            updateDeploys.ανέβασμαDeploys()
            updateDeploys.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' The navigation item and the menu item share one entry point.
    ''' </summary>
    Private Sub ληψηΕκδοσηςNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles ληψηΕκδοσηςNavBarItem.LinkClicked

        ληψηΕκδοσης()
    End Sub

    Private Sub DownloadΈκδοσηςToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DownloadΈκδοσηςToolStripMenuItem.Click
        ληψηΕκδοσης()
    End Sub

    ''' <summary>
    ''' Starts the download on a thread-pool task. Nothing waits on the task, so the click returns
    ''' at once.
    ''' </summary>
    Private Sub ληψηΕκδοσης()

        Dim t As New Task(Sub() ληψηΕκδοσης_Async())
        t.Start()


    End Sub
    ''' <summary>
    ''' Confirmation defaults to No. The item is disabled before the table check starts on a
    ''' background task, and this handler does not re-enable it.
    ''' </summary>
    Private Sub ελεγχοςΠινακωνNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles ελεγχοςΠινακωνNavBarItem.LinkClicked
        Dim result As Boolean = MessageBox.Show("Να γίνει έλεγχος της βάσης;",
                                                "Ελεγχος",
                                                MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes
        If result = False Then
            Exit Sub
        End If
        ελεγχοςΠινακωνNavBarItem.Enabled = False
        Dim tsk = Task.Factory.StartNew(Sub() ΕλεγχοςΠινάκων())
    End Sub

    Private Sub ακυρωσηΒασειΜΑΡΚNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles ακυρωσηΒασειΜΑΡΚNavBarItem.LinkClicked
        ' `result` is True when the user did not answer Yes, and that exits. An empty or cancelled
        ' MARK input also exits before anything is sent.
        Dim result As Boolean = MessageBox.Show("Θέλετε να προχωρήσετε σε ακύρωση διαβιβασμένου παραστατικού με βάσει το ΜΑΡΚ;",
                                                "Ακύρωση",
                                                MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes
        If result = True Then
            Exit Sub
        End If
        Dim mark As String = InputBox("ΜΑΡΚ:", "Ακύρωση βάσει ΜΑΡΚ", "")

        If mark = "" Then
            Exit Sub
        End If
        Dim διαβίβαση As Boolean = True

        ' The success box is shown only if `διαβίβαση` is still True after the call.
        zenmetor.ΑΑΔΕ.ΕΝΤΟΛΕΣ.διαβιβασης.εντολεςΔιαβιβασης.στειλεΑκυρωση(mark, False, διαβίβαση)

        If διαβίβαση Then
            MessageBox.Show("Η αποστολή ακύρωσης ολοκληρώθηκε με επιτυχία.", "Διαβίβαση ακύρωσης", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


    End Sub

    Private Sub dailyInvoicesReportNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles dailyInvoicesReportNavBarItem.LinkClicked

        ' Opens or brings forward the default instance of the daily-report comparison form,
        ' captioned from the clicked link.
        zenmetor.ΑΑΔΕ.βοηθηματα.φορμες.φορμες.ανοιξεΗφερεΜπροσταΤηνΦορμα(My.Forms.xf_συγκρισηΜεΛηφθεν_DailyInvoicesReport, e.Link.Caption, Me)

    End Sub

    Private Sub συνδέσειςΒάσεωνNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles συνδέσειςΒάσεωνNavBarItem.LinkClicked
        ' After the connection routine runs, `Application.Restart` closes this instance and
        ' launches a new one with the same command-line arguments.
        xf_main_LoadExtracted(0, True, "")
        MessageBox.Show("Το πρόγραμμα θα επανεκκινηθεί", "Πληροφορία", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Application.Restart()
    End Sub

End Class
