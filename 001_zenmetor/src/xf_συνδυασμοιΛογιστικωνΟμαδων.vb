' Lets the user edit rows of ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων in a DevExpress grid (tab page 0) and
' in a detail page of bound lookup editors (tab page 1). The tab headers are hidden, so code does
' the switching: double-clicking a grid row opens the detail page, and SimpleButton1 commits the
' edit and returns to the grid. The line-type code of a row decides which detail editors are
' enabled, and it clears the values of the disabled ones. The detail lookups form a chain:
' document code, then category, then characterization type. Each list is re-queried when its popup
' opens, filtered by the values already chosen.
#Region "Imports"
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports System
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Xml.Linq
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Drawing
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars.Frames
#End Region
Partial Class xf_συνδυασμοιΛογιστικωνΟμαδων
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Private Sub xf_συνδυασμοιΛογιστικωνΟμαδων_Load(sender As System.Object, e As System.EventArgs)"
    ''' <summary>
    ''' Prepares the form in a fixed order. It builds the line-type list, fills the typed datasets
    ''' through their table adapters, and only then sizes the grid columns to the loaded data.
    ''' </summary>
    Private Sub xf_συνδυασμοιΛογιστικωνΟμαδων_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Hiding the headers leaves XtraTabControl1.SelectedTabPageIndex as the only way between
        ' pages, which GridView1_DoubleClick and SimpleButton1_Click set.
        XtraTabControl1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.False

        ' Builds an in-memory table of the three line types. Its codes "2" and "3" are the values
        ' that πεδιαEnableDisable branches on.
        Dim dt As New DataTable
        dt.Columns.Add("Κωδικός", GetType(System.String))
        dt.Columns.Add("Περιγραφή", GetType(System.String))

        Dim _newrow As DataRow

        _newrow = dt.NewRow
        _newrow.Item("Κωδικός") = ""
        _newrow.Item("Περιγραφή") = "Κανονική γραμμή"
        dt.Rows.Add(_newrow)


        _newrow = dt.NewRow
        _newrow.Item("Κωδικός") = "2"
        _newrow.Item("Περιγραφή") = "Γραμμή τέλους με ΦΠΑ"
        dt.Rows.Add(_newrow)

        _newrow = dt.NewRow
        _newrow.Item("Κωδικός") = "3"
        _newrow.Item("Περιγραφή") = "Γραμμή λοιπών φόρων με ΦΠΑ"
        dt.Rows.Add(_newrow)

        ' AcceptChanges marks the three added rows as unchanged, so the table carries no pending
        ' inserts.
        dt.AcceptChanges()

        ' The grid column editor and the detail editor share this same DataTable instance, so both
        ' show the same descriptions for a stored code.
        RepositoryItemLookUpEditΤύποςΓραμμής.DataSource = dt
        RepositoryItemLookUpEditΤύποςΓραμμής.ValueMember = "Κωδικός"
        RepositoryItemLookUpEditΤύποςΓραμμής.DisplayMember = "Περιγραφή"


        ΑΑΔΕτύποςΓραμμήςLookUpEdit.Properties.DataSource = dt
        ΑΑΔΕτύποςΓραμμήςLookUpEdit.Properties.ValueMember = "Κωδικός"
        ΑΑΔΕτύποςΓραμμήςLookUpEdit.Properties.DisplayMember = "Περιγραφή"


        Me.ΑΑΔΕΚατηγορίαΤελώνTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚατηγορίαΤελών)
        Me.ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου)
        Me.ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚατηγορίαΛοιπώνΦόρων)
        Me.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων)
        ' Set after the first four fills and before the rest. From here on, fills into
        ' ΑΑΔΕ_πινακεςDataSet do not raise constraint violations, while fills into
        ' ΑΑΔΕ_πινακεςDataSet1, 2 and 3 are untouched by this flag.
        Me.ΑΑΔΕ_πινακεςDataSet.EnforceConstraints = False


        Me.ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet3.ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ)
        ' Loads the rows the form edits. The other fills load the lookup tables the grid and
        ' detail editors display.
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων)
        Me.ΑΑΔΕΕίδηΠαραστατικώνTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet1.ΑΑΔΕΕίδηΠαραστατικών)
        Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων)
        Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet2.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων)
        Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΜοντέλοΣύνδεσηςΜεΛογιστική)
        Me.ΣυναλΚατΦΠΑTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΣυναλΚατΦΠΑ)
        Me.ΕιδώνΛογιστικήΟμάδαTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΕιδώνΛογιστικήΟμάδα)

        ' Runs last so the column widths are measured against the rows just loaded.
        GridView1.BestFitColumns()
    End Sub
#End Region

#Region "GridView1_InitNewRow"
    ''' <summary>
    ''' Each new grid row gets its key and timestamp here, before the user types anything into it.
    ''' </summary>
    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        ' A fresh Guid per row keeps keys unique without a database round trip.
        GridView1.SetFocusedRowCellValue(colid, Guid.NewGuid)
        GridView1.SetFocusedRowCellValue(colLastUpdate, Date.Now)
    End Sub
#End Region

#Region "Sub Αποθηκευση"
#Region "αποθηκευσηSimpleButton_Click"
    ''' <summary>
    ''' Saving runs before Close, so the form is still open while Αποθηκευση works on its data.
    ''' </summary>
    Private Sub αποθηκευσηSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles αποθηκευσηSimpleButton.Click
        Αποθηκευση()
        Me.Close()
    End Sub
#End Region
#End Region

#Region "RepositoryItemLookUpEditΑΑΔΕΚωδικοςΠαραστατικου_ButtonClick"

    ''' <summary>
    ''' Serves two repository editors with one picker. Button index 1 opens a selection from a
    ''' query, index 2 clears the focused cell, and any other index does nothing here.
    ''' </summary>
    Private Sub RepositoryItemLookUpEditΑΑΔΕΚωδικοςΠαραστατικου_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles _
        RepositoryItemLookUpEditΑΑΔΕΚωδικοςΠαραστατικου.ButtonClick, RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου.ButtonClick
        Dim sql As String

        If e.Button.Index = 1 Then
            Dim vsql As New XElement("a")
            ' The query text is stored as the text content of an XElement. Converting the element
            ' to String returns that content unchanged, so the multi-line literal becomes the SQL.
            vsql.Add("SELECT distinct 
                                        ΑΑΔΕκωδικόςΕίδουςΠαραστατικού as Κωδικός, 
                                        t1.Περιγραφή  
                                    FROM 
                                        ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3 
                                    inner join	
                                        (select Κωδικός, Περιγραφή from ΑΑΔΕΕίδηΠαραστατικών) as t1 on t1.Κωδικός = ΑΑΔΕκωδικόςΕίδουςΠαραστατικού 
                                    ORDER BY ΑΑΔΕκωδικόςΕίδουςΠαραστατικού")

            ' Lists each document code found in ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3 once, with its
            ' description. For example, a code present in three check rows appears as a single
            ' entry.
            sql = vsql
            ΑΑΔΕ.βοηθηματα.gridView.gridView.επελεξεΚαιΒαλεΤιμη(GridView1, sql, "Κωδικός", Me)
        End If

        ' SetFocusedValue writes to the grid's focused cell, so this clears whichever of the two
        ' columns raised the event.
        If e.Button.Index = 2 Then
            GridView1.SetFocusedValue(Nothing)
        End If
    End Sub

#End Region

#Region "RepositoryItemLookUpEditΑΑΔΕΚατηγορίαΕσοδωΕξοδων_ButtonClick"

    ''' <summary>
    ''' Category picker for the grid. Index 1 offers only codes valid for the focused row's document
    ''' code, and index 2 clears the focused cell.
    ''' </summary>
    Private Sub RepositoryItemLookUpEditΑΑΔΕΚατηγορίαΕσοδωΕξοδων_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles _
        RepositoryItemLookUpEditΑΑΔΕΚατηγορίαΕσοδωΕξοδων.ButtonClick, RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕσοδωΕξοδων.ButtonClick
        Dim sql As String

        If e.Button.Index = 1 Then
            sql = ΑΑΔΕ.ΕΝΤΟΛΕΣ.SQLs.SQLs.επελεξεΣωστοΚωδικοΧαρακτιρισμουΒασειΚωδΤιμ
            ' Fills placeholder {0} of the template with the focused row's document code display
            ' text. Single quotes are doubled so the value stays inside a quoted SQL literal: a'b
            ' becomes a''b.
            sql = String.Format(sql, GridView1.GetFocusedRowCellDisplayText(colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός).ToString.Replace("'", "''"))
            ΑΑΔΕ.βοηθηματα.gridView.gridView.επελεξεΚαιΒαλεΤιμη(GridView1, sql, "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", Me)
        End If


        If e.Button.Index = 2 Then
            GridView1.SetFocusedValue(Nothing)
        End If
    End Sub
#End Region

#Region "RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕ3_ButtonClick"

    ''' <summary>
    ''' Type picker for the grid. It depends on two earlier choices in the focused row, the document
    ''' code and the category.
    ''' </summary>
    Private Sub RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕ3_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles _
        RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕ3.ButtonClick, RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων.ButtonClick

        Dim sql As String


        If e.Button.Index = 1 Then
            sql = My.Resources.Resources.επελεξεΣωστοΤυποΧαρακτιρισμουΒασειΚωδΠαραστατικου_και_κωδΧαρακτηρισμου
            ' Argument order matters: {0} receives the document code and {1} the category, both
            ' with quotes doubled as in the category picker.
            sql = String.Format(sql, GridView1.GetFocusedRowCellDisplayText(colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός).ToString.Replace("'", "''"), GridView1.GetFocusedRowCellDisplayText(colΑΑΔΕΚατηγορία_Κωδικός).ToString.Replace("'", "''"))
            ΑΑΔΕ.βοηθηματα.gridView.gridView.επελεξεΚαιΒαλεΤιμη(GridView1, sql, "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων", Me)
        End If


        If e.Button.Index = 2 Then
            GridView1.SetFocusedValue(Nothing)
        End If
    End Sub
#End Region

#Region "RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ_ButtonClick"

    ''' <summary>
    ''' Picker for the exemption reason, with an unfiltered list. Index 1 picks and index 2 clears.
    ''' </summary>
    Private Sub RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ.ButtonClick
        Dim sql As String

        If e.Button.Index = 1 Then
            ' Casting the code to int sorts numerically, so "9" comes before "10". A text sort
            ' would put "10" right after "1".
            sql = "SELECT Κωδικός, Περιγραφη FROM ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ ORDER BY cast(Κωδικός as int)"
            ΑΑΔΕ.βοηθηματα.gridView.gridView.επελεξεΚαιΒαλεΤιμη(GridView1, sql, "Κωδικός", Me)
        End If


        If e.Button.Index = 2 Then
            GridView1.SetFocusedValue(Nothing)
        End If
    End Sub
#End Region

#Region "RepositoryItemLookUpEditΚρατησεις_ButtonClick"
    ''' <summary>
    ''' For this column and the next three, button index 1 clears the focused cell, unlike the
    ''' pickers above, where index 1 selects.
    ''' </summary>
    Private Sub RepositoryItemLookUpEditΚρατησεις_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpEditΚρατησεις.ButtonClick

        If e.Button.Index = 1 Then
            GridView1.SetFocusedValue(Nothing)
        End If
    End Sub
#End Region

#Region "RepositoryItemLookUpEditΕπιβαρυνσεις_ButtonClick"
    ''' <summary>
    ''' Same clearing behaviour as the handler above, for the Επιβαρύνσεις column.
    ''' </summary>
    Private Sub RepositoryItemLookUpEditΕπιβαρυνσεις_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpEditΕπιβαρυνσεις.ButtonClick

        If e.Button.Index = 1 Then
            GridView1.SetFocusedValue(Nothing)
        End If
    End Sub
#End Region

#Region "RepositoryItemLookUpEditΧαρτοσημο_ButtonClick"
    ''' <summary>
    ''' Same clearing behaviour, for the Χαρτόσημο column.
    ''' </summary>
    Private Sub RepositoryItemLookUpEditΧαρτοσημο_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpEditΧαρτοσημο.ButtonClick

        If e.Button.Index = 1 Then
            GridView1.SetFocusedValue(Nothing)
        End If
    End Sub
#End Region

#Region "RepositoryItemLookUpEditΤελος_ButtonClick"
    ''' <summary>
    ''' Same clearing behaviour, for the Τέλος column.
    ''' </summary>
    Private Sub RepositoryItemLookUpEditΤελος_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpEditΤελος.ButtonClick

        If e.Button.Index = 1 Then
            GridView1.SetFocusedValue(Nothing)
        End If
    End Sub
#End Region

#Region "Sub εκτυπωσηSimpleButton_Click"
    ''' <summary>
    ''' Opens a print preview of the grid control and passes the form's caption as the title
    ''' argument.
    ''' </summary>
    Private Sub εκτυπωσηSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles εκτυπωσηSimpleButton.Click
        ' Using disposes the preview helper once ΠροεπισκόπισηGridView returns.
        Using vGrid As New FensaRo.Grid
            vGrid.ΠροεπισκόπισηGridView(ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl, False, True, Me.Text, "Ρυθμίσεις")
        End Using
    End Sub
#End Region

#Region "GridView1_CellValueChanging"

    Private Sub GridView1_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanging

    End Sub
#End Region

#Region "GridView1_DoubleClick"

    ''' <summary>
    ''' Opens the detail page for the focused row, then applies the enable and clear rules for that
    ''' row's line type.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Me.XtraTabControl1.SelectedTabPageIndex = 1

        ' Any exception from applying the rules is discarded here, so the page switch still
        ' stands.
        Try
            πεδιαEnableDisable(Convert.ToString(ΑΑΔΕτύποςΓραμμήςLookUpEdit.EditValue))
        Catch ex As Exception

        End Try


    End Sub
#End Region

#Region "ΑΑΔΕκωδικόςΕίδουςΠαραστατικούLookUpEdit_QueryPopUp"

    ''' <summary>
    ''' Refreshes the document-code list each time its popup opens. It uses the same distinct query
    ''' as the grid picker and has no filter parameters.
    ''' </summary>
    Private Sub ΑΑΔΕκωδικόςΕίδουςΠαραστατικούLookUpEdit_QueryPopUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.QueryPopUp

        Dim vsql As New XElement("a")
        vsql.Add("SELECT distinct 
                                        ΑΑΔΕκωδικόςΕίδουςΠαραστατικού as Κωδικός, 
                                        t1.Περιγραφή  
                                    FROM 
                                        ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3 
                                    inner join	
                                        (select Κωδικός, Περιγραφή from ΑΑΔΕΕίδηΠαραστατικών) as t1 on t1.Κωδικός = ΑΑΔΕκωδικόςΕίδουςΠαραστατικού 
                                    ORDER BY ΑΑΔΕκωδικόςΕίδουςΠαραστατικού")

        ' The XElement-to-String conversion yields the query text itself.
        Dim sql As String = vsql

        ' Runs the query on the Evteno2 connection string and binds the first result table as the
        ' list.
        Using vMdlExecuteSQL As New FensaRo.MdlExecuteSQL(My.MySettings.Default.Evteno2ConnectionString)
            Dim _dataset As DataSet = vMdlExecuteSQL.SelectRows_ToDataset_ΜεΕνανΠίνακα(sql)
            ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Properties.DataSource = _dataset.Tables(0)
        End Using
    End Sub
#End Region

#Region "ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit_QueryPopUp"

    ''' <summary>
    ''' Reloads the category list on each popup so that it matches the document code currently
    ''' selected in the detail page.
    ''' </summary>
    Private Sub ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit_QueryPopUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.QueryPopUp

        Dim vsql As New XElement("a")
        ' Merges the expense and income category tables, tags each row with the table it came from
        ' in Εσοδο_Εξοδο, and keeps only categories paired with the chosen document code in
        ' ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.
        vsql.Add("SELECT distinct 
	                                [ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων] Κωδικός,
                                    t1.Περιγραφή,
	                                t1.Εσοδο_Εξοδο 
                                FROM 
	                                ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3
                                inner join
	                                (
	                                Select * 
                                    from 
	                                    (
	                                    SELECT 
			                                Κωδικός,Περιγραφή ,'Εξοδο' As Εσοδο_Εξοδο
		                                FROM 
			                                ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων 
        
		                                union 
        
		                                SELECT 
			                                Κωδικός,Περιγραφή, 'Εσοδο' As Εσοδο_Εξοδο
		                                FROM 
			                                ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων
		                                ) as t0 
	                                ) as t1 on t1.Κωδικός = ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων 
                                Where
	                                [ΑΑΔΕκωδικόςΕίδουςΠαραστατικού] = '{0}'
                                ")

        Dim sql As String = vsql

        ' Convert.ToString turns a Nothing EditValue into an empty string instead of throwing, and
        ' doubling the quotes keeps the code inside its quoted literal.
        sql = String.Format(sql, Convert.ToString(ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.EditValue).Replace("'", "''"))

        Using vMdlExecuteSQL As New FensaRo.MdlExecuteSQL(My.MySettings.Default.Evteno2ConnectionString)
            Dim _dataset As DataSet = vMdlExecuteSQL.SelectRows_ToDataset_ΜεΕνανΠίνακα(sql)
            ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.Properties.DataSource = _dataset.Tables(0)

        End Using
    End Sub
#End Region

#Region "ΑΑΔΕΧαρακτηρισμόςLookUpEdit_QueryPopUp"

    ''' <summary>
    ''' Reloads the characterization-type list on each popup, filtered by both the document code and
    ''' the category chosen above it.
    ''' </summary>
    Private Sub ΑΑΔΕΧαρακτηρισμόςLookUpEdit_QueryPopUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ΑΑΔΕΧαρακτηρισμόςLookUpEdit.QueryPopUp

        Dim vsql As New XElement("a")
        vsql.Add("SELECT   
	                                ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων As Κωδικός,
	                                ΤΥΠΟΙ.Περιγραφή 
                                FROM 
	                                ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3
                                INNER JOIN
	                                (
	                                Select * from ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων  
	                                union
	                                Select * from ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδων 
	                                )
	                                 AS ΤΥΠΟΙ ON ΤΥΠΟΙ.Κωδικός = ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων  
                                WHERE
	                                ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕκωδικόςΕίδουςΠαραστατικού = '{0}' AND
	                                ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων  = '{1}' 
                                ORDER BY 
	                                ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων")

        Dim sql As String = vsql
        ' The document code fills {0} and the category fills {1}, matching the two WHERE
        ' conditions.
        sql = String.Format(sql, Convert.ToString(ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.EditValue).Replace("'", "''"), Convert.ToString(ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.EditValue).Replace("'", "''"))

        Using vMdlExecuteSQL As New FensaRo.MdlExecuteSQL(My.MySettings.Default.Evteno2ConnectionString)
            Dim _dataset As DataSet = vMdlExecuteSQL.SelectRows_ToDataset_ΜεΕνανΠίνακα(sql)
            ΑΑΔΕΧαρακτηρισμόςLookUpEdit.Properties.DataSource = _dataset.Tables(0)
        End Using
    End Sub
#End Region

#Region "SimpleButton1_Click"
    ''' <summary>
    ''' EndEdit pushes the detail editors' values into the current row before returning to the grid
    ''' page, so the grid shows the edits.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click

        ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource.EndEdit()
        Me.XtraTabControl1.SelectedTabPageIndex = 0
    End Sub
#End Region

#Region "ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit_ButtonClick"
    ''' <summary>
    ''' The type list depends on the category. Clearing the category therefore also clears the type,
    ''' so no type remains chosen without a category.
    ''' </summary>
    Private Sub ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.ButtonClick
        If e.Button.Index = 1 Then
            ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.EditValue = Nothing
            ΑΑΔΕΧαρακτηρισμόςLookUpEdit.EditValue = Nothing
        End If
    End Sub
#End Region

#Region "πεδίαEnableDisable"
    ''' <summary>
    ''' Applies the rules for a line-type code. "2" leaves only the document code and Τέλος enabled.
    ''' "3" leaves only the document code and Επιβαρύνσεις enabled. Any other value, Nothing
    ''' included, enables every editor.
    ''' </summary>
    Private Sub πεδιαEnableDisable(ByVal νεαΤιμη As String)
        ' EndEdit commits pending edits to the current row first, so the values cleared below are
        ' written over committed data rather than mixed with an open edit.
        Try
            ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource.EndEdit()


            Select Case νεαΤιμη
                ' Every disabled editor is also set to Nothing, so a "2" row keeps no category,
                ' type, exemption or other tax values. Τέλος stays enabled and keeps its value.
                Case "2"
                    ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Enabled = True
                    ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.Enabled = False
                    ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.EditValue = Nothing

                    ΑΑΔΕΧαρακτηρισμόςLookUpEdit.Enabled = False
                    ΑΑΔΕΧαρακτηρισμόςLookUpEdit.EditValue = Nothing
                    ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.Enabled = False
                    ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.EditValue = Nothing
                    ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.Enabled = False
                    ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.EditValue = Nothing
                    ΑΑΔΕΚρατήσειςLookUpEdit.Enabled = False
                    ΑΑΔΕΚρατήσειςLookUpEdit.EditValue = Nothing
                    ΑΑΔΕΕπιβαρύνσειςLookUpEdit.Enabled = False
                    ΑΑΔΕΕπιβαρύνσειςLookUpEdit.EditValue = Nothing
                    ΑΑΔΕΧαρτόσημοLookUpEdit.Enabled = False
                    ΑΑΔΕΧαρτόσημοLookUpEdit.EditValue = Nothing
                    ΑΑΔΕΤέλοςLookUpEdit.Enabled = True
                ' Mirrors case "2", but Επιβαρύνσεις stays enabled and keeps its value, while
                ' Τέλος is disabled and cleared.
                Case "3"
                    ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Enabled = True
                    ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.Enabled = False
                    ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.EditValue = Nothing

                    ΑΑΔΕΧαρακτηρισμόςLookUpEdit.Enabled = False
                    ΑΑΔΕΧαρακτηρισμόςLookUpEdit.EditValue = Nothing
                    ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.Enabled = False
                    ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.EditValue = Nothing
                    ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.Enabled = False
                    ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.EditValue = Nothing
                    ΑΑΔΕΚρατήσειςLookUpEdit.Enabled = False
                    ΑΑΔΕΚρατήσειςLookUpEdit.EditValue = Nothing
                    ΑΑΔΕΕπιβαρύνσειςLookUpEdit.Enabled = True
                    ΑΑΔΕΧαρτόσημοLookUpEdit.Enabled = False
                    ΑΑΔΕΧαρτόσημοLookUpEdit.EditValue = Nothing
                    ΑΑΔΕΤέλοςLookUpEdit.Enabled = False
                    ΑΑΔΕΤέλοςLookUpEdit.EditValue = Nothing

                ' Only re-enables editors and restores nothing. Values cleared while the row was
                ' type "2" or "3" stay empty after switching back.
                Case Else
                    ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Enabled = True
                    ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.Enabled = True
                    ΑΑΔΕΧαρακτηρισμόςLookUpEdit.Enabled = True
                    ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.Enabled = True
                    ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.Enabled = True
                    ΑΑΔΕΚρατήσειςLookUpEdit.Enabled = True
                    ΑΑΔΕΕπιβαρύνσειςLookUpEdit.Enabled = True
                    ΑΑΔΕΧαρτόσημοLookUpEdit.Enabled = True
                    ΑΑΔΕΤέλοςLookUpEdit.Enabled = True
            End Select
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "ΑΑΔΕτύποςΓραμμήςLookUpEdit_EditValueChanging"
    ''' <summary>
    ''' Runs while the value is changing and uses e.NewValue, so the editors follow the new line
    ''' type before it is committed.
    ''' </summary>
    Private Sub ΑΑΔΕτύποςΓραμμήςLookUpEdit_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles ΑΑΔΕτύποςΓραμμήςLookUpEdit.EditValueChanging
        πεδιαEnableDisable(e.NewValue)
    End Sub
#End Region

#Region "ΑΑΔΕΧαρακτηρισμόςLookUpEdit_ButtonClick"
    ''' <summary>
    ''' This handler and the five like it below each clear only their own editor, through late
    ''' binding on sender, when button index 1 is pressed.
    ''' </summary>
    Private Sub ΑΑΔΕΧαρακτηρισμόςLookUpEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ΑΑΔΕΧαρακτηρισμόςLookUpEdit.ButtonClick
        If e.Button.Index = 1 Then
            sender.EditValue = Nothing
        End If
    End Sub
#End Region

#Region "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit_ButtonClick"
    Private Sub ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.ButtonClick
        If e.Button.Index = 1 Then
            sender.EditValue = Nothing
        End If
    End Sub
#End Region

#Region "ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit_ButtonClick"
    Private Sub ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.ButtonClick
        If e.Button.Index = 1 Then
            sender.EditValue = Nothing
        End If
    End Sub
#End Region

#Region "ΑΑΔΕΚρατήσειςLookUpEdit_ButtonClick"
    Private Sub ΑΑΔΕΚρατήσειςLookUpEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ΑΑΔΕΚρατήσειςLookUpEdit.ButtonClick
        If e.Button.Index = 1 Then
            sender.EditValue = Nothing
        End If
    End Sub
#End Region

#Region "ΑΑΔΕΕπιβαρύνσειςLookUpEdit_ButtonClick"
    Private Sub ΑΑΔΕΕπιβαρύνσειςLookUpEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ΑΑΔΕΕπιβαρύνσειςLookUpEdit.ButtonClick
        If e.Button.Index = 1 Then
            sender.EditValue = Nothing
        End If
    End Sub
#End Region

#Region "ΑΑΔΕΧαρτόσημοLookUpEdit_ButtonClick"
    Private Sub ΑΑΔΕΧαρτόσημοLookUpEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ΑΑΔΕΧαρτόσημοLookUpEdit.ButtonClick
        If e.Button.Index = 1 Then
            sender.EditValue = Nothing
        End If
    End Sub
#End Region

#Region "ΑΑΔΕΤέλοςLookUpEdit_ButtonClick"
    Private Sub ΑΑΔΕΤέλοςLookUpEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ΑΑΔΕΤέλοςLookUpEdit.ButtonClick
        If e.Button.Index = 1 Then
            sender.EditValue = Nothing
        End If
    End Sub
#End Region


End Class
