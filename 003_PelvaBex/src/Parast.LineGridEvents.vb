' Fills and maintains the item lines of a document grid on this form. When an item is picked for
' the focused row, the item's data is loaded and written into its cells. That data covers code,
' description, unit of measure, price and discount, VAT category and class, weights and linked
' account, plus a stock balance when the Αριθμός1 column is visible. Control then passes to the
' quantity handler so the line is recomputed. Cell edits are routed by field name to per-field
' handlers. A shared flag, ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών, stops that routing while the code
' writes cells itself. Focus changes switch which columns are editable depending on whether the
' row already has an item.
Imports System.Math
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports TortaVex
Imports FensaRo

Partial Public Class Parast
    Inherits DevExpress.XtraEditors.XtraForm

#Region "  Βοηθητικές "

#Region " ΟταναΑλλαζειΕιδοςGUID "

    ''' <summary>
    ''' Sets up the focused row for a newly chosen item. The given quantity goes into both the
    ''' quantity and the quantity-in-unit cells. The re-entry flag is raised before any cell is
    ''' written. The quantity handler is called only after the Finally has lowered the flag, so line
    ''' totals are computed once, from the final cell values.
    ''' </summary>
    Private Sub GridView1_ΟτανΑλλαζει_ΕίδουςGUID(ByVal gΕίδους As Guid, ByVal ποσοτητα As Decimal)

        '1)
        Dim Κωδικός As String
        Dim Περιγραφή As String
        Dim ΤιμήΠώλησηςΛ As Decimal
        Dim ΤιμήΠώλησηςΧ As Decimal
        Dim ΙδConnectionString As String = My.Settings.evteno2ConnectionString
        Dim sqlStringWhere As String
        Dim ΚλάσηΦΠΑGUID As Guid
        Dim Βάρος As Decimal
        Dim ΚαθαρόΒάροςΚιβωτίου As Decimal
        Dim ΜικτόΒάροςΚιβωτίου As Decimal
        Dim ΣυνδεδεμένοςΛογαριασμός As String

        sqlStringWhere = String.Format("Select * from Είδη where id = '{0}'", gΕίδους.ToString)


        ' The item's fields are copied into locals inside the Using, so they stay available after
        ' the item object is disposed.
        Using eίδηΣεριμπ As New eidosClass(ΙδConnectionString, gΕίδους)

            Κωδικός = eίδηΣεριμπ.Κωδικός
            Περιγραφή = eίδηΣεριμπ.Περιγραφή
            ΤιμήΠώλησηςΛ = eίδηΣεριμπ.ΤιμήΠώλησηςΛ
            ΤιμήΠώλησηςΧ = eίδηΣεριμπ.ΤιμήΠώλησηςΧ
            ΚλάσηΦΠΑGUID = eίδηΣεριμπ.ΚλάσηΦΠΑGUID
            Βάρος = eίδηΣεριμπ.Βάρος
            ΚαθαρόΒάροςΚιβωτίου = eίδηΣεριμπ.ΚαθαρόΒάροςΚιβωτίου
            ΜικτόΒάροςΚιβωτίου = eίδηΣεριμπ.ΜικτόΒάροςΚιβωτίου
            ΣυνδεδεμένοςΛογαριασμός = eίδηΣεριμπ.ΣυνδεδεμένοςΛογαριασμός

        End Using

        ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = True
        ' The Finally must always clear the flag. If it stayed True after an exception,
        ' CellValueChanged would silently ignore every later user edit in the grid.
        Try


        ' A failure writing code or description is shown in a message box, and the remaining steps
        ' still run.
        Try
            GridView1.SetFocusedRowCellValue(colΚωδικόςΕίδους, Κωδικός)
            GridView1.SetFocusedRowCellValue(colΠεριγραφήΕίδους, Περιγραφή)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        '3) 
        ΒάλεΤηνΜονΜέτρ(gΕίδους)

        '3.5) Καθαρισμός Εκπτωσης 
        GridView1.SetFocusedRowCellValue(colΕιδικήΑξία1, 0)
        GridView1.SetFocusedRowCellValue(colΕιδικήΑξία2, 0)
        GridView1.SetFocusedRowCellValue(colΕιδικήΑξία3, 0)

        'Ανάλογα το αν είναι εντολή πώλησης ή τιμολόγιο βάζουμμε τιμή πώλησης 
        GridView1.SetFocusedRowCellValue(colΠοσότητα, ποσοτητα)
        GridView1.SetFocusedRowCellValue(colΠοσότηταΜονάδαΜέτρησης, ποσοτητα)

        '3)
        Select Case Strings.Left(ΟμαδαΠαραστατικων_Like, 2)

            ' The first two characters of the document group choose how price and discount are
            ' filled. For example, a group starting "30" takes the item's sales price, while "40"
            ' or "31" take the last purchase line. For any other prefix, the price and discount
            ' cells are not written here.
            Case "30"

                Dim Τιμή As Decimal = 0
                Dim Ποσοστό As Decimal = 0

                Try
                    Dim ΠοσστόφΠΑΤουΕίδους As Decimal = ΦέρεΠοσοστόΦΠΑΕίδουςΣτοΠαραστατικό(gΕίδους, _ΚατηγορίαΦΠΑGUID)

                    ' The retail price includes VAT, so it is divided by (1 + rate/100). For
                    ' example, retail 12.40 at a rate of 24 gives 12.40 / 1.24 = 10.00. If the
                    ' rate lookup fails it yields 0 and the retail price passes through unchanged.
                    ' Any exception in this block sets the price to 0.
                    If CL_ParastParams.ΧρησημοποιείΤιμήΛιανικής Then

                        Τιμή = ΤιμήΠώλησηςΛ
                        Τιμή = Τιμή / (1 + ΠοσστόφΠΑΤουΕίδους / 100)
                    Else
                        Τιμή = ΤιμήΠώλησηςΧ
                    End If


                Catch ex As Exception
                    Τιμή = 0
                End Try

                ' The discount percent comes from CL_synal.Ποσοστό and falls back to 0 if reading
                ' it throws.
                GridView1.SetFocusedRowCellValue(colΤιμή, Τιμή)
                '12)
                Try
                    Ποσοστό = CL_synal.Ποσοστό
                Catch ex As Exception
                    Ποσοστό = 0
                End Try
                '13)
                GridView1.SetFocusedRowCellValue(colΠοσοστόΕκπτωσης, Ποσοστό)
            ' Price and both discount percents are copied from the stock movement row whose id is
            ' returned for this item's last purchase. When the query returns no row or more than
            ' one, or anything throws, all three are set to 0. When the dataset itself is Nothing,
            ' the three cells are left as they were.
            Case "40", "31"

                '1)
                Try
                    Dim GUIDΤροφοδοσιακούΠαρτιδαςΤελευταίασΑγοράς As Object = Φερε_GUIDΓραμμης_ΑποΤηνΤελευταιαΑγοραΤουΕίδουςΑποΤονΠρομηθευτη(gΕίδους)
                    sqlStringWhere = String.Format("Select * from ΚινήσειςΕιδών where id = '{0}'", GUIDΤροφοδοσιακούΠαρτιδαςΤελευταίασΑγοράς)

                    Using poropoiisiTable = CL_ExecuteSQL.SelectRows_ToDataset_ΜεΕνανΠίνακα(sqlStringWhere)
                        If Not poropoiisiTable Is Nothing Then
                            If poropoiisiTable.Tables(0).Rows.Count = 1 Then
                                GridView1.SetFocusedRowCellValue(colΤιμή, poropoiisiTable.Tables(0).Rows(0)("Τιμή"))
                                GridView1.SetFocusedRowCellValue(colΠοσοστόΕκπτωσης, poropoiisiTable.Tables(0).Rows(0)("ΠοσοστόΕκπτωσης"))
                                GridView1.SetFocusedRowCellValue(colΠοσοστόΕκπτ1, poropoiisiTable.Tables(0).Rows(0)("ΠοσοστόΕκπτ1"))
                            Else
                                GridView1.SetFocusedRowCellValue(colΤιμή, 0)
                                GridView1.SetFocusedRowCellValue(colΠοσοστόΕκπτωσης, 0)
                                GridView1.SetFocusedRowCellValue(colΠοσοστόΕκπτ1, 0)
                            End If
                        End If
                    End Using
                Catch ex As Exception
                    GridView1.SetFocusedRowCellValue(colΤιμή, 0)
                    GridView1.SetFocusedRowCellValue(colΠοσοστόΕκπτωσης, 0)
                    GridView1.SetFocusedRowCellValue(colΠοσοστόΕκπτ1, 0)
                End Try

        End Select


        'Για όλα τα παραστατικά 
        '10)
        Try
            ' The VAT category is the document's own, not the item's. The item contributes only
            ' its VAT class, written next.
            GridView1.SetFocusedRowCellValue(colΚατηγορίαΦΠΑΕιδώνGUID, _ΚατηγορίαΦΠΑGUID)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try


        '11)
        Try
            GridView1.SetFocusedRowCellValue(colΕίδηΚλάσηΦΠΑ, ΚλάσηΦΠΑGUID)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try


        '14)
        Try
            GridView1.SetFocusedRowCellValue(colΣυνΚαθαρόΒάρος, Βάρος)
            GridView1.SetFocusedRowCellValue(colΣυνΜικτόΒάρος, Βάρος)
            GridView1.SetFocusedRowCellValue(colΣυνΚαθαρόΒάροςΚιβωτίου, ΚαθαρόΒάροςΚιβωτίου)
            GridView1.SetFocusedRowCellValue(colΣυνΜικτόΒάροςΚιβωτίου, ΜικτόΒάροςΚιβωτίου)
        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try
        '15)
        Try
            GridView1.SetFocusedRowCellValue(colΣυνδεδεμένοςΛογαριασμός, ΣυνδεδεμένοςΛογαριασμός)
        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try

        ' VisibleIndex is -1 when the column is hidden. The balance query runs only when Αριθμός1
        ' is shown, and its result is the item's balance as of the document date.
        If GridView1.Columns("Αριθμός1").VisibleIndex <> -1 Then
            Using classΚιν As New KinEidClassUtils(My.Settings.evteno2ConnectionString)
                Dim ΧΡΗΣΗ2 As Decimal = classΚιν.ΦερεΥπολοιποΕιδουςΤηνΗμερομηνια(gΕίδους, _ΗμερομηνίαΠαραστατικού)

                GridView1.SetFocusedRowCellValue(colΑριθμός1, ΧΡΗΣΗ2)
            End Using
        End If


        Finally
            'The Final CalL 
            ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών = False
        End Try
        ' This call runs outside the Try/Finally, after the flag is cleared. It reads the quantity
        ' back from the cell, so it sees the value written above.
        GridView1_ΟτανΑλλαζει_Ποσοτητα(GridView1.FocusedRowHandle, GridView1.GetFocusedRowCellValue(colΠοσότητα))

    End Sub

#End Region


#Region " GridView1_CellValueChanged "

    ''' <summary>
    ''' Routes a user edit to the handler for the changed field. It returns at once while the flag
    ''' is set, so cell writes made by code do not trigger handlers again. Values that cannot be
    ''' converted to Decimal, such as a blank cell, are passed on as 0. Fields not listed here
    ''' trigger nothing.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        If ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών Then Exit Sub

        Dim Τιμη As Decimal

        Dim colόνομαΠίνακα As String = e.Column.FieldName
        Try
            Τιμη = CDec(e.Value)
        Catch ex As Exception
            Τιμη = 0
        End Try

        'Για όλες τις περιπτώσεις  
        Select Case colόνομαΠίνακα
            Case "ΚωδικόςΕίδους", "ΠεριγραφήΕίδους"
                ' For code or description edits, the focused column's name is passed rather than
                ' the edited value.
                GridView1_ΟτανΑλλαζει_ΚωδικόςΠεριγραφήΕίδους(GridView1.FocusedColumn.Name)
            Case "Ποσότητα"
                GridView1_ΟτανΑλλαζει_Ποσοτητα(e.RowHandle, Τιμη)
            Case "Τιμή"
                GridView1_ΟτανΑλλαζει_Τιμη(e.RowHandle, Τιμη)
            Case "ΠοσοστόΕκπτωσης"
                GridView1_ΟτανΑλλαζει_ΠοσοστόΕκπτωσης(e.RowHandle, Τιμη)
            Case "ΑξίαΕκπτωσης"
                GridView1_ΟτανΑλλαζει_ΑξίαΕκπτωσης(e.RowHandle, Τιμη)
            Case "Αξία"
                GridView1_ΟτανΑλλαζει_Αξία(e.RowHandle, Τιμη)
            Case "ΤελικήΑξία"
                GridView1_ΟτανΑλλαζει_ΤελικήΑξία(e.RowHandle, Τιμη)
            Case "ΑξίαΦΠΑ"
                GridView1_ΟτανΑλλαζει_ΑξίαΦΠΑ(e.RowHandle, Τιμη)
        End Select
    End Sub

#End Region

#Region " GridView1_FocusedRowChanged "

    ''' <summary>
    ''' Every focus change re-evaluates which columns are editable, because that depends on whether
    ''' the newly focused row has an item.
    ''' </summary>
    Private Sub GridView1_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged

        ΚάνεΤαΝέαFocusΣτιςΓραμμές()

    End Sub

#End Region

#Region " GridView1_InitNewRow "
    ''' <summary>
    ''' Each new row gets its own Guid id, and the grid's row count at this moment as its sequence
    ''' value.
    ''' </summary>
    Private Sub GridView1_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow

        Try

            'Κωδικοποίηση GUID γραμμής
            GridView1.SetFocusedRowCellValue("id", Guid.NewGuid)
            'Αποθκευεται ο αυτόματος ρυθμός της γραμμεης για να ταξινομηθει κατόπιν 
            GridView1.SetFocusedRowCellValue(colΣειρά, GridView1.RowCount)


        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try


    End Sub
#End Region

#Region " ΒάλεΤηνΜονΜέτρ "
    ''' <summary>
    ''' Writes the unit of measure cells for an item. The query text is upper-cased first, and then
    ''' the fixed GUID placeholder is replaced with the item id. Cells are written only when the
    ''' result has exactly one table with exactly one row. Otherwise the existing unit cells stay
    ''' untouched, and errors go to a message box.
    ''' </summary>
    Private Sub ΒάλεΤηνΜονΜέτρ(ByVal ogΕίδους As Object)
        Try

            Dim ConnString As String = My.Settings.evteno2ConnectionString.ToString
            Dim sqlstring As String = UCase(My.Resources.sqlΑναζήτησηΕναλλΜΜ)
            sqlstring = sqlstring.Replace("5FD87705-6558-4F0B-A9C0-00F87AD49998", ogΕίδους.ToString)

            Using ds1 As DataSet = CL_ExecuteSQL.SelectRows_ToDataset_ΜεΕνανΠίνακα(ConnString, sqlstring)

                If ds1.Tables.Count = 1 AndAlso ds1.Tables(0).Rows.Count = 1 Then

                    'Μονάδα μέτρησης
                    GridView1.SetFocusedRowCellValue(colΜονάδαΜέτρησηςGUID, ds1.Tables(0).Rows(0)("id"))
                    'Περιγραφή Μονάδας Μέτρησης 
                    GridView1.SetFocusedRowCellValue(colΠεριγραφήΜονΜέτρησης, ds1.Tables(0).Rows(0)("Περιγραφή"))
                    'Αναλογία μεταξύ της Βασική
                    GridView1.SetFocusedRowCellValue(colΑναλογίαΜονΜέτρησης, ds1.Tables(0).Rows(0)("ΑναλογίαΜεΒασική"))
                    'Μονάδα μέτρησης
                    GridView1.SetFocusedRowCellValue(colΜονάδαΜέτρησηςGUID, ds1.Tables(0).Rows(0)("id"))
                End If

            End Using
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
#End Region

#Region " ΚάνεΤαΝέαFocusΣτιςΓραμμές "
    ''' <summary>
    ''' Sets which columns can be focused and edited on the focused row. When the row has no item
    ''' yet, only the item code, description and id columns are open. Focus then moves to the code
    ''' column if it is visible, and its editor opens. Once an item is set, those columns are locked
    ''' along with the listed informational columns, and all others become editable. The call at the
    ''' end runs last, so it can override these settings for quantity.
    ''' </summary>
    Private Sub ΚάνεΤαΝέαFocusΣτιςΓραμμές()
        Dim ΧΕΙΡΙΣΜΟΙ As Object

        Try
            ΧΕΙΡΙΣΜΟΙ = GridView1.GetFocusedRowCellValue(GridView1.Columns("ΕίδουςGUID"))
        Catch ex As Exception
            ΧΕΙΡΙΣΜΟΙ = Nothing
        End Try

        ' Nothing here means the item cell returned Nothing or reading it threw.
        If ΧΕΙΡΙΣΜΟΙ Is Nothing Then

            Dim i As Integer

            For i = 0 To GridView1.VisibleColumns.Count - 1

                Select Case GridView1.VisibleColumns(i).Name
                    Case "colΕίδουςGUID", "colΚωδικόςΕίδους", "colΠεριγραφήΕίδους", "colΠεριγραφήΕίδουςΠίνακα"
                        GridView1.VisibleColumns(i).OptionsColumn.AllowFocus = True
                        GridView1.VisibleColumns(i).OptionsColumn.AllowEdit = True

                    Case Else
                        GridView1.VisibleColumns(i).OptionsColumn.AllowFocus = False
                        GridView1.VisibleColumns(i).OptionsColumn.AllowEdit = False
                End Select

            Next

            If colΚωδικόςΕίδους.Visible Then GridView1.FocusedColumn = colΚωδικόςΕίδους
            GridView1.ShowEditor()

        Else

            Dim i As Integer

            For i = 0 To GridView1.VisibleColumns.Count - 1

                Select Case GridView1.VisibleColumns(i).Name
                    Case "colΕίδουςGUID", "colΚωδικόςΕίδους", "colΠεριγραφήΕίδους", "colΠεριγραφήΕίδουςΠίνακα"
                        GridView1.VisibleColumns(i).OptionsColumn.AllowFocus = False
                        GridView1.VisibleColumns(i).OptionsColumn.AllowEdit = False
                    Case "colΣειρά", "colΠοσοστόΦΠΑ", "colΣχόλιο", "colΠεριγραφήΕίδουςΠίνακα", "colΣειρά", "colΠαρτίδαGUID", "colΕίδουςGUIDΚωδικοπΠρομηθευτή", "colΑναλογίαΜονΜέτρησης"
                        GridView1.VisibleColumns(i).OptionsColumn.AllowFocus = False
                        GridView1.VisibleColumns(i).OptionsColumn.AllowEdit = False

                    Case "colΑριθμός1"
                        ' Only for groups starting "315" is Αριθμός1 made unfocusable and resized
                        ' to fit its content. For other groups its settings stay as a previous
                        ' pass left them.
                        If Strings.Left(ΟμαδαΠαραστατικων_Like, 3) = "315" Then
                            'Χρεόγραφα UNIt;
                            GridView1.VisibleColumns(i).OptionsColumn.AllowFocus = False
                            GridView1.VisibleColumns(i).BestFit()
                        End If

                    ' Only focus is turned off here. AllowEdit keeps whatever value it already
                    ' had.
                    Case "colΠεριγραφήΜονΜέτρησης"
                        GridView1.VisibleColumns(i).OptionsColumn.AllowFocus = False

                    Case Else
                        GridView1.VisibleColumns(i).OptionsColumn.AllowFocus = True
                        GridView1.VisibleColumns(i).OptionsColumn.AllowEdit = True
                End Select
            Next
        End If

        ανΕιναιΑποΜετασχΤοτεDIsableΠοσοτητα()

    End Sub
#End Region


    ''' <summary>
    ''' Each of these getters returns the raw cell value as Object, without conversion, and returns
    ''' 0 if reading throws.
    ''' </summary>
    Private Function ΦερεΠοσοτητα(ByVal eRowHandle As Integer) As Object
        Try
            Return GridView1.GetRowCellValue(eRowHandle, colΠοσότητα)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Private Function ΦερεΤιμή(ByVal eRowHandle As Integer) As Object
        Try
            Return GridView1.GetRowCellValue(eRowHandle, colΤιμή)
        Catch ex As Exception
            Return 0
        End Try

    End Function

    Private Function ΦερεΠοσοστόΕκπτωσης(ByVal eRowHandle As Integer) As Object
        Try
            Return GridView1.GetRowCellValue(eRowHandle, colΠοσοστόΕκπτωσης)
        Catch ex As Exception
            Return 0
        End Try

    End Function

    Private Function ΦερεΠοσοστόΕκπτ1(ByVal eRowHandle As Integer) As Object
        Try
            Return GridView1.GetRowCellValue(eRowHandle, colΠοσοστόΕκπτ1)
        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' The fallback is 1 rather than 0, so multiplying a quantity by this ratio leaves the quantity
    ''' unchanged.
    ''' </summary>
    Private Function ΦερεtΑναλογίαΜονΜέτρησης(ByVal eRowHandle As Integer) As Object
        Try
            Return GridView1.GetRowCellValue(eRowHandle, colΑναλογίαΜονΜέτρησης)
        Catch ex As Exception
            Return 1
        End Try

    End Function

    Private Function ΦερεΑξία(ByVal eRowHandle As Integer) As Object
        Try
            Return GridView1.GetRowCellValue(eRowHandle, colΑξία)
        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' The VAT amount is the value times the item's rate in this document divided by 100. For
    ''' example, 50 × 24 / 100 = 12.00. The result is 0 when either factor is 0 or when anything
    ''' throws.
    ''' </summary>
    Private Function ΦέρεΑξίαΦΠΑ(ByVal Αξία As Decimal, ByVal ΕίδουςGUID As Guid, ByVal ΚατΦορολογίαςΦΠΑGUID As Guid) As Object

        Try
            Dim ΤρέχονΦΠΑΠοσοστό As Decimal = ΦέρεΠοσοστόΦΠΑΕίδουςΣτοΠαραστατικό(ΕίδουςGUID, ΚατΦορολογίαςΦΠΑGUID)
            Dim TemP As Decimal = 0
            If (Αξία * ΤρέχονΦΠΑΠοσοστό) <> 0 Then
                TemP = Αξία * ΤρέχονΦΠΑΠοσοστό / 100
            Else
                TemP = 0

            End If
            Return TemP

        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Looks up the VAT rate by joining the item's VAT class to the rate table for the given
    ''' document VAT category. The first value returned is converted to Decimal. If no numeric value
    ''' comes back, the conversion throws and 0 is returned, so callers treat that case as zero VAT.
    ''' </summary>
    Private Function ΦέρεΠοσοστόΦΠΑΕίδουςΣτοΠαραστατικό(ByVal oΕίδους As Object, ByVal oΚατΦορολογίαςΦΠΑ As Object) As Decimal

        Try

            Dim sqlString As String = ""
            sqlString += " SELECT     ΕίδηΚατΦΠΑ.Ποσοστό"
            sqlString += " FROM         Είδη INNER JOIN"
            sqlString += "  ΕίδηΚατΦΠΑ ON Είδη.ΚλάσηΦΠΑGUID = ΕίδηΚατΦΠΑ.ΕίδηΚλάσηΦΠΑ"
            sqlString += String.Format(" WHERE (ΕίδηΚατΦΠΑ.ΣυναλΚατΦΠΑ = '{0}') AND (Είδη.id = '{1}')", oΚατΦορολογίαςΦΠΑ, oΕίδους)

            Dim ReturnS As String = CL_ExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(My.Settings.evteno2ConnectionString.ToString, sqlString, False, "Error")

            Return Convert.ToDecimal(ReturnS)

        Catch ex As Exception
            Return 0
        End Try

    End Function

#End Region

End Class
