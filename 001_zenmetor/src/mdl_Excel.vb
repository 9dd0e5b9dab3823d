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

        myDataTable = ΣχήμαΤουExcel(ΟνομαΑρχείουExcel, Nothing) 'Πάρε τις σελίδες

        Dim όνομαΣελίδαςΤουExcel_σαν_TabPage As String = ""
        ' The index i goes on as the tab index. An empty schema table leaves the tab control
        ' untouched.
        For i = 0 To myDataTable.Rows.Count - 1
            όνομαΣελίδαςΤουExcel_σαν_TabPage = myDataTable.Rows(i)("Table_Name").ToString 'παιρνω τα ονοματα όλων των sheets του EXCEL

            ΠρόσθεσεTabPage_ΣανΣελίδαΤουExcel(MyXtraTabControl, ΟνομαΑρχείουExcel, όνομαΣελίδαςΤουExcel_σαν_TabPage, i, MyGridControl)
        Next

    End Sub
    Public Sub ΔιάβασεΜιαΣελίδαΤουExcel_ΚαιΓραψταΣεGridControl(ΑρχείοExcel As String, ΣελίδαExcel As String, MyGridControl As DevExpress.XtraGrid.GridControl) 'διαβασε μια σελιδα εξωτερικού EXCEL
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor ' σε αναμονή

        Try

            ΣελίδαExcel = String.Format("[{0}]", Replace(ΣελίδαExcel, "]", ""))

            Dim myDataSet As Data.DataTable = ΒιβλίοExcel(ΑρχείοExcel).Tables(ΣελίδαExcel.Trim("["c, "]"c)) ' φερε το Dataset στο datatable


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
        Dim myList As New List(Of String)

        myDataTable = ΣχήμαΤουExcel(ΑρχείοExcel, ΣελίδαExcel) 'Πάρε τις στήλες

        For i = 0 To myDataTable.Rows.Count - 1
            myList.Add(myDataTable.Rows(i)("Column_Name").ToString) 'παιρνω τα ονοματα όλων των ΣΤΗΛΩΝ του sheet

        Next


        Return myList
    End Function
    Public Function ΟλεςΟιΣελίδςΣτοExcel(ΑρχείοExcel As String) As List(Of String) 'οι σελίδες του Excel
        '--------------------------------------------------------------------------------------------------------------------------------
        ' παίρνει όλες τα sheets ενός  EXCEL και τις εμφανιζει σε μια List(of String)
        'και περιμένει ως Όνομα σελίδας EXCEL το ονομα ΤΟΥ ΑΡΧΕΙΟΥ.
        '--------------------------------------------------------------------------------------------------------------------------------

        Dim myDataTable As Data.DataTable
        Dim myList As New List(Of String)

        myDataTable = ΣχήμαΤουExcel(ΑρχείοExcel, Nothing) 'Πάρε τις σελίδες

        For i = 0 To myDataTable.Rows.Count - 1
            Dim όνομαΣελίδας As String = myDataTable.Rows(i)("Table_Name").ToString 'παιρνω τα ονοματα όλων των sheets του EXCEL
            όνομαΣελίδας = όνομαΣελίδας.Replace("'", "")
            myList.Add(όνομαΣελίδας)
        Next


        Return myList
    End Function

    ''' <summary>
    ''' The workbook's sheets as Jet's Excel driver gave them (Jet is not on this machine; NuGet ExcelDataReader reads it): the first
    ''' row holds the column names, a "." of a name is "#", a sheet is named like Sheet1$.
    ''' </summary>
    Private Function ΒιβλίοExcel(ΑρχείοExcel As String) As Data.DataSet
        Dim βιβλίο As New Data.DataSet
        Using ρεύμα = IO.File.Open(ΑρχείοExcel, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite), αναγνώστης = ExcelDataReader.ExcelReaderFactory.CreateReader(ρεύμα)
            Do
                Dim σελίδα = βιβλίο.Tables.Add(αναγνώστης.Name & "$")
                If αναγνώστης.Read() Then
                    For i = 0 To αναγνώστης.FieldCount - 1
                        σελίδα.Columns.Add(Convert.ToString(αναγνώστης.GetValue(i)).Replace(".", "#"), GetType(Object))
                    Next
                End If
                While αναγνώστης.Read()
                    Dim τιμές(σελίδα.Columns.Count - 1) As Object
                    For i = 0 To τιμές.Length - 1 : τιμές(i) = If(αναγνώστης.GetValue(i), DBNull.Value) : Next
                    σελίδα.Rows.Add(τιμές)
                End While
            Loop While αναγνώστης.NextResult()
            Return βιβλίο
        End Using
    End Function

    ''' <summary>Jet's schema rows: the sheets (Table_Name), or the columns of one sheet (Column_Name).</summary>
    Private Function ΣχήμαΤουExcel(ΑρχείοExcel As String, ΣελίδαExcel As String) As Data.DataTable
        Dim σχήμα As New Data.DataTable
        Dim βιβλίο = ΒιβλίοExcel(ΑρχείοExcel)
        σχήμα.Columns.Add(If(ΣελίδαExcel Is Nothing, "Table_Name", "Column_Name"))
        For Each όνομα In If(ΣελίδαExcel Is Nothing, βιβλίο.Tables.Cast(Of Data.DataTable).Select(Function(t) t.TableName),
                              If(βιβλίο.Tables.Contains(ΣελίδαExcel), βιβλίο.Tables(ΣελίδαExcel).Columns.Cast(Of Data.DataColumn).Select(Function(c) c.ColumnName), {}))
            σχήμα.Rows.Add(όνομα)
        Next
        Return σχήμα
    End Function

End Module
