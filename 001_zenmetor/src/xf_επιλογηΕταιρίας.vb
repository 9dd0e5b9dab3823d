''' <summary>
''' Lets the user keep and choose from a list of database connections stored in an XML file next to
''' the executable. The constructor loads the file into the DsSyndeseis dataset, which the grid and
''' the detail editors are bound to. Saving and deleting commit the dataset and rewrite the whole
''' file with its schema. The split container switches between the list in the first panel and an
''' edit panel in the second, hiding the entry, exit and options controls while editing. A positive
''' number passed to the constructor makes the form pick that row and close with OK as soon as it is
''' shown.
''' </summary>
Public Class xf_επιλογηΕταιρίας
    Dim dtSyndeseis As DataTable
    ''' <summary>
    ''' Read at construction and rewritten on every save or delete; it always sits in the
    ''' application's own directory.
    ''' </summary>
    Dim fnSyndeseis As String = My.Application.Info.DirectoryPath & "\syndeseis.xml"
    Private Const dtSyndeseisTableName As String = "Συνδέσεις"
    Private Const _idFieldName = "id"
    Private Const _τιτλοςFieldName = "Τίτλος"
    Private Const _conStrFieldName = "ConStr"
    Private Const _ανενεργηFieldName = "Ανενεργή"
    Private Const _prinoniaPathFieldName = "prinoniaPath"
    ''' <summary>
    ''' One-based row number to select automatically; zero or less leaves the choice to the user.
    ''' </summary>
    Dim _αριθμοςΑυτόματηςΕπιλογής As Integer = 0

    Sub New(Optional αριθμοςΑυτόματηςΕπιλογής As Integer = 0)
        InitializeComponent()
        φερεSyndeseisXML()
        ' Stored after loading, so the Shown handler can use it once the grid holds the rows.
        _αριθμοςΑυτόματηςΕπιλογής = αριθμοςΑυτόματηςΕπιλογής
    End Sub

    Private Sub προσθεσεΜιαΓραμμη()
        GridView1.AddNewRow()
    End Sub


    ''' <summary>
    ''' Starts in list mode. When no file exists yet, the grid gets one new row, and its InitNewRow
    ''' handler fills in defaults and opens the edit panel.
    ''' </summary>
    Private Sub φερεSyndeseisXML()
        SplitContainer1.Panel1Collapsed = False
        SplitContainer1.Panel2Collapsed = True
        If IO.File.Exists(fnSyndeseis) Then
            DsSyndeseis.ReadXml(fnSyndeseis, XmlReadMode.Auto)
        Else
            προσθεσεΜιαΓραμμη()
        End If
        ' Marks the loaded or defaulted rows as unchanged, so a later RejectChanges in the list
        ' button handler returns to exactly this state.
        DsSyndeseis.AcceptChanges()
    End Sub

    Private Sub γραψεSyndeseisXML()
        Try
            ' WriteSchema stores column types with the data, so the next ReadXml in Auto mode
            ' rebuilds the same table structure.
            DsSyndeseis.WriteXml(fnSyndeseis, XmlWriteMode.WriteSchema)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub


    Private Sub _λισταSimpleButton_Click(sender As Object, e As EventArgs)
        ' Discards every edit made since the last AcceptChanges before returning to the list, so
        ' leaving the edit panel without saving drops those edits.
        DsSyndeseis.Tables(dtSyndeseisTableName).RejectChanges()
        SplitContainer1.Panel2Collapsed = True
        SplitContainer1.Panel1Collapsed = False
        _εισοδοςSimpleButton.Visible = True
        _εξοδοςSimpleButton.Visible = True
        ΕπιλογέςToolStripMenuItem.Visible = True
    End Sub

    Private Sub Μεταβολη()
        SplitContainer1.Panel1Collapsed = True
        SplitContainer1.Panel2Collapsed = False
        _εισοδοςSimpleButton.Visible = False
        _εξοδοςSimpleButton.Visible = False
        ΕπιλογέςToolStripMenuItem.Visible = False
        _τιτλοςButtonEdit.Focus()
    End Sub

    ''' <summary>
    ''' Commits the bound edit first, then accepts and writes, and finally reuses the list handler
    ''' to return to list mode. Because the changes are already accepted, its RejectChanges has
    ''' nothing left to undo.
    ''' </summary>
    Private Sub αποθηκευσηSimpleButton_Click(sender As Object, e As EventArgs) Handles αποθηκευσηSimpleButton.Click
        If MessageBox.Show("Αν υπάρχουν αλλαγές να αποθηκετούν;", "Ερώτηση", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            Try
                ΣυνδέσειςBindingSource.EndEdit()
                DsSyndeseis.AcceptChanges()
                γραψεSyndeseisXML()
                _λισταSimpleButton_Click(Nothing, Nothing)
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try


        End If
    End Sub

    Private Sub ΜεταβολήToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΜεταβολήToolStripMenuItem.Click
        Μεταβολη()
    End Sub

    Private Sub ΠροσθήκηToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΠροσθήκηToolStripMenuItem.Click
        προσθεσεΜιαΓραμμη()
    End Sub

    ''' <summary>
    ''' Gives the new row a fresh Guid key and default values. UpdateCurrentRow pushes them to the
    ''' data source before the edit panel opens.
    ''' </summary>
    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        Dim newId As Guid = Guid.NewGuid()
        GridView1.SetFocusedRowCellValue(_idFieldName, newId)
        GridView1.SetFocusedRowCellValue(_τιτλοςFieldName, "")
        GridView1.SetFocusedRowCellValue(_conStrFieldName, "Data Source=.\prinonia;Initial Catalog=prinonia;Persist Security Info=True;User ID=sa;Password=YOUR_PASSWORD")
        GridView1.SetFocusedRowCellValue(_ανενεργηFieldName, False)
        GridView1.SetFocusedRowCellValue(_prinoniaPathFieldName, "c:\dc\Evteno2")
        GridView1.UpdateCurrentRow()
        Μεταβολη()
    End Sub


    Private Sub ΔιαγραφήToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΔιαγραφήToolStripMenuItem.Click
        If MessageBox.Show("Να γίνει η διαγραφή της σύνδεσης;", "Ερώτηση", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            Try
                ' Rows are removed, accepted and written to the file at once, so the list button's
                ' RejectChanges cannot bring a deleted row back.
                GridView1.DeleteSelectedRows()
                ΣυνδέσειςBindingSource.EndEdit()
                DsSyndeseis.AcceptChanges()
                γραψεSyndeseisXML()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub

    Private Sub PrinoniaPathButtonEdit_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles PrinoniaPathButtonEdit.ButtonPressed
        Using fb As New FolderBrowserDialog
            Try
                With fb
                    Try
                        ' If the path can't be used as the starting folder, the error is ignored and
                        ' the dialog keeps its default selection.
                        .SelectedPath = PrinoniaPathButtonEdit.EditValue
                    Catch ex As Exception
                    End Try

                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' Only a folder that exists replaces the current value; cancelling the
                        ' dialog leaves the value unchanged.
                        If IO.Directory.Exists(.SelectedPath) Then
                            PrinoniaPathButtonEdit.EditValue = .SelectedPath
                        End If

                    End If
                End With
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End Using

        Exit Sub

    End Sub

    ''' <summary>
    ''' Reads a delimited file twice. The first pass reads only the first record to count columns.
    ''' The second pass loads every record, the first one included, as a row of unnamed text
    ''' columns, and then shows the table in a grid dialog.
    ''' </summary>
    Private Sub aaa(ΟνομαΑρχείουCSV As String, Διαχωριστικό As String)

        Dim oneLine As String()
        Dim numIeters = 0
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(ΟνομαΑρχείουCSV, System.Text.Encoding.Default)
            MyReader.SetDelimiters(Διαχωριστικό)
            oneLine = MyReader.ReadFields()
            ' The first record fixes the column count, so a later record with more fields than
            ' that cannot be added as a row.
            numIeters = oneLine.Length
        End Using

        Dim csvDt = New DataTable
        For c = 1 To numIeters
            csvDt.Columns.Add()
        Next
        Using MyReader2 As New Microsoft.VisualBasic.FileIO.TextFieldParser(ΟνομαΑρχείουCSV, System.Text.Encoding.Default)
            MyReader2.SetDelimiters(Διαχωριστικό)
            While Not MyReader2.EndOfData
                Dim fields As String()
                fields = MyReader2.ReadFields() ' fields now contains a list of the fields

                csvDt.Rows.Add(fields)

            End While
        End Using

        Using gv As New FensaRo.f_GridViewDialog
            gv.GridView1.GridControl.DataSource = csvDt
            gv.ShowDialog()
            ' OK only shows a message; the table is not used any further.
            If gv.DialogResult = Windows.Forms.DialogResult.OK Then
                MsgBox("ok")
            End If
        End Using

    End Sub

    Private Sub _τιτλοςButtonEdit_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles _τιτλοςButtonEdit.ButtonPressed
        ' Looks for a semicolon-separated ini file in the chosen folder; each record is read as
        ' title, server and database.
        Dim fn As String = PrinoniaPathButtonEdit.EditValue & "\evteno2_db.ini"
        If IO.File.Exists(fn) Then


            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(fn)
                MyReader.SetDelimiters(";")
                Dim currentRow As String()
                Dim conStr As String
                While Not MyReader.EndOfData

                    currentRow = MyReader.ReadFields()
                    ' Offers the records one at a time; the first one confirmed sets the title and
                    ' the connection string, and no later record is offered. Example: the record
                    ' "Shop;SRV1;DB1" gives Data Source=SRV1 and Initial Catalog=DB1, with the
                    ' template's other settings kept.
                    If MessageBox.Show("Να συνδεθεί με: " & currentRow(0), "Ερώτηση", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        _τιτλοςButtonEdit.EditValue = currentRow(0)
                        conStr = "Data Source=.\prinonia;Initial Catalog=prinonia;Persist Security Info=True;User ID=sa;Password=YOUR_PASSWORD"
                        conStr = conStr.Replace("Data Source=.\prinonia", "Data Source=" & currentRow(1))
                        conStr = conStr.Replace("Initial Catalog=prinonia", "Initial Catalog=" & currentRow(2))
                        _conStrMemoEdit.EditValue = conStr
                        Exit While
                    End If
                End While
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Example: a value of 3 focuses row handle 2, the third row in the grid's order. Setting
    ''' DialogResult then closes the modal form with OK.
    ''' </summary>
    Private Sub xf_επιλογηΕταιρίας_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If _αριθμοςΑυτόματηςΕπιλογής > 0 Then
            GridView1.FocusedRowHandle = _αριθμοςΑυτόματηςΕπιλογής - 1
            DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub
End Class
