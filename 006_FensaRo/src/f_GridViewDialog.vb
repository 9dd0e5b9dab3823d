' Shows the rows of a data set in a DevExpress grid as a modal picker and returns the chosen row's
' id in the public id field, along with the dialog result. One constructor gets its data by
' running a SQL query through MdlExecuteSQL, and the other takes a ready data set. Both then run
' Αρχικοποίηση, and the Load handler runs it again after the caller has set the public fields for
' title, focus value, fonts and button sizes. Enter and double-click go through ok, and Escape
' goes through cancel, which resets id to an empty Guid. On an editable grid, neither ok nor
' cancel sets the dialog result.
Imports DevExpress.XtraGrid
Imports DevExpress
Public Class f_GridViewDialog

#Region "Properties"
    Dim MySQL As String
    Public id As System.Guid 'Δυνατότητα για μετάθεση στο formLoad αλλά όχι εδώ Initialisation
    Public _τιμηColumn_0_ΓιαFocus As String
    Public ds As DataSet
    Private ΜοναδικήΕγγραφη As Boolean = False
    Private _Απόκρυψη_id As Boolean = True
    ''' <summary>
    ''' The divisor myΣτοΚέντρο uses to size the window, where values below 4 are raised to 4.
    ''' </summary>
    Public ΥποδιαιρεσηΜεγεθουςΠραθυρου As Integer = 4 ' υποδιαρεση με 3 (το πλάτος/3 και το υψος/3) μπορεί με 4
    Public ΤιτλοςΠαραθυρου As String
    Private cl_MdlExecuteSQL As MdlExecuteSQL
    Private cl_FormUtils As FormUtils
    Public Property myParentForm As Form     'for setting the child window in the center of the parent form
    Private gridViewIsEditable As Boolean
    Public Διαγραφη_ΝαΚρυφτει As Boolean = False
    Public Ακυρο_ΝαΚρυφτει As Boolean = False
    Private _bestFitColumns As Boolean = True
    Dim cn As String
    ''' <summary>
    ''' Width of both buttons. Αρχικοποίηση places the buttons from this and οκΥψος, and shrinks the
    ''' grid by however much οκΥψος exceeds the default 34.
    ''' </summary>
    Public οκΠλατος As Integer = 101
    Public οκΥψος As Integer = 34
    Public gridViewΓραμματοσειρα As String = "Tahoma"
    Public gridViewΓραμματοσειραΜέγεθος As Integer = 8
#End Region
#Region "New"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Runs the query during construction, so the database is read before the form is shown. On a
    ''' non-editable grid, a single row with the auto-select flag already yields DialogResult OK
    ''' here, and an empty result yields Cancel.
    ''' </summary>
    Public Sub New(ByVal Evteno2ConnString As String, sql As String, ΝαΕπιλέξειΑμεσαΤηνΜοναδικήΕγγραφη As Boolean, Απόκρυψη_id As Boolean, _
 Optional ByVal bestFitColumns As Boolean = True)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        cn = Evteno2ConnString
        MySQL = sql

        cl_MdlExecuteSQL = New MdlExecuteSQL(cn)
        ds = cl_MdlExecuteSQL.SelectRows_ToDataset_ΜεΕνανΠίνακα(MySQL)
        ΜοναδικήΕγγραφη = ΝαΕπιλέξειΑμεσαΤηνΜοναδικήΕγγραφη
        _Απόκρυψη_id = Απόκρυψη_id
        Me.GridControl1.DataSource = ds.Tables(0)
        _bestFitColumns = bestFitColumns
        Using ic As icons = New icons
            ΔιαγραφήToolStripButton.Image = ic._deleteImage16
            ΕκτύπωσηToolStripButton.Image = ic._printImage16
        End Using

        Αρχικοποίηση()

    End Sub
    ''' <summary>
    ''' Takes a ready data set, with auto-select off and the id column hidden. When editable, a
    ''' new-item row appears at the bottom and Enter moves to the next column.
    ''' </summary>
    Public Sub New(ByVal Evteno2ConnString As String, ByRef dataS As DataSet, editable As Boolean)

        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        cn = Evteno2ConnString

        cl_MdlExecuteSQL = New MdlExecuteSQL(cn)
        ds = dataS
        ΜοναδικήΕγγραφη = False
        _Απόκρυψη_id = True
        Me.GridControl1.DataSource = ds.Tables(0)
        gridViewIsEditable = editable
        GridView1.OptionsBehavior.Editable = gridViewIsEditable
        If editable Then
            GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
            GridView1.OptionsNavigation.EnterMoveNextColumn = True
        End If

        Αρχικοποίηση()

    End Sub
#End Region
#Region "FormEvents"
    Private Sub f_GridViewDialog_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter and Escape go through ok and cancel, so the same rules about empty ids and
        ' editable mode apply as for double-click.
        If e.KeyData = Keys.Enter Then
            ok()
        End If
        If e.KeyData = Keys.Escape Then
            cancel()
        End If
    End Sub
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        ok()
    End Sub
#End Region

    ''' <summary>
    ''' Runs from both constructors and again from Load, so the second run picks up public fields
    ''' set after construction. On a non-editable grid it decides the result early: exactly one row
    ''' with auto-select copies that row's id (if the column exists) and sets OK, and zero rows set
    ''' Cancel.
    ''' </summary>
    Private Sub Αρχικοποίηση()
        If GridView1.OptionsBehavior.Editable = False Then
            If ΜοναδικήΕγγραφη = True Then
                If ds.Tables(0).Rows.Count = 1 Then
                    If ds.Tables(0).Columns.Contains("id") = True Then
                        id = ds.Tables(0).Rows(0).Item("id")
                    End If
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            End If
            If ds IsNot Nothing Then
                If ds.Tables(0).Rows.Count = 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                End If
            End If

        End If

        If _Απόκρυψη_id Then
            Try
                ' A VisibleIndex of -1 hides the column, and the empty catch covers a table
                ' without an id column.
                GridView1.Columns("id").VisibleIndex = -1 'Απόκρυψη του GUID
            Catch ex As Exception

            End Try

        End If
        GridView1.MoveFirst()
        Dim myValue As String
        Dim i As Integer
        Try
            ' Steps the focus forward row by row and stops when the first column's value equals
            ' _τιμηColumn_0_ΓιαFocus. DBNull cells become Nothing before the string comparison.
            If _τιμηColumn_0_ΓιαFocus <> "" Then
                For i = 0 To GridView1.RowCount - 1
                    If GridView1.IsLastRow Then
                        GridView1.MoveFirst()
                    End If
                    If i > 0 Then
                        GridView1.MoveNext()
                    End If
                    Dim cellValue As Object = GridView1.GetRowCellValue(i, GridView1.Columns(0))
                    myValue = If(IsDBNull(cellValue), Nothing, cellValue)
                    If myValue = _τιμηColumn_0_ΓιαFocus Then
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception

        End Try

        ' Sizing must come first, because the button positions below are computed from Me.Width
        ' and Me.Height.
        myΣτοΚέντρο(ΥποδιαιρεσηΜεγεθουςΠραθυρου)
        If ΤιτλοςΠαραθυρου <> "" Then Me.Text = ΤιτλοςΠαραθυρου
        'Ρυθμίσεις font
        GridView1.Appearance.Row.Font = New System.Drawing.Font(gridViewΓραμματοσειρα, gridViewΓραμματοσειραΜέγεθος)

        ΟΚSimpleButton.Appearance.Font = New System.Drawing.Font(gridViewΓραμματοσειρα, gridViewΓραμματοσειραΜέγεθος)
        ΟΚSimpleButton.Left = Me.Width - οκΠλατος - 27
        ΟΚSimpleButton.Width = οκΠλατος
        ΟΚSimpleButton.Top = Me.Height - οκΥψος - 34 - 13
        ΟΚSimpleButton.Height = οκΥψος

        ΑκυροSimpleButton.Appearance.Font = New System.Drawing.Font(gridViewΓραμματοσειρα, gridViewΓραμματοσειραΜέγεθος)
        ΑκυροSimpleButton.Left = Me.Width - οκΠλατος - οκΠλατος - 54
        ΑκυροSimpleButton.Width = οκΠλατος
        ΑκυροSimpleButton.Top = ΟΚSimpleButton.Top
        ΑκυροSimpleButton.Height = ΟΚSimpleButton.Height
        ' With οκΥψος at 34 nothing changes; at 44 the grid loses 10 pixels so the taller buttons
        ' fit below it.
        GridControl1.Height -= (οκΥψος - 34) '34 το ύψος του default button 
        'Ρυθμίσεις font Τέλος
        If _bestFitColumns Then GridView1.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Re-binds ds and applies the hide flags the caller set after construction, then reruns
    ''' Αρχικοποίηση so the title, focus value and fonts take effect.
    ''' </summary>
    Private Sub f_GridViewDialog_Load(sender As [Object], e As EventArgs) Handles Me.Load
        If ds IsNot Nothing Then
            GridControl1.DataSource = ds.Tables(0)
        End If
        If Διαγραφη_ΝαΚρυφτει = True Then ΔιαγραφήToolStripButton.Visible = False
        If Ακυρο_ΝαΚρυφτει = True Then ΑκυροSimpleButton.Visible = False
        Αρχικοποίηση()
    End Sub
    ''' <summary>
    ''' Example: a divisor of 4 on a 1920×1040 working area gives units of 480 and 260, so the form
    ''' becomes 960×520. It is then centred over the parent's client area or, without a parent, over
    ''' the working area of the screen holding the form.
    ''' </summary>
    Private Sub myΣτοΚέντρο(Υποδιαίρεση As Integer)
        'Υποδιαίρεση παίρνει τιμές από 3,4 και πάνω τιμές και καθορίζει το μέγιστο μέγεθος του παραθύρου
        'όπως το φάμε, σε ποσοστό του πλάτους και του υψος της οθόνης.
        ' Finding the location to show the child form.
        Dim formLeft As Integer
        Dim formTop As Integer
        Dim screenWidth As Integer
        Dim screenHeight As Integer
        Dim Parentform_rect As System.Drawing.Rectangle
        Try
            ' Since the size is (n − 2)/n of the working area, the floor of 4 keeps the form at
            ' least half the area each way; a divisor of 6 would give two thirds.
            If Υποδιαίρεση < 4 Then Υποδιαίρεση = 4
        Catch ex As Exception
            Υποδιαίρεση = 4
        End Try

        screenWidth = CInt(Screen.PrimaryScreen.WorkingArea.Width / Υποδιαίρεση)
        screenHeight = CInt(Screen.PrimaryScreen.WorkingArea.Height / Υποδιαίρεση)
        Me.Left = screenWidth
        Me.Top = screenHeight
        Me.Width = screenWidth * (Υποδιαίρεση - 2)
        Me.Height = screenHeight * (Υποδιαίρεση - 2)
        If Me.myParentForm IsNot Nothing Then
            ' Find screen co-ordinates of the client area of parent form.
            Parentform_rect = myParentForm.RectangleToScreen(myParentForm.ClientRectangle)
        Else
            Parentform_rect = Screen.FromPoint(Me.Location).WorkingArea
        End If

        ' Integer division. A form larger than the parent gets a negative offset and overhangs
        ' both sides equally.
        formLeft = Parentform_rect.Left + (Parentform_rect.Width - Me.Width) \ 2
        formTop = Parentform_rect.Top + (Parentform_rect.Height - Me.Height) \ 2

        ' Showing the child form on the parent form.
        Me.Location = New Point(formLeft, formTop)
    End Sub
    Private Sub ΟΚSimpleButton_Click(sender As [Object], e As EventArgs) Handles ΟΚSimpleButton.Click
        ' Only records the focused row's id; this handler sets no dialog result itself.
        id = GridView1.GetFocusedRowCellValue("id")
    End Sub

    Private Sub ΑκυροSimpleButton_Click(sender As [Object], e As EventArgs) Handles ΑκυροSimpleButton.Click
        ' New Guid equals Guid.Empty, the value that signals that nothing was chosen.
        id = New Guid
    End Sub
    Private Sub ok()
        ' With no focused row, the value is Nothing, which becomes Guid.Empty and falls through to
        ' cancel.
        id = GridView1.GetFocusedRowCellValue("id")
        If id <> Guid.Empty Then
            If gridViewIsEditable = False Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Else
            cancel()
        End If

    End Sub
    Private Sub cancel()
        id = New Guid
        If gridViewIsEditable = False Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ΔιαγραφήToolStripButton.Click
        ' Removes the selected rows from the bound table only; nothing here writes to the
        ' database.
        GridView1.DeleteSelectedRows()
    End Sub

    Private Sub ΕκτύπωηToolStripButton_Click(sender As Object, e As EventArgs) Handles ΕκτύπωσηToolStripButton.Click
        Using gr As Grid = New Grid
            gr.ΠροεπισκόπισηGridView(Me.GridControl1, False, False, "", "")
        End Using
    End Sub

End Class
