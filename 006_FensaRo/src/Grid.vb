' Provides helper routines around DevExpress GridView controls: binding a DataTable or a SQL query
' result to a view with read-only display options, numeric formats and footer summaries,
' conditional colors for zero and negative values, export of rows to a semicolon-separated text
' file, and copying selected rows to the clipboard as tab-separated text. Print preview relies on
' the class-level PrintableComponentLink and four private fields. Those fields carry the upper
' title, header text, landscape and header choices from ΠροεπισκόπισηγGridView through the
' ΚάνεΕρώτηση dialog into the CreateMarginalHeaderArea handler, so those steps must run in that
' order. The nested gv_Index_and_VisibleIndex type lets Αντιγραφή_Copy order columns by their
' on-screen position.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns

''' <summary>
''' Each instance keeps print state between calls, so one instance's Link and fields are reused by
''' every preview it shows.
''' </summary>
Public Class Grid
    Implements IDisposable
    ''' <summary>
    ''' Reused by every ΠροεπισκόπισηGridView call on this instance; its Component, paper,
    ''' orientation and margins are overwritten each time before the document is created.
    ''' </summary>
    Private Link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
    ''' <summary>
    ''' Upper title drawn by Link_CreateMarginalHeaderArea, taken from the Υπέρτιτλος argument of
    ''' the preview call.
    ''' </summary>
    Private ΥπέρτιτλοςΕκτύπωσης As String = ""
    ''' <summary>
    ''' Header text copied from the dialog memo only when the user confirms with OK; it stays empty
    ''' until then.
    ''' </summary>
    Private Επικεφαλίδα As String = ""
    ''' <summary>
    ''' Decides both whether the header text is drawn and whether the top margin is 100 or 20.
    ''' </summary>
    Private ΝαΤυπώσωΤηνΕπικεφαλίδα As Boolean = False
    ''' <summary>
    ''' Landscape flag; it seeds the dialog checkbox and is overwritten by the user's choice on OK.
    ''' </summary>
    Private ΝαΤυπωθείΟριζόντια As Boolean = False
    ''' <summary>
    ''' Opens a modal selection dialog built from the connection string and SQL text, preselecting
    ''' the value currently focused in gv. On OK it writes the chosen row's value from column
    ''' ονομαΣτηλης into the focused cell of gv. Any error is shown in a message box instead of
    ''' being raised.
    ''' </summary>
    Public Sub Βαλε_setFocused_Απο_gridDialog(ByRef gv As DevExpress.XtraGrid.Views.Grid.GridView, ByVal sq As String, ByVal ονομαΣτηλης As String, ByVal conStr As String, Optional _me As Windows.Forms.Form = Nothing)
        Try
            Using f2 As New f_GridViewDialog(conStr, sq, True, True, True)
                Try
                    ' GetFocusedValue can return Nothing for an empty cell, which makes ToString
                    ' throw; the inner Try lets the dialog still open without a preselected value.
                    If gv.GetFocusedValue.ToString <> "" Then
                        f2._τιμηColumn_0_ΓιαFocus = gv.GetFocusedValue.ToString
                    End If
                Catch ex As Exception
                End Try
                ' Optional owner form; it stays Nothing when the caller passes none.
                f2.myParentForm = _me
                f2.StartPosition = FormStartPosition.CenterParent
                f2.ShowDialog()
                ' Cancel or closing the dialog leaves the grid cell unchanged.
                If f2.DialogResult = DialogResult.OK Then
                    gv.SetFocusedValue(f2.GridView1.GetFocusedRowCellValue(ονομαΣτηλης))
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Binds an existing DataTable to the view's grid control and applies the display options.
    ''' Returns True on success and False if any unguarded step throws.
    ''' </summary>
    Public Function ΓέμισεGridView(ByRef dt As DataTable, ByVal gw As DevExpress.XtraGrid.Views.Grid.GridView, ByVal ShowGroupPanel As Boolean, ByVal ShowAutoFilterRow As Boolean, ByVal AllowCellMerge As Boolean, ByVal ShowFooter As Boolean, ByVal ColumnAutoWidth As Boolean, ByVal AllowSort As Boolean, ByVal ΜεΜήνυμα As Boolean) As Boolean
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Try
            ' Clearing the columns first makes the view rebuild them from the new data source, so
            ' columns from an earlier binding do not linger.
            gw.Columns.Clear()
            gw.GridControl.DataSource = dt
            With gw
                ' Sizes the columns to their content right after they are created from the data
                ' source.
                .BestFitColumns()
                ' Every grid filled through this method is read-only.
                .OptionsBehavior.Editable = False
                .OptionsView.ShowGroupPanel = ShowGroupPanel
                .OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
                .OptionsView.AllowCellMerge = AllowCellMerge
                .OptionsView.ShowFooter = ShowFooter
                .OptionsView.ColumnAutoWidth = ColumnAutoWidth
                .OptionsCustomization.AllowSort = AllowSort
                ' This lookup has no guard, unlike the dt and LastUpdate lookups. A table without
                ' an id column therefore sends control to the outer Catch, and the function
                ' returns False after the earlier options were already applied.
                .Columns("id").VisibleIndex = -1
                Try
                    ' The dt and LastUpdate columns are optional: each is hidden only if present,
                    ' and any error is swallowed so the remaining steps still run.
                    If .Columns("dt") IsNot Nothing Then
                        .Columns("dt").VisibleIndex = -1
                    End If
                Catch ex As Exception
                    Dim dddd As String = ""
                End Try
                Try
                    If .Columns("LastUpdate") IsNot Nothing Then
                        .Columns("LastUpdate").VisibleIndex = -1
                    End If
                Catch ex As Exception
                    Dim dwdsds As String = ""
                End Try
            End With
            Return True
        Catch ex As Exception
            ' Restores the default cursor on the failure path before reporting False.
            Windows.Forms.Cursor.Current = Cursors.Default
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs the SQL text against the connection string, fills a DataTable and binds it, then
    ''' applies the same options and column hiding as the DataTable overload.
    ''' </summary>
    Public Function ΓέμισεGridView(ByVal CN As String, ByVal Sqlεντολή As String, ByVal gw As DevExpress.XtraGrid.Views.Grid.GridView, ByVal ShowGroupPanel As Boolean, ByVal ShowAutoFilterRow As Boolean, ByVal AllowCellMerge As Boolean, ByVal ShowFooter As Boolean, ByVal ColumnAutoWidth As Boolean, ByVal AllowSort As Boolean, ByVal ΜεΜήνυμα As Boolean) As Boolean
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Try
            ' Detaches the old data source before the query runs, so a failed query leaves the
            ' grid empty rather than showing stale rows.
            gw.GridControl.DataSource = Nothing
            Using bs As New BindingSource()
                Using ad As New SqlDataAdapter(Sqlεντολή, CN)
                    Using dt As New DataTable()
                        ' SqlDataAdapter opens and closes the connection itself. A failed query
                        ' throws into the outer Catch, and the function returns False.
                        ad.Fill(dt)
                        bs.DataSource = dt
                    End Using
                    gw.Columns.Clear()
                    ' The grid receives bs.DataSource, which is the filled DataTable itself rather
                    ' than the BindingSource.
                    gw.GridControl.DataSource = bs.DataSource
                End Using
            End Using
            With gw
                .BestFitColumns()
                .OptionsBehavior.Editable = False
                .OptionsView.ShowGroupPanel = ShowGroupPanel
                .OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
                .OptionsView.AllowCellMerge = AllowCellMerge
                .OptionsView.ShowFooter = ShowFooter
                .OptionsView.ColumnAutoWidth = ColumnAutoWidth
                .OptionsCustomization.AllowSort = AllowSort
                ' A result set without an id column makes this line throw, and the function
                ' returns False.
                .Columns("id").VisibleIndex = -1
                Try
                    If .Columns("dt") IsNot Nothing Then
                        .Columns("dt").VisibleIndex = -1
                    End If
                Catch ex As Exception
                    Dim fefe As String = ""
                End Try
                Try
                    If .Columns("LastUpdate") IsNot Nothing Then
                        .Columns("LastUpdate").VisibleIndex = -1
                    End If
                Catch ex As Exception
                    Dim fefe As String = ""
                End Try
            End With
            Return True
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Selects the footer summary built by ΡυθμίσειςΣτήληςΑριθμού. Άθροισμα and Πλήθος are accented
    ''' aliases of Αθροισμα (0) and Πληθος (1). A member without a value takes the previous value
    ''' plus one, so ΜεσοςΟρος follows Πλήθος = 1 and also gets 2, the same value as Κανένα, and
    ''' both select the Average case; Μεγιστο is 3 and Ελαχιστο 4.
    ''' </summary>
    Public Enum ΤυποςΑθροισματων
        Αθροισμα
        Πληθος
        Κανένα
        Άθροισμα = Αθροισμα
        Πλήθος = Πληθος
        ΜεσοςΟρος
        Μεγιστο
        Ελαχιστο
    End Enum
    ''' <summary>
    ''' Gives a numeric column a fixed number of decimals. When asked, it replaces the column's
    ''' footer summary with one of the ΤυποςΑθροισματων kinds, optionally adds a label, and can make
    ''' the cells or the footer bold.
    ''' </summary>
    Public Sub ΡυθμίσειςΣτήληςΑριθμού(ByVal GridViewOfDevEx As DevExpress.XtraGrid.Views.Grid.GridView, ByVal Στήλη As String, ByVal ΠλήθοςΔεκαδικών As Integer, ByVal ΕμφάνισηΣτηΓραμμήΣυνόλων As Boolean, Optional ByVal Ετικέτα As String = "", Optional ByVal τυποςΑθροισματος As ΤυποςΑθροισματων = ΤυποςΑθροισματων.Αθροισμα, Optional ΕντονηΣτηλη As Boolean = False, Optional ΕντονοΣυνολο As Boolean = False)
        Dim decim2 As String
        Try
            decim2 = ΠλήθοςΔεκαδικών
        Catch ex As Exception
            decim2 = "0"
        End Try
        Try
            ' A missing column is skipped silently here.
            If GridViewOfDevEx.Columns(Στήλη) IsNot Nothing Then
                GridViewOfDevEx.Columns(Στήλη).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                ' Doubled braces collapse to single ones, so with 2 decimals the format is {0:n2}
                ' and 1234.5 shows as 1,234.50 under an en-US culture.
                GridViewOfDevEx.Columns(Στήλη).DisplayFormat.FormatString = String.Format("{{0:n{0}}}", ΠλήθοςΔεκαδικών)
            End If
        Catch ex As Exception
        End Try
        If ΕμφάνισηΣτηΓραμμήΣυνόλων Then
            Try
                Try
                    ' Removes the column's existing summary item so that repeated calls do not
                    ' stack footer items; any error from the removal is ignored.
                    GridViewOfDevEx.Columns(Στήλη).Summary.Remove(GridViewOfDevEx.Columns(Στήλη).SummaryItem)
                Catch ex As Exception
                End Try
                ' With a label, a Custom summary item whose format is just the label text is added
                ' ahead of the numeric item.
                If Ετικέτα <> "" Then
                    ' Add a new summary item.
                    GridViewOfDevEx.Columns(Στήλη).Summary.Add(DevExpress.Data.SummaryItemType.Custom, GridViewOfDevEx.Columns(Στήλη).FieldName, String.Format("{0}", Ετικέτα))
                End If
                ' Each case adds the matching SummaryItemType with the same n-format as the cells,
                ' so Count is also shown with decimals: 7 rows appear as 7.00 when two decimals
                ' are requested.
                Select Case τυποςΑθροισματος
                    Case ΤυποςΑθροισματων.Αθροισμα
                        GridViewOfDevEx.Columns(Στήλη).Summary.Add(DevExpress.Data.SummaryItemType.Sum, GridViewOfDevEx.Columns(Στήλη).FieldName, String.Format("{{0:n{0}}}", ΠλήθοςΔεκαδικών))
                    Case ΤυποςΑθροισματων.Πληθος
                        GridViewOfDevEx.Columns(Στήλη).Summary.Add(DevExpress.Data.SummaryItemType.Count, GridViewOfDevEx.Columns(Στήλη).FieldName, String.Format("{{0:n{0}}}", ΠλήθοςΔεκαδικών))
                    Case ΤυποςΑθροισματων.ΜεσοςΟρος
                        GridViewOfDevEx.Columns(Στήλη).Summary.Add(DevExpress.Data.SummaryItemType.Average, GridViewOfDevEx.Columns(Στήλη).FieldName, String.Format("{{0:n{0}}}", ΠλήθοςΔεκαδικών))
                    Case ΤυποςΑθροισματων.Μεγιστο
                        GridViewOfDevEx.Columns(Στήλη).Summary.Add(DevExpress.Data.SummaryItemType.Max, GridViewOfDevEx.Columns(Στήλη).FieldName, String.Format("{{0:n{0}}}", ΠλήθοςΔεκαδικών))
                    Case ΤυποςΑθροισματων.Ελαχιστο
                        GridViewOfDevEx.Columns(Στήλη).Summary.Add(DevExpress.Data.SummaryItemType.Min, GridViewOfDevEx.Columns(Στήλη).FieldName, String.Format("{{0:n{0}}}", ΠλήθοςΔεκαδικών))
                End Select
            Catch ex As Exception
            End Try
        End If
        ' The new Font keeps the current family and size and only switches the style to Bold.
        If ΕντονηΣτηλη Then
            With GridViewOfDevEx.Columns(Στήλη)
                .AppearanceCell.Font = New Font(.AppearanceCell.Font.FontFamily, .AppearanceCell.Font.Size, FontStyle.Bold)
            End With
        End If
        ' Applies the same bolding to the footer cell, where the summary is drawn.
        If ΕντονοΣυνολο Then
            With GridViewOfDevEx.Columns(Στήλη)
                .AppearanceFooter.Font = New Font(.AppearanceFooter.Font.FontFamily, .AppearanceFooter.Font.Size, FontStyle.Bold)
            End With
        End If
    End Sub
    ''' <summary>
    ''' Adds a condition that paints cells equal to 0 white in the named column, so zeros disappear
    ''' on a white background. The parameter is replaced by a new object, so the caller's variable
    ''' does not receive the added condition.
    ''' </summary>
    Public Sub ΕμφάνισηΣτήληςΑριθμού_0_ΣανΑόρατο(ByVal MyNewConditionName As StyleFormatCondition, ByVal GridViewOfDevEx As DevExpress.XtraGrid.Views.Grid.GridView, ByVal Στήλη As String)
        MyNewConditionName = New StyleFormatCondition()
        ' The condition goes on the grid control's MainView, which is not necessarily
        ' GridViewOfDevEx when the control has other views.
        GridViewOfDevEx.GridControl.MainView.FormatConditions.Add(MyNewConditionName)
        MyNewConditionName.Appearance.ForeColor = Drawing.Color.White
        MyNewConditionName.Appearance.Options.UseBackColor = True
        MyNewConditionName.Condition = FormatConditionEnum.Equal
        ' With Equal and Value1 = 0, only cells whose value equals 0 match.
        MyNewConditionName.Value1 = 0
        MyNewConditionName.Column = GridViewOfDevEx.Columns(Στήλη)
    End Sub
    ''' <summary>
    ''' Same white-on-zero rule, but no Column is set, so it is evaluated for the cells of every
    ''' column in the MainView.
    ''' </summary>
    Public Sub ΕμφάνισηΣτήληςΑριθμού_0_ΣανΑόρατο_ΣεΌλο(ByVal GridViewOfDevEx As DevExpress.XtraGrid.Views.Grid.GridView)
        Dim MyNewConditionName As StyleFormatCondition = New StyleFormatCondition()
        GridViewOfDevEx.GridControl.MainView.FormatConditions.Add(MyNewConditionName)
        MyNewConditionName.Appearance.ForeColor = Drawing.Color.White
        MyNewConditionName.Appearance.Options.UseBackColor = True
        MyNewConditionName.Condition = FormatConditionEnum.Equal
        MyNewConditionName.Value1 = 0
    End Sub
    ''' <summary>
    ''' Zero values in the named column are shown in light gray instead of being hidden.
    ''' </summary>
    Public Sub ΕμφάνισηΜηδενικώνΑριθμώνΓκρι(ByVal GridViewOfDevEx As DevExpress.XtraGrid.Views.Grid.GridView, ByVal Στήλη As String)
        Dim MyNewConditionName As StyleFormatCondition = New StyleFormatCondition()
        GridViewOfDevEx.GridControl.MainView.FormatConditions.Add(MyNewConditionName)
        MyNewConditionName.Appearance.ForeColor = Drawing.Color.LightGray
        MyNewConditionName.Appearance.Options.UseBackColor = True
        MyNewConditionName.Condition = FormatConditionEnum.Equal
        MyNewConditionName.Value1 = 0
        MyNewConditionName.Column = GridViewOfDevEx.Columns(Στήλη)
    End Sub
    ''' <summary>
    ''' Light-gray zero rule with no Column, applied across all columns of the MainView.
    ''' </summary>
    Public Sub ΕμφάνισηΜηδενικώνΑριθμώνΓκρι_ΣεΌλο(ByVal GridViewOfDevEx As DevExpress.XtraGrid.Views.Grid.GridView)
        Dim MyNewConditionName As StyleFormatCondition = New StyleFormatCondition()
        GridViewOfDevEx.GridControl.MainView.FormatConditions.Add(MyNewConditionName)
        MyNewConditionName.Appearance.ForeColor = Drawing.Color.LightGray
        MyNewConditionName.Appearance.Options.UseBackColor = True
        MyNewConditionName.Condition = FormatConditionEnum.Equal
        MyNewConditionName.Value1 = 0
    End Sub
    ''' <summary>
    ''' Adds a Less-than-0 condition so that negative values in the named column show in red. A cell
    ''' cannot match both this rule and a zero rule, since 0 is not less than 0.
    ''' </summary>
    Public Sub ΕμφάνισηΑρνητικώνΑριθμώνΚόκκινα(ByVal GridViewOfDevEx As DevExpress.XtraGrid.Views.Grid.GridView, ByVal Στήλη As String)
        'Κόκκινο αν ο αριθμός είναι κάτω του 0
        ' Create a new format condition.
        Dim MyNewConditionName1 As StyleFormatCondition = New StyleFormatCondition()
        GridViewOfDevEx.GridControl.MainView.FormatConditions.Add(MyNewConditionName1)
        ' Set the fore color to red.
        MyNewConditionName1.Appearance.ForeColor = Drawing.Color.Red
        ' Indicate that the condition uses an individual back color.
        MyNewConditionName1.Appearance.Options.UseBackColor = True
        ' Set the condition type.
        MyNewConditionName1.Condition = FormatConditionEnum.Less
        ' Compared with Less, so -0.01 turns red and 0 does not.
        MyNewConditionName1.Value1 = 0
        MyNewConditionName1.Column = GridViewOfDevEx.Columns(Στήλη)
    End Sub
    ''' <summary>
    ''' Red-for-negative rule without a Column, so it checks every column.
    ''' </summary>
    Public Sub ΕμφάνισηΑρνητικώνΑριθμώνΚόκκινα_ΣεΌλο(ByVal GridViewOfDevEx As DevExpress.XtraGrid.Views.Grid.GridView)
        'Κόκκινο αν ο αριθμός είναι κάτω του 0
        ' Create a new format condition.
        Dim MyNewConditionName1 As StyleFormatCondition = New StyleFormatCondition()
        GridViewOfDevEx.GridControl.MainView.FormatConditions.Add(MyNewConditionName1)
        ' Set the fore color to red.
        MyNewConditionName1.Appearance.ForeColor = Drawing.Color.Red
        ' Indicate that the condition uses an individual back color.
        MyNewConditionName1.Appearance.Options.UseBackColor = True
        ' Set the condition type.
        MyNewConditionName1.Condition = FormatConditionEnum.Less
        MyNewConditionName1.Value1 = 0
    End Sub
    ''' <summary>
    ''' Returns False when any other row of gv holds the same text in column col as the focused row,
    ''' and True otherwise. Values are compared through ToString, so the number 5 and the text "5"
    ''' count as equal. Any error, such as a Nothing cell value, yields True.
    ''' </summary>
    Public Function ΔενΥπαρχειΙδιαΤιμηΣεΑλληΓραμμηΤουGridView(ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView, ByVal col As String) As Boolean
        Try
            Dim CurrRow As Integer = gv.FocusedRowHandle
            Dim CurrValue As String = gv.GetFocusedRowCellValue(col).ToString
            ' Checks handles 0 to RowCount - 1 and skips the focused handle so a row never clashes
            ' with itself: with three rows and row 1 focused, rows 0 and 2 are compared.
            For I As Integer = 0 To gv.RowCount - 1
                If I = CurrRow Then
                Else
                    If CurrValue = gv.GetRowCellValue(I, col).ToString Then Return False
                End If
            Next
            Return True
        Catch ex As Exception
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Writes the view's display text row by row to FileName, semicolon-separated and without a
    ''' header line, in the system default encoding. When ΚαιΤιςΚρυμένεςΣτήλες is False, columns
    ''' with VisibleIndex -1 are left out. Returns False if opening or closing the file fails;
    ''' errors inside the row loops are shown, and the partial file is kept.
    ''' </summary>
    Public Function ΕξαγωγήΣεCSVFileStream(ByVal gw As DevExpress.XtraGrid.Views.Grid.GridView, ByVal ΚαιΤιςΚρυμένεςΣτήλες As Boolean, ByVal FileName As String) As Boolean
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Try
            Dim objWriter As IO.StreamWriter
            Dim ΓραμμήΓιΕγγραφή As String
            ' Passing False for append truncates any existing file.
            objWriter = My.Computer.FileSystem.OpenTextFileWriter(FileName, False, System.Text.Encoding.Default)
            ΓραμμήΓιΕγγραφή = ""
            ' Index of the last column in the view's own column collection, the same collection
            ' indexed in the loops.
            Dim StileNumberOfColumnsInGridView As Integer = gw.Columns.View.Columns.Count - 1
            ' Index of the last row the view currently shows.
            Dim StileNumberOfRowsInGridView As Integer = gw.RowCount - 1
            Dim i As Integer
            Dim Στήλη As Integer
            Try
                'παίρνει τιμές ανάλογα το αν θέλει να πάρει και τις κρυμμένες Στήλες
                Select Case ΚαιΤιςΚρυμένεςΣτήλες
                    Case True
                        Try
                            For i = 0 To StileNumberOfRowsInGridView
                                For Στήλη = 0 To StileNumberOfColumnsInGridView
                                    ΓραμμήΓιΕγγραφή = ΓραμμήΓιΕγγραφή & gw.GetRowCellDisplayText(i, gw.Columns(Στήλη))
                                    ' Separators go only between values, so columns A, B and C
                                    ' give A;B;C with no trailing semicolon. Display text is
                                    ' written as is, without quoting.
                                    If Στήλη < StileNumberOfColumnsInGridView Then ΓραμμήΓιΕγγραφή = ΓραμμήΓιΕγγραφή & ";"
                                Next
                                objWriter.WriteLine(ΓραμμήΓιΕγγραφή)
                                ΓραμμήΓιΕγγραφή = ""
                            Next
                        Catch ex As Exception
                            MsgBox(ex.ToString)
                        End Try
                    Case False
                        Try
                            ' Finds the collection index of the last visible column, so no
                            ' separator follows it even when hidden columns come after it.
                            Dim ΤελευταίαΟρατήΣτήλη As Integer = -1
                            For Στήλη = 0 To StileNumberOfColumnsInGridView
                                If gw.Columns(Στήλη).VisibleIndex > -1 Then ΤελευταίαΟρατήΣτήλη = Στήλη
                            Next
                            For i = 0 To StileNumberOfRowsInGridView
                                For Στήλη = 0 To StileNumberOfColumnsInGridView
                                    'αν η στήλη είναι κρυμένη δεν την παίρνει στο αρχείο
                                    If gw.Columns(Στήλη).VisibleIndex > -1 Then
                                        ΓραμμήΓιΕγγραφή = ΓραμμήΓιΕγγραφή & gw.GetRowCellDisplayText(i, gw.Columns(Στήλη))
                                        ' With columns 0 and 2 visible and column 1 hidden,
                                        ' ΤελευταίαΟρατήΣτήλη is 2, so a row prints as
                                        ' value0;value2.
                                        If Στήλη < ΤελευταίαΟρατήΣτήλη Then ΓραμμήΓιΕγγραφή = ΓραμμήΓιΕγγραφή & ";"
                                    End If
                                Next
                                objWriter.WriteLine(ΓραμμήΓιΕγγραφή)
                                ΓραμμήΓιΕγγραφή = ""
                            Next
                        Catch ex As Exception
                            MsgBox(ex.ToString)
                        End Try
                End Select
                objWriter.Close()
                ' After a full run the For loop leaves i one past the last index, so the message
                ' appears only when an exception broke the loop before its last row; it reports
                ' the 1-based number of that row.
                If i < StileNumberOfRowsInGridView Then
                    MsgBox("Η εξαγωγή σταμάτησε στην γραμμή " & i + 1)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
                Return False
            End Try
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.ToString)
            Return False
        End Try
        Windows.Forms.Cursor.Current = Cursors.Default
        Return True
    End Function
    ''' <summary>
    ''' Stores the print options in fields, lets the user edit the header, orientation and header
    ''' flag in a dialog, restyles the first view's print appearances, and shows a preview through
    ''' Link. Cancelling the dialog ends the call before any appearance or link setting changes.
    ''' </summary>
    Public Sub ΠροεπισκόπισηGridView(ByVal GridControlDevEx As DevExpress.XtraGrid.GridControl, ByVal Landscape As Boolean, ByVal ΜεΕπικεφαλίδα As Boolean, ByVal ΚείμενοΕπικεφαλίδας As String, ByVal Υπέρτιτλος As String)
        ΥπέρτιτλοςΕκτύπωσης = Υπέρτιτλος
        ΝαΤυπωθείΟριζόντια = Landscape
        ΝαΤυπώσωΤηνΕπικεφαλίδα = ΜεΕπικεφαλίδα
        ' ΚάνεΕρώτηση reads the two flags just set and, on OK, overwrites them and Επικεφαλίδα, so
        ' the fields must be assigned before this call.
        If ΚάνεΕρώτηση(ΚείμενοΕπικεφαλίδας) = False Then Exit Sub
        'Πιάνει τα αρχικά χρώματα
        Dim ΟλαΤαΧρώματα As String = ""
        'Πιάνει το "αρχικό" Font
        Dim myFont As New Font("Arial", 8, FontStyle.Bold)
        ' Only the first view of the control is restyled for printing.
        Dim view As GridView = CType(GridControlDevEx.Views(0), GridView)
        view.ColumnPanelRowHeight = 50 'set the column panel height -- this will vary the space between the report title and the column titles
        view.OptionsPrint.UsePrintStyles = True 'enable print styling of the Grid
        Dim app As DevExpress.Utils.AppearanceObject
        ' Each appearance is matched by Name, so only HeaderPanel, FooterPanel and Lines change;
        ' the rest keep their print styles.
        For Each app In GridControlDevEx.Views.Item(0).AppearancePrint
            ΟλαΤαΧρώματα = ΟλαΤαΧρώματα & app.Name.ToString & vbNewLine
            If app.Name = "HeaderPanel" Then
                app.Font = myFont 'sets the font style of Grid header
                app.BackColor = Drawing.Color.White
                app.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
            End If
            If app.Name = "FooterPanel" Then
                app.Font = myFont 'sets the font style of Grid Footer
                app.BackColor = Drawing.Color.White
            End If
            If app.Name = "Lines" Then
                app.ForeColor = Drawing.Color.Silver
            End If
        Next
        ' Create a link that will print the grid.
        Link.Component = GridControlDevEx
        ' Add an additional event handler for the CreateMarginalHeaderArea event.
        RemoveHandler Link.CreateMarginalHeaderArea, AddressOf Link_CreateMarginalHeaderArea
        ' Removing the handler just before adding it keeps a single subscription when the same
        ' instance previews more than once.
        AddHandler Link.CreateMarginalHeaderArea, AddressOf Link_CreateMarginalHeaderArea
        ' Set the report "page size" that is used to calculate report page margins when previewing.
        Link.PaperKind = Drawing.Printing.PaperKind.A4
        ' Uses the orientation confirmed in the dialog, which can differ from the Landscape
        ' argument.
        Link.Landscape = ΝαΤυπωθείΟριζόντια
        'Margins  
        Link.Margins.Left = 20
        Link.Margins.Right = 20
        ' The 100-unit top margin leaves room for the header rectangle, which the handler draws
        ' from y 30 to 100; without a header, 20 is used.
        If ΝαΤυπώσωΤηνΕπικεφαλίδα Then
            Link.Margins.Top = 100
        Else
            Link.Margins.Top = 20
        End If
        Link.Margins.Bottom = 60
        ' Create the report.
        Link.CreateDocument()
        ' Preview the report .
        Link.ShowPreview()
    End Sub
    ''' <summary>
    ''' Shows the options dialog prefilled with the header text and the current landscape and title
    ''' flags. On OK it copies the edited text and both checkbox values back into the fields and
    ''' returns True; otherwise it returns False and leaves the fields unchanged.
    ''' </summary>
    Private Function ΚάνεΕρώτηση(ByVal epikef As String) As Boolean
        Using f_ΚάνεΕρώτηση As New f_ΚάνεΕρώτηση
            With f_ΚάνεΕρώτηση
                .MemoEdit1.Text = epikef
                If ΝαΤυπωθείΟριζόντια Then
                    .ΟριζόντιαCheckEdit.CheckState = CheckState.Checked
                Else
                    .ΟριζόντιαCheckEdit.CheckState = CheckState.Unchecked
                End If
                If ΝαΤυπώσωΤηνΕπικεφαλίδα Then
                    .ΝαΕμφανιστείΟΤίτλοςCheckEdit.CheckState = CheckState.Checked
                Else
                    .ΝαΕμφανιστείΟΤίτλοςCheckEdit.CheckState = CheckState.Unchecked
                End If
                .ShowDialog()
                If .DialogResult = DialogResult.OK Then
                    Επικεφαλίδα = .MemoEdit1.Text
                    ΝαΤυπωθείΟριζόντια = CType(.ΟριζόντιαCheckEdit.EditValue, Boolean)
                    ΝαΤυπώσωΤηνΕπικεφαλίδα = CType(.ΝαΕμφανιστείΟΤίτλοςCheckEdit.EditValue, Boolean)
                    Return True
                Else
                    Return False
                End If
            End With
        End Using
    End Function
    ''' <summary>
    ''' Draws the marginal header: the header text in the band from y 30 to 100 when enabled, then
    ''' the upper title in bold Tahoma 10 from y 10 to 30. Both rectangles are 1000 units wide in
    ''' either orientation.
    ''' </summary>
    Public Sub Link_CreateMarginalHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        Dim myFont As New Font("Tahoma", 8, FontStyle.Regular)
        ' pageInfoBrick and pageInfoBrick2 both come from e.Graph.PrintingSystem.Graph, so the
        ' second font assignment replaces the first for whatever is drawn after it.
        Dim pageInfoBrick As BrickGraphics = e.Graph.PrintingSystem.Graph
        pageInfoBrick.BackColor = Drawing.Color.White
        pageInfoBrick.BorderColor = Drawing.Color.White
        pageInfoBrick.Font = myFont
        pageInfoBrick.StringFormat = pageInfoBrick.StringFormat.ChangeLineAlignment(StringAlignment.Near)
        pageInfoBrick.BorderWidth = 0
        pageInfoBrick.BorderColor = Drawing.Color.Black
        If ΝαΤυπώσωΤηνΕπικεφαλίδα Then
            e.Graph.DrawString(Επικεφαλίδα, New Rectangle(0, 30, 1000, 70))
        Else
            ' Without a header, an empty string is drawn in a 10-unit band instead.
            e.Graph.DrawString("", New Rectangle(0, 0, 1000, 10))
        End If
        myFont = New Font("Tahoma", 10, FontStyle.Bold)
        Dim pageInfoBrick2 As BrickGraphics = e.Graph.PrintingSystem.Graph
        pageInfoBrick2.Font = myFont
        e.Graph.DrawString(ΥπέρτιτλοςΕκτύπωσης, New Rectangle(0, 10, 1000, 20))
    End Sub
    ''' <summary>
    ''' Marks the instance as disposed; repeated calls leave the flag True.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then

        End If
        Me.disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code. Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    Private disposedValue As Boolean ' To detect redundant calls
    ''' <summary>
    ''' Copies the selected rows of gv to the clipboard as tab-separated display text, with columns
    ''' in on-screen order and hidden columns left out. Does nothing when no row is selected.
    ''' </summary>
    Public Sub Αντιγραφή_Copy(ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView)
        If gv.SelectedRowsCount = 0 Then
            Exit Sub
        End If
        Dim lstt_ As New List(Of gv_Index_and_VisibleIndex)
        'Δημιουργια Λιστας η οποία παίρνει τις values του index και του visibleIndex τις στήλες !!!!!!ΜΟΝΟ!!!! τις εμφανιστείες 
        For i As Integer = 0 To gv.Columns.Count - 1
            ' Records the collection index and the on-screen position of each visible column.
            If gv.Columns(i).VisibleIndex >= 0 Then 'ΜΟΝΟ ΤΙΣ ΕΜΦΑΝΙΣΤΕΙΕΣ 
                Dim gvv_Ivv As New gv_Index_and_VisibleIndex
                gvv_Ivv.grid_index = i
                gvv_Ivv.grid_visible = gv.Columns(i).VisibleIndex
                lstt_.Add(gvv_Ivv)
            End If
        Next
        Dim ResultOfRow As String = ""
        Dim TextOfCell As String = ""
        ' Sort uses CompareTo on grid_visible, so a column at collection index 3 that is shown
        ' first comes before index 0 shown second.
        lstt_.Sort()
        ' Rows are scanned by handle from 0 to RowCount - 1 and kept only when IsRowSelected is
        ' True.
        For RowOfGrid As Integer = 0 To gv.RowCount - 1
            If gv.IsRowSelected(RowOfGrid) = True Then
                For Colm As Integer = 0 To lstt_.Count - 1
                    'ΓιαΚάθεΚελιάΠαίρνωΤοΚείμενοΤης
                    Dim GridColumnIndex As Integer
                    Try
                        GridColumnIndex = lstt_(Colm).grid_index
                        TextOfCell = gv.GetRowCellDisplayText(RowOfGrid, gv.Columns(GridColumnIndex)).ToString
                    Catch ex As Exception
                        TextOfCell = ""
                    End Try
                    ' Every cell, the last one included, is followed by a tab, so columns x and y
                    ' give x, tab, y, tab, then a line break.
                    ResultOfRow = ResultOfRow & TextOfCell & vbTab
                Next Colm
                ResultOfRow = ResultOfRow & vbNewLine 'Βάζει νεα Σειρά αλλα την τελευτια
            End If
        Next RowOfGrid
        If ResultOfRow.Length > 0 Then
            Try
                ' Clipboard errors, such as the clipboard being held by another process, are
                ' swallowed, so the copy can fail without notice.
                My.Computer.Clipboard.Clear() 'Καθαρίζω τις προηγούμενες εντολές
                My.Computer.Clipboard.SetText(ResultOfRow)
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Pairs a column's position in gv.Columns with its VisibleIndex; through IComparable,
    ''' List.Sort puts the pairs in display order.
    ''' </summary>
    Public Class gv_Index_and_VisibleIndex
        Implements IComparable
        Private _grid_index As Integer
        Private _grid_visible As Integer
        Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
            ' The cast throws if obj is not this type; lstt_ holds only this type.
            Dim gg As gv_Index_and_VisibleIndex = CType(obj, gv_Index_and_VisibleIndex)
            Return Me.grid_visible.CompareTo(gg.grid_visible)
        End Function
        Public Property grid_index() As Integer
            Get
                Return _grid_index
            End Get
            Set(ByVal Value As Integer)
                _grid_index = Value
            End Set
        End Property
        Public Property grid_visible() As Integer
            Get
                Return _grid_visible
            End Get
            Set(ByVal Value As Integer)
                _grid_visible = Value
            End Set
        End Property
    End Class
End Class
