Module mdl_Excel


    ''' <summary>
    ''' Loads every sheet of the workbook, one tab and one grid per sheet. Tab order follows the
    ''' order of the schema rows. This connection only lists the sheets; each sheet is then read
    ''' over its own connection.
    ''' </summary>
    Public Sub ΔιάβασεΟλοΤοExcelΑρχείοΚαιΒαλτοΣε_XtraTabControls_MeGridView(MyXtraTabControl As DevExpress.XtraTab.XtraTabControl, ΟνομαΑρχείουExcel As String, MyGridControl As DevExpress.XtraGrid.GridControl)

        '---------------------------------------------------------------------------------------------------------------
        'διαβαζει ολο το excel αρχειο και το περνει στο Xtramcontrol, ανά σελίδα εξωτερικού excel αρχείου, την εμφανιζει
        'σαν ξεχονστομενη καρτέλα. δημιουργει τόσα tab page σαν και το πληθος τον sheet του εξωτερικου excel και βαζει
        ' στο κάθε tab page και ένα MeGridControl
        '----------------------------------------------------------------------------------------------------------------


        '    διαβαζω ολο το αρχείο Excel

        Dim myDataTable As Data.DataTable
        Dim i As Integer
        Dim myConnection As New System.Data.OleDb.OleDbConnection

        ' Jet 4.0 with "Excel 8.0" reads .xls workbooks. The file name goes into the connection
        ' string exactly as given.
        Dim myConnectionString = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};Extended Properties=Excel 8.0", ΟνομαΑρχείουExcel)
        myConnection.ConnectionString = myConnectionString

        myConnection.Open()
        ' The restrictions are catalog, schema, table name and type. "TABLE" keeps only table
        ' entries, whose names come back as Jet writes them, for example Sheet1$ or 'My Sheet$'.
        myDataTable = myConnection.GetOleDbSchemaTable(System.Data.OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"}) 'Πάρε τις σελίδες

        Dim όνομαΣελίδαςΤουExcel_σαν_TabPage As String = ""
        ' The index i goes on as the tab index. An empty schema table leaves the tab control
        ' untouched.
        For i = 0 To myDataTable.Rows.Count - 1
            όνομαΣελίδαςΤουExcel_σαν_TabPage = myDataTable.Rows(i)("Table_Name").ToString 'παιρνω τα ονοματα όλων των sheets του EXCEL

            ΠρόσθεσεTabPage_ΣανΣελίδαΤουExcel(MyXtraTabControl, ΟνομαΑρχείουExcel, όνομαΣελίδαςΤουExcel_σαν_TabPage, i, MyGridControl)
        Next


        myConnection.Close()
    End Sub
    Public Sub ΔιάβασεΜιαΣελίδαΤουExcel_ΚαιΓραψταΣεGridControl(ΑρχείοExcel As String, ΣελίδαExcel As String, MyGridControl As DevExpress.XtraGrid.GridControl) 'διαβασε μια σελιδα εξωτερικού EXCEL
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor ' σε αναμονή

        Try

            ΣελίδαExcel = String.Format("[{0}]", Replace(ΣελίδαExcel, "]", ""))

            Dim myConnection As New System.Data.OleDb.OleDbConnection(String.Format("provider=Microsoft.Jet.OLEDB.4.0;data source={0};Extended Properties=Excel 8.0;", ΑρχείοExcel))
            Dim myCommand As New System.Data.OleDb.OleDbDataAdapter("select * from " & ΣελίδαExcel, myConnection)
            myConnection.Open()
            Dim myDataSet As New Data.DataTable

            myCommand.Fill(myDataSet) ' φερε το Dataset στο datatable


            ' Four empty text columns are added after the sheet's own columns to hold check
            ' comments. If the sheet already has a column with one of these names, Add throws and
            ' the message box below shows it.
            myDataSet.Columns.Add("ΣχόλιαΕλέγχου", GetType(System.String))

            myDataSet.Columns.Add("ΣχόλιαΕλέγχου1", GetType(System.String))
            myDataSet.Columns.Add("ΣχόλιαΕλέγχου2", GetType(System.String))
            myDataSet.Columns.Add("ΣχόλιαΕλέγχου3", GetType(System.String))

            ' Rows start as Unchanged, so any later change tracking reports only what the user
            ' edits in the grid.
            myDataSet.AcceptChanges()

            MyGridControl.DataSource = myDataSet ' γράψτο στο GridView

            myConnection.Close()

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default ' επαναφορα

            MsgBox(ex.ToString)
        End Try
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default ' επαναφορα


    End Sub
    ''' <summary>
    ''' The page at index i receives the grid, so tab indexes must line up with sheet indexes. That
    ''' holds when the control starts empty. For the first sheet, a control that already has exactly
    ''' one page is taken to hold this grid already, so it is only renamed and reloaded.
    ''' </summary>
    Public Sub ΠρόσθεσεTabPage_ΣανΣελίδαΤουExcel(MyXtraTabControl As DevExpress.XtraTab.XtraTabControl, ΑρχείοExcel As String, ΟνομαΣελίδαςΤουExcel_σαν_TabPage As String, i As Integer, myGridControl As DevExpress.XtraGrid.GridControl)
        If i = 0 Then ' πάρε την πρώτη σελίδα του βιβλίου EXCΕL

            If MyXtraTabControl.TabPages.Count <> 1 Then
                MyXtraTabControl.TabPages.Add(ΟνομαΣελίδαςΤουExcel_σαν_TabPage) ' πρόσθεσε Νέα TabPage

                Dim test1 As New DevExpress.XtraGrid.Views.Grid.GridView
                myGridControl.ViewCollection.Add(test1)
                myGridControl.Visible = True

                MyXtraTabControl.TabPages(i).Controls.Add(myGridControl) 'βαλε κάθε GridControl στην κυλιλικήω TabApgeStrip, όπου υπάρχεο ένα GridControll
                myGridControl.UseEmbeddedNavigator = True ' χρησιμοποιηση Embeded Navigator
                test1.OptionsSelection.MultiSelect = True
                myGridControl.Dock = System.Windows.Forms.DockStyle.Fill ' πάρε όλο το παράθυρο
                test1.OptionsBehavior.Editable = True

                ΔιάβασεΜιαΣελίδαΤουExcel_ΚαιΓραψταΣεGridControl(ΑρχείοExcel, ΟνομαΣελίδαςΤουExcel_σαν_TabPage, myGridControl)


            Else 'υπάρχει μονά μονά ο ένας ο πρώτος TabPage, ενημερώσε τον ονομα με τον καινούργιο
                MyXtraTabControl.TabPages(i).Text = ΟνομαΣελίδαςΤουExcel_σαν_TabPage

                ΔιάβασεΜιαΣελίδαΤουExcel_ΚαιΓραψταΣεGridControl(ΑρχείοExcel, ΟνομαΣελίδαςΤουExcel_σαν_TabPage, myGridControl)


            End If

        Else 'δεν είναι η πρώτη σελίδα, άρα όλες οι άλλες που ακολουθούν

            MyXtraTabControl.TabPages.Add(ΟνομαΣελίδαςΤουExcel_σαν_TabPage) ' πρόσθεσε Νέα TabPage

            ' Each later sheet gets a grid created here. Once added to the page's Controls, it
            ' belongs to that tab page.
            Dim myΝέοςGridControl As New DevExpress.XtraGrid.GridControl
            Dim test1 As New DevExpress.XtraGrid.Views.Grid.GridView
            myΝέοςGridControl.ViewCollection.Add(test1)
            myΝέοςGridControl.Visible = True

            MyXtraTabControl.TabPages(i).Controls.Add(myΝέοςGridControl) 'βαλε κάθε GridControl στην κυλιλικήω TabApgeStrip, όπου υπάρχεο ένα GridControll
            myΝέοςGridControl.UseEmbeddedNavigator = True ' χρησιμοποιηση Embeded Navigator
            test1.OptionsSelection.MultiSelect = True
            myΝέοςGridControl.Dock = System.Windows.Forms.DockStyle.Fill ' πάρε όλο το παράθυρο
            test1.OptionsBehavior.Editable = True

            ΔιάβασεΜιαΣελίδαΤουExcel_ΚαιΓραψταΣεGridControl(ΑρχείοExcel, ΟνομαΣελίδαςΤουExcel_σαν_TabPage, myΝέοςGridControl)

        End If

    End Sub

    ''' <summary>
    ''' ΣελίδαExcel is a restriction filter, so it must match the name as the schema reports it, for
    ''' example with its trailing $. An unknown name yields an empty list rather than an error.
    ''' </summary>
    Public Function ΟλεςΟιΣτήλεςΣτοExcelΜιαςΣελίδας(ΑρχείοExcel As String, ΣελίδαExcel As String) As List(Of String) 'οι στηλες της Σελίδας του Excel
        '--------------------------------------------------------------------------------------------------------------------------------
        ' παίρνει όλες τσ στήλες ενός sheet του  EXCEL και τις εμφανιζει σε μια List(of String)
        'και περιμένει ως Όνομα σελίδας EXCEL το ονομα τουsheet
        '--------------------------------------------------------------------------------------------------------------------------------

        Dim myDataTable As Data.DataTable
        Dim myConnection As System.Data.OleDb.OleDbConnection
        Dim myList As New List(Of String)

        myConnection = New Data.OleDb.OleDbConnection

        Dim myConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ΑρχείοExcel & ";Extended Properties=Excel 8.0"
        myConnection.ConnectionString = myConnectionString

        myConnection.Open()
        myDataTable = myConnection.GetOleDbSchemaTable(System.Data.OleDb.OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, ΣελίδαExcel, Nothing}) 'Πάρε τις στήλες

        For i = 0 To myDataTable.Rows.Count - 1
            myList.Add(myDataTable.Rows(i)("Column_Name").ToString) 'παιρνω τα ονοματα όλων των ΣΤΗΛΩΝ του sheet

        Next


        myConnection.Close()

        Return myList
    End Function
    Public Function ΟλεςΟιΣελίδςΣτοExcel(ΑρχείοExcel As String) As List(Of String) 'οι σελίδες του Excel
        '--------------------------------------------------------------------------------------------------------------------------------
        ' παίρνει όλες τα sheets ενός  EXCEL και τις εμφανιζει σε μια List(of String)
        'και περιμένει ως Όνομα σελίδας EXCEL το ονομα ΤΟΥ ΑΡΧΕΙΟΥ.
        '--------------------------------------------------------------------------------------------------------------------------------

        Dim myDataTable As Data.DataTable
        Dim myConnection As System.Data.OleDb.OleDbConnection
        Dim myList As New List(Of String)

        myConnection = New Data.OleDb.OleDbConnection

        Dim myConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ΑρχείοExcel & ";Extended Properties=Excel 8.0"
        myConnection.ConnectionString = myConnectionString

        myConnection.Open()
        myDataTable = myConnection.GetOleDbSchemaTable(System.Data.OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"}) 'Πάρε τις σελίδες

        For i = 0 To myDataTable.Rows.Count - 1
            Dim όνομαΣελίδας As String = myDataTable.Rows(i)("Table_Name").ToString 'παιρνω τα ονοματα όλων των sheets του EXCEL
            όνομαΣελίδας = όνομαΣελίδας.Replace("'", "")
            myList.Add(όνομαΣελίδας)
        Next


        myConnection.Close()

        Return myList
    End Function


End Module
