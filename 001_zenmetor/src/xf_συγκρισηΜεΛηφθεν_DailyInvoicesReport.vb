' Compares an Excel report of invoices against records in an SQL database. The user picks the
' file, and its path is remembered across runs in an INI file beside the executable. The first
' check loads the file into the grid through a shared helper, then queries a log table once per
' row by the row's ΜΑΡΚ value and writes the result into ΣχόλιαΕλέγχου; it also hides tax columns
' and adds a net-value footer sum. The second check needs the grid already filled. It takes year
' and month from the first row, loads that month's documents from the database, writes both column
' lists to text files and matches rows by date and document number.
Option Explicit On
Imports System.Xml.Linq
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraEditors
Imports FensaRo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data

Public Class xf_συγκρισηΜεΛηφθεν_DailyInvoicesReport

    ''' <summary>
    ''' Holds only the last chosen Excel path as plain text; it is read on load and rewritten after
    ''' a pick.
    ''' </summary>
    Private DailyInvoicesReportINI As String = My.Application.Info.DirectoryPath & "\" & "DailyInvoicesReport.ini"

    Private Sub xf_συγκρισηΜεΛηφθεν_DailyInvoicesReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Without the INI file the editor stays empty until the user picks a file.
        If File.Exists(DailyInvoicesReportINI) Then αρχειοExcelButtonEdit.EditValue = My.Computer.FileSystem.ReadAllText(DailyInvoicesReportINI)
    End Sub

    ''' <summary>
    ''' Fills ΣχόλιαΕλέγχου for each grid row. A count of zero for the row's ΜΑΡΚ gives the
    ''' not-found text, any other count leaves it blank, and a failing query marks only that row
    ''' "error" so the loop goes on.
    ''' </summary>
    Private Sub σχολιαΕλεγχουΣυμπληρωση()
        Cursor.Current = Cursors.WaitCursor
        Try
            For rhIndex = 0 To dailyInvoiceReportGridView.RowCount - 1
                Dim MARK = dailyInvoiceReportGridView.GetRowCellDisplayText(rhIndex, "ΜΑΡΚ")
                ' Doubling single quotes keeps a ΜΑΡΚ containing an apostrophe inside the SQL
                ' string literal.
                Dim myQuery As String = String.Format("SELECT count(*) FROM [ΑΑΔΕ_SendInvoicesLogs] where InvoiceMark = '{0}'", MARK.Replace("'", "''"))
                ' Shows the current row index in the form title as progress.
                Me.Text = rhIndex
                Using mySql As New MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                    Try
                        dailyInvoiceReportGridView.SetRowCellValue(rhIndex, "ΣχόλιαΕλέγχου", IIf(CInt(mySql.ExecuteSQLScalar(myQuery)) = 0, "Δεν βρέθηκε στο ΑΑΔΕ_SendInvoicesLogs", ""))
                    Catch ex As Exception
                        dailyInvoiceReportGridView.SetRowCellValue(rhIndex, "ΣχόλιαΕλέγχου", "error")
                    End Try
                End Using
            Next
        Catch ex As Exception
            ' An error outside the per-row query, such as a missing ΜΑΡΚ or ΣχόλιαΕλέγχου column,
            ' ends the whole loop and is shown in full.
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString)
        End Try

        ' Reached after both the normal and the error path, so the wait cursor is reset either
        ' way.
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub αρχειοExcelButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles αρχειοExcelButtonEdit.ButtonClick

        Select Case OpenFileDialog1.ShowDialog
            Case Windows.Forms.DialogResult.OK
                αρχειοExcelButtonEdit.EditValue = OpenFileDialog1.FileName
                If File.Exists(αρχειοExcelButtonEdit.EditValue) Then
                    ' The path is saved only when the chosen file exists at selection time.
                    My.Computer.FileSystem.WriteAllText(DailyInvoicesReportINI, αρχειοExcelButtonEdit.EditValue, False)
                End If
        End Select

    End Sub

    Private Sub ελεγχος1SimpleButton_Click(sender As Object, e As EventArgs) Handles ελεγχος1SimpleButton.Click
        ' The loaded sheet must contain every column named below, since each is looked up by field
        ' name and used directly.
        If File.Exists(αρχειοExcelButtonEdit.EditValue) Then
            ΔιάβασεΟλοΤοExcelΑρχείοΚαιΒαλτοΣε_XtraTabControls_MeGridView(XtraTabControl1, αρχειοExcelButtonEdit.EditValue, dailyInvoiceReportGridControl)
            σχολιαΕλεγχουΣυμπληρωση()
            With dailyInvoiceReportGridView
                .Columns("ΣΥΝΟΛΙΚΗ ΑΞΙΑ").Visible = False
                .Columns("Φ#Π#Α#").Visible = False
                .Columns("ΠΑΡΑΚΡ# ΦΟΡΟΙ").Visible = False
                .Columns("ΧΑΡΤΟΣΗΜΟ").Visible = False
                .Columns("ΤΕΛΗ").Visible = False
                .Columns("ΑΛΛΟΙ ΦΟΡΟΙ").Visible = False
                .Columns("ΚΡΑΤΗΣΕΙΣ").Visible = False
                .Columns("Τέλη στις Αναλυτικές Γραμμές").Visible = False
                .Columns("Λοιποί Φόροι στις Αναλυτικές Γραμμές").Visible = False

                ' Sums ΚΑΘΑΡΗ ΑΞΙΑ in the footer, shown with two decimals and group separators
                ' once ShowFooter is on.
                Dim CustomGridColumnSummaryItem As New GridColumnSummaryItem()
                CustomGridColumnSummaryItem.SummaryType = SummaryItemType.Sum
                CustomGridColumnSummaryItem.DisplayFormat = "{0:n2}"
                .Columns("ΚΑΘΑΡΗ ΑΞΙΑ").Summary.Add(CustomGridColumnSummaryItem)

                .OptionsView.ShowFooter = True

                .BestFitColumns()
            End With
        End If
    End Sub


    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles ελεγχος2SimpleButton.Click
        _2οTAB()
    End Sub

    Private Sub _2οTAB()

        ' Reads the first grid row as day/month/year text with two-digit day and month. Characters
        ' 4–5 give the month and 7–10 the year, so a month "03" becomes 3 after Val and CInt.
        Dim aaa As String = dailyInvoiceReportGridView.GetRowCellValue(0, "ΗΜΕΡΟΜΗΝΙΑ ΕΚΔΟΣΗΣ")
        Dim yyyy As String = Mid(aaa, 7, 4)
        Dim mm As String = Mid(aaa, 4, 2)


        ' The XElement carries the multi-line SQL text; CStr returns its value, whose {0} and {1}
        ' then get year and month. Document numbers are built as series/number, with 0 when the
        ' series is empty.
        Dim xElement As New XElement("a", "SELECT /*ΗμερομηνίαΠαραστατικού,ΑριθμόςΠαραστατικού,ΑΦΜ,ΚαθαρήΑξία*/
		                        Παραστατικά.ΗμερομηνίαΠαραστατικού, 
		                        cast(case when isnull(ΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησης,'') = '' then '0' else ΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησης end as nvarchar(max))  +'/'+ cast(Παραστατικά.Αριθμός as nvarchar(max)) ΑριθμόςΠαραστατικού, 
		                        Συναλλασσόμενοι.ΑΦΜ, 
		                        Παραστατικά.ΚαθαρήΑξία 

	                        FROM
		                        Παραστατικά 
		                        INNER JOIN
			                        Συναλλασσόμενοι ON Παραστατικά.ΣυναλλασσόμενοςGUID = Συναλλασσόμενοι.id
		                        inner join 
			                        ΠαραστατικάΠαράμετροι on ΠαραστατικάΠαράμετροι.id = Παραστατικά.ΚωδικόςΠαραστατικούGUID


	                        where 
		                        year(Παραστατικά.ΗμερομηνίαΠαραστατικού) = {0} and
		                        month(Παραστατικά.ΗμερομηνίαΠαραστατικού)={1} and 
		                        ΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργεια = 'Διαβίβαση' 
                           ")
        Dim str As String = CStr(xElement)
        str = String.Format(str, CInt(Val(yyyy)), CInt(Val(mm)))

        Dim dtSet As DataSet
        Using sqlglobal0 As New MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
            dtSet = sqlglobal0.SelectRows_ToDataset_ΜεΕνανΠίνακα(str)
        End Using
        ' Only the first table of the returned dataset is used, renamed for the column dump.
        Dim dtPRINONIA As DataTable = dtSet.Tables(0)
        dtPRINONIA.TableName = "dtPRINONIA"

        ονοματαΣτηλων_dtPRINONIA(dtPRINONIA)
        ονοματαΣτηλων_dailyInvoiceReportGridView()

        ' Compares every database row with every grid row by the displayed date and document
        ' number, showing a message box for each match.
        For x = 0 To dtPRINONIA.Rows.Count - 1
            With dailyInvoiceReportGridView
                For y = 0 To .RowCount - 1
                    If (.GetRowCellDisplayText(y, "ΗΜΕΡΟΜΗΝΙΑ ΕΚΔΟΣΗΣ") = dtPRINONIA.Rows(x).Item("ΗμερομηνίαΠαραστατικού")) And
                       (.GetRowCellDisplayText(y, "ΑΡ# ΠΑΡΑΣΤΑΤΙΚΟΥ") = dtPRINONIA.Rows(x).Item("ΑριθμόςΠαραστατικού")) Then
                        MsgBox("ευρηκα")
                    End If
                Next
            End With
        Next

    End Sub

    Private Sub ονοματαΣτηλων_dailyInvoiceReportGridView()
        ' Pads each field to 50 characters so the dump lines up in columns; the file beside the
        ' executable is overwritten on each call.
        Dim s As String = "{0}{1}{2}{3}"
        Dim str As String = String.Format(s, γεμισεΜε30("Name"), γεμισεΜε30("FieldName"), γεμισεΜε30("ColumnEditName"), vbCrLf)
        For Each col As GridColumn In dailyInvoiceReportGridView.Columns
            str = str & String.Format(s, γεμισεΜε30(col.Name), γεμισεΜε30(col.FieldName), γεμισεΜε30(col.ColumnEditName), vbCrLf)
        Next
        Dim FN = My.Application.Info.DirectoryPath & "\col.txt"
        My.Computer.FileSystem.WriteAllText(FN, str, False)
    End Sub

    Private Sub ονοματαΣτηλων_dtPRINONIA(dtPRINONIA As DataTable)
        Dim str As String = "ονομαΠεδίου" & vbCrLf
        For Each col As DataColumn In dtPRINONIA.Columns
            str = str & col.ColumnName & vbCrLf
        Next
        Dim FN = My.Application.Info.DirectoryPath & "\coldtPRINONIA.txt"
        My.Computer.FileSystem.WriteAllText(FN, str, False)
    End Sub

    ''' <summary>
    ''' Pads or cuts the text to exactly 50 characters, so "Name" becomes Name plus 46 spaces; if
    ''' the concatenation throws, 50 spaces are returned.
    ''' </summary>
    Private Function γεμισεΜε30(κειμενο As Object) As String
        Dim Μ As Integer = 50
        Try
            Return Strings.Left(κειμενο + Space(Μ), Μ)
        Catch ex As Exception
            Return Space(Μ)
        End Try
    End Function

    Private Sub dailyInvoiceReportGridView_RowCountChanged(sender As Object, e As EventArgs) Handles dailyInvoiceReportGridView.RowCountChanged
        ' Replaces the title whenever the row count changes, including progress text left by the
        ' check loop.
        Me.Text = dailyInvoiceReportGridView.RowCount.ToString
    End Sub
End Class
