' Partial form class that opens one document (Παραστατικό) for a new entry, an edit or a view-only
' look, bound through ΠαραστατικάBindingSource to evteno2DataSetΠαραστ. The constructors store the
' connection string, document GUID and mode, and Load then fills the header row, the
' document-group LIKE pattern, the counterparty and the item lines before it fills the lookup
' tables. The group pattern held in ΟμαδαΠαραστατικων_Like drives both the counterparty rule and
' the SQL of the document-code lookup, so it must be settled before that lookup is filled. Shown
' sets focus, finds a requested item row and warns about a linked document, and closing offers to
' save changes unless the form is view-only.
Imports FensaRo

Partial Public Class Parast
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Φόρμα Επικοινωνίας με προηγούμενη"
    Public Property _ΗμερομηνίαΕναρξηςΑποστολής As Date
        Get
            Try
                ' Each getter reads a column of the current bound row and swallows any failure (no
                ' current row, DBNull, bad cast); here the fallback is Nothing, which for Date is
                ' Date.MinValue.
                Return ΠαραστατικάBindingSource.Current("ΗμερομηνίαΕναρξηςΑποστολής")
            Catch exc As Exception
                Return Nothing
            End Try
        End Get
        Set(ByVal value As Date)
            ΠαραστατικάBindingSource.Current("ΗμερομηνίαΕναρξηςΑποστολής") = value
        End Set
    End Property
    Public Property _Αριθμός As Integer
        Get
            Try
                Return ΠαραστατικάBindingSource.Current("Αριθμός")
            Catch exc As Exception
                ' Nothing converted to Integer gives 0.
                Return Nothing
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                ' Negative values are stored as 0, e.g. -5 becomes 0; any failure such as a
                ' missing current row is silently ignored.
                If value >= 0 Then
                    ΠαραστατικάBindingSource.Current("Αριθμός") = value
                Else
                    ΠαραστατικάBindingSource.Current("Αριθμός") = 0
                End If
            Catch exc As Exception
            End Try
        End Set
    End Property
    Public Property _ΩραΑποστολής As Date
        Get
            Try
                Return ΠαραστατικάBindingSource.Current("ΩραΑποστολής")
            Catch exc As Exception
                ' Unlike the other date property, a failed read falls back to the current time
                ' rather than Date.MinValue.
                Return Date.Now
            End Try
        End Get
        Set(ByVal value As Date)
            ΠαραστατικάBindingSource.Current("ΩραΑποστολής") = value
        End Set
    End Property
    Public Property _ΣυνολικήΠοσότητα As Decimal
        Get
            Try
                Return ΠαραστατικάBindingSource.Current("ΣυνολικήΠοσότητα")
            Catch exc As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Decimal)
            ΠαραστατικάBindingSource.Current("ΣυνολικήΠοσότητα") = value
        End Set
    End Property
    Public Property _ΚαθαρήΑξία As Decimal
        Get
            Try
                Return ΠαραστατικάBindingSource.Current("ΚαθαρήΑξία")
            Catch exc As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Decimal)
            ΠαραστατικάBindingSource.Current("ΚαθαρήΑξία") = value
        End Set
    End Property
    Public Property _ΑξίαΦΠΑ As Decimal
        Get
            Try
                Return ΠαραστατικάBindingSource.Current("ΑξίαΦΠΑ")
            Catch exc As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Decimal)
            ΠαραστατικάBindingSource.Current("ΑξίαΦΠΑ") = value
        End Set
    End Property
    Public Property _ΑξίαΚίνησηςΕιδών As Decimal
        Get
            Try
                Return ΠαραστατικάBindingSource.Current("ΑξίαΚίνησηςΕιδών")
            Catch exc As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Decimal)
            ΠαραστατικάBindingSource.Current("ΑξίαΚίνησηςΕιδών") = value
        End Set
    End Property
    Public Property _Κρατήσεις As Decimal
        Get
            Try
                Return ΠαραστατικάBindingSource.Current("Κρατήσεις")
            Catch exc As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Decimal)
            ΠαραστατικάBindingSource.Current("Κρατήσεις") = value
        End Set
    End Property
    Public Property _Πληρωτέο As Decimal
        Get
            Try
                Return ΠαραστατικάBindingSource.Current("Πληρωτέο")
            Catch exc As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Decimal)
            ΠαραστατικάBindingSource.Current("Πληρωτέο") = value
        End Set
    End Property
    Public Property _flag3_Μηδενισμος_ΓιαΦυσΑπ As Boolean
        Get
            Try
                ' Maps to the generic column flag3; a failed read gives False.
                Return ΠαραστατικάBindingSource.Current("flag3")
            Catch exc As Exception
                Return False
            End Try
        End Get
        Set(ByVal value As Boolean)
            ΠαραστατικάBindingSource.Current("flag3") = value
        End Set
    End Property

#End Region

#Region "Φόρμα  Parast Declare Variables"
    Dim CL_GridView As New Grid
    Dim CL_wait As New Wait
    Dim CL_Vartypes As New MDL_vartypes

    ''' <summary>
    ''' "%" matches every group description, so a new document opened without a pattern offers codes
    ''' from all groups.
    ''' </summary>
    Dim ΟμαδαΠαραστατικων_Like As String = "%"

    Private _νεαΜεταβοληΠροβολη As νεαΜεταβοληΠροβολη = νεαΜεταβοληΠροβολη.γιαΜεταβολη
    Dim ΕιναιΑποΜετασχηματισμο As Boolean = False
    Dim ΕυρεσηID As Guid = Guid.Empty '' αν είναι κενός δεν έγινε αναζήτηση
    Dim ΕίναιΣεΔιαδικασίαΥπολογισμούΓραμμών As Boolean = False

#End Region

    Sub New(ByVal EvtenoConnStr As String, ByVal ΠαραστατικόGUID As Guid, ByVal ΝέοTrue_ΜεταβFalse As Boolean)

        ' Maps the Boolean to the mode enum, True for a new record and False for an edit, and
        ' passes Guid.Empty so that no item row is searched for.
        Me.New(EvtenoConnStr, ΠαραστατικόGUID, If(ΝέοTrue_ΜεταβFalse, νεαΜεταβοληΠροβολη.νεαΕγγραφη, νεαΜεταβοληΠροβολη.γιαΜεταβολη), Guid.Empty)

    End Sub

    ''' <summary>
    ''' A document of the group whose ΠαραστατικάΟμάδα.Περιγραφή is LIKE the pattern (e.g. "30%", "315.01%"), as the form
    ''' takes it from a loaded document.
    ''' </summary>
    Sub New(ByVal EvtenoConnStr As String, ByVal ΠαραστατικόGUID As Guid, ByVal ΝέοTrue_ΜεταβFalse As Boolean, ByVal ΟμαδαΠαραστατικώνΠεριγραφή_Like As String)
        ' The pattern is set after the chained constructor runs. Load replaces it for every mode
        ' except a new record, so a passed pattern only takes effect for new documents.
        Me.New(EvtenoConnStr, ΠαραστατικόGUID, ΝέοTrue_ΜεταβFalse)
        ΟμαδαΠαραστατικων_Like = ΟμαδαΠαραστατικώνΠεριγραφή_Like
    End Sub

    ''' <summary>
    ''' Main constructor; the other two end here. The optional item GUID selects the grid row
    ''' focused in Shown.
    ''' </summary>
    Sub New(ByVal EvtenoConnStr As String, ByVal ΠαραστατικόGUID As Guid, ByVal ειναιΝεαΜεταβοληΠροβολη As νεαΜεταβοληΠροβολη, _
                Optional ByVal ΒρεςΤο_ΕίδουςGUID_στο_GridView As Guid = Nothing)
        InitializeComponent()

        ' Later code reads My.Settings.evteno2ConnectionString, at the lookup fill and the
        ' counterparty name, so it must be set here before Load runs.
        My.Settings.Item("evteno2ConnectionString") = EvtenoConnStr
        ΠαραστGUID = ΠαραστατικόGUID
        _νεαΜεταβοληΠροβολη = ειναιΝεαΜεταβοληΠροβολη

        CL_appParams = New GaltaRix.appParamsClass(EvtenoConnStr)
        CL_ExecuteSQL = New FensaRo.MdlExecuteSQL(EvtenoConnStr)

        Δικαιώματα()

        ' For a Guid, Nothing equals Guid.Empty, so passing Guid.Empty leaves no search pending.
        If ΒρεςΤο_ΕίδουςGUID_στο_GridView <> Nothing Then
            ΕυρεσηID = ΒρεςΤο_ΕίδουςGUID_στο_GridView
        End If

        Using CL As New icons
            ΑποθήκευσηToolStripButton.Image = CL._okImage
            ΈξοδοςToolStripButton1.Image = CL._exitImage16
            ΕκτύπωσηToolStripButton.Image = CL._printImage16
            ΑνανέωσηToolStripButton.Image = CL._refreshImage
            ΓενικάΣτοιχείαPictureEdit.Image = CL._contactImage

            ΟικονομικάΣτοιχείαPictureEdit.Image = CL._statementImage16
            κινησηΕιδουςToolStripMenuItem.Image = CL._statementImage16
            διαγραφήΓραμμήςToolStripMenuItem.Image = CL._deleteImage16
            ΓενικάΣτοιχείαToolStripMenuItem.Image = CL._goodsImage16
            BarcodesToolStripMenuItem.Image = CL._barcodeImage16

        End Using

    End Sub

    Private Sub Parast_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Grid formatting runs first, in every mode, before any data is filled.
        CL_GridView.ΕμφάνισηΑρνητικώνΑριθμώνΚόκκινα_ΣεΌλο(GridView1)
        CL_GridView.ΕμφάνισηΜηδενικώνΑριθμώνΓκρι_ΣεΌλο(GridView1)

        Try

            Select Case _νεαΜεταβοληΠροβολη

                Case νεαΜεταβοληΠροβολη.νεαΕγγραφη

                    ΠαραστατικάBindingSource.AddNew()
                    ' The new row takes the GUID given to the constructor as its id, so the caller
                    ' decides the key of the new document.
                    _id = ΠαραστGUID

                Case Else

                    ' View-only without financial data removes the line context menu, the
                    ' navigator and the options panel before the data is filled.
                    If _νεαΜεταβοληΠροβολη = νεαΜεταβοληΠροβολη.προβοληΚαιΧωριςΟικονομικαΣτοιχεια Then

                        ΚινήσειςΕιδώνGridControl.ContextMenuStrip = Nothing
                        BindingNavigator1.Visible = False
                        ΕπιλογέςDockPanel.Close()

                    End If


                    ' Constraints are relaxed because only one header row and its own lines are
                    ' filled, not the related tables they refer to.
                    Me.evteno2DataSetΠαραστ.EnforceConstraints = False
                    Me.ΠαραστατικάTableAdapter.FillBy_id(Me.evteno2DataSetΠαραστ.Παραστατικά, ΠαραστGUID)

                    ΟμαδαΠαραστατικων_Like = Microsoft.VisualBasic.Left(ΠαραστατικάTableAdapter.ScalarQuery_ΟμάδαΠαραστατικών_idΠαρ(ΠαραστGUID), 3) & "%"
                    If ΟμαδαΠαραστατικων_Like = "315%" Then
                        ΟμαδαΠαραστατικων_Like = Microsoft.VisualBasic.Left(ΠαραστατικάTableAdapter.ScalarQuery_ΟμάδαΠαραστατικών_idΠαρ(ΠαραστGUID), 6) & "%"
                    End If


                    Φερε_ParastParamsCL_και_ParastParamsEpirCL(_ΚωδικόςΠαραστατικούGUID)


                    Try
                        ' The function returns True on every path, so the counterparty is decided
                        ' by its group-315 rule, which sets the "us" counterparty from the app
                        ' parameters.
                        If ΙσωςΤοποθετησηΣυναλλασσομενουΕμεις() Then
                            'nothing
                        Else
                            _ΣυναλλασσόμενοςGUID = CL_ParastParams.ΠελάτηςΛιανικήςGUID
                        End If
                    Catch ex As Exception
                    End Try


                    ' Shows the counterparty's name; this reads
                    ' My.Settings.evteno2ConnectionString, which the constructor set.
                    Using CL As New ObdeLix.SynalClass(My.Settings.evteno2ConnectionString, _ΣυναλλασσόμενοςGUID)
                        ΕπωνυμιαButtonEdit.EditValue = CL.Επωνυμία
                    End Using


                    Me.ΚινήσειςΕιδώνTableAdapter.FillBy_ΠαραστατικόGUID(Me.evteno2DataSetΠαραστ.ΚινήσειςΕιδών, ΠαραστGUID)

                    ' The caption copies the document text as bound from the row just filled.
                    Me.Text = ΠαραστατικόTextEdit.Text

                    ΚλειδωματαΑπόΜεταβολή()

            End Select

        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try

        ' Runs in every mode, after the pattern above is final, because the document-code lookup
        ' SQL is built from that pattern. Any failure is shown to the user and loading continues.
        Try

            Me.evteno2DataSetΠαραστ.EnforceConstraints = False

            Using CL As New LookUpEdit
                CL.ΓέμισεLookUpEdit_ΑπόSQL(ΚωδικόςΠαραστατικούGUIDLookUpEdit, My.Settings.evteno2ConnectionString, ΕπιλογηΠαραστατικωνSQL(), True, False, False)
            End Using

            Me.ΤρόποιΠληρωμήςTableAdapter.Fill(Me.evteno2DataSetΠαραστ.ΤρόποιΠληρωμής)
            Me.ΣυναλΚατΦΠΑTableAdapter.Fill(Me.evteno2DataSetΠαραστ.ΣυναλΚατΦΠΑ)
            Me.ΣυναλλΕίδηΤιμοκΕπικTableAdapter.Fill(Me.evteno2DataSetΠαραστ.ΣυναλλΕίδηΤιμοκΕπικ)
            Me.ΠωλητέςTableAdapter.Fill(Me.evteno2DataSetΠαραστ.Πωλητές)
            Me.ΑυτοκίνηταTableAdapter.Fill(Me.evteno2DataSetΠαραστ.Αυτοκίνητα)
            Me.ΕίδηΑποθήκεςTableAdapter.Fill(Me.evteno2DataSetΠαραστ.ΕίδηΑποθήκες)

        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try


        Δεκαδικα()

        ΕμφάνισηΚουμπιούΣτηνΠοσότητα()

        ΑλλαξεΜόλιςΚωδικόΠαραστατικούExtracted_layouts()

    End Sub

    Private Function ΙσωςΤοποθετησηΣυναλλασσομενουΕμεις() As Boolean

        Try
            ' Only the first three characters count, so both "315%" and "315.01%" match here.
            Select Case Microsoft.VisualBasic.Left(ΟμαδαΠαραστατικων_Like, 3)

                Case "315"

                    If _ΣυναλλασσόμενοςGUID = CL_appParams.GUIDΣυναλΕμείς Then
                        '' nothing
                    Else
                        _ΣυναλλασσόμενοςGUID = CL_appParams.GUIDΣυναλΕμείς
                    End If

                    Exit Select

                Case Else

            End Select
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' True is returned even when the block above fails.
        Return True
    End Function

    Private Sub ανΕιναιΑποΜετασχΤοτεDIsableΠοσοτητα()

        ' When the document comes from a transformation, button 0 is shown and the text editor
        ' hidden, so the quantity can't be typed in the grid cell; otherwise the cell is a plain
        ' editable text box.
        If ΕιναιΑποΜετασχηματισμο = True Then
            RepositoryItemButtonEditΠοσότητα.Buttons.Item(0).Visible = True '' true για το buttonEdit Επίδειξης
            RepositoryItemButtonEditΠοσότητα.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Else
            RepositoryItemButtonEditΠοσότητα.Buttons.Item(0).Visible = False '' false για το buttonEdit Επίδειξης
            RepositoryItemButtonEditΠοσότητα.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        End If

    End Sub

    Private Sub Parast_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' Focus goes to the grid once a counterparty name is shown, otherwise to the name box; an
        ' empty document code then takes focus over both.
        If ΕπωνυμιαButtonEdit.Text <> "" Then
            GridView1.Focus()
        Else
            ΕπωνυμιαButtonEdit.Focus()
        End If


        If ΚωδικόςΠαραστατικούGUIDLookUpEdit.Text = "" Then
            ΚωδικόςΠαραστατικούGUIDLookUpEdit.Focus()
        End If

        Select Case _νεαΜεταβοληΠροβολη

            Case νεαΜεταβοληΠροβολη.νεαΕγγραφη
                ΚωδικόςΠαραστατικούGUIDLookUpEdit.TabStop = False
                ΠαραστατικόTextEdit.TabStop = True

            ' For every mode except a new record, the grid takes focus last, overriding the
            ' choices above.
            Case Else
                ΚωδικόςΠαραστατικούGUIDLookUpEdit.TabStop = False
                ΠαραστατικόTextEdit.TabStop = False
                GridView1.Focus()

        End Select

        Try
            ' Linear scan for the first row whose item GUID equals the requested one. A cast
            ' failure, e.g. a DBNull cell, ends the whole search silently and leaves focus where
            ' it was.
            If ΕυρεσηID <> Guid.Empty Then

                For z As Integer = 0 To GridView1.RowCount - 1

                    If CType(GridView1.GetRowCellValue(z, colΕίδουςGUID), Guid) = ΕυρεσηID Then
                        GridView1.FocusedRowHandle = z
                        Exit For
                    End If

                Next
            End If
        Catch ex As Exception

        End Try

        Try
            ' Columns are found by field name; a missing name throws and shows the exception text.
            GridView1.Columns("ΚωδικόςΕίδους").BestFit()
            GridView1.Columns("Ποσότητα").BestFit()
            GridView1.Columns("Αξία").BestFit()
            GridView1.Columns("ΑξίαΕκπτωσης").BestFit()
            GridView1.Columns("ΑξίαΦΠΑ").BestFit()
            GridView1.Columns("ΤελικήΑξία").BestFit()

        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try


        Try
            ' Only warns; the form stays open and nothing is locked here. The message takes the
            ' linked document's text from the second call.
            If ΦέρεΣυνδεδεμένοΠαραστατικό_ΑνΕίναι() Then
                Dim mesg As String = ""

                mesg = ΦέρεΣυνδεδεμένοΠαραστατικό_Παραστατικό()

                MessageBox.Show("Δεν επιτρέπεται η τροποποίηση αυτού του παραστατικού διότι είναι συνδεδεμένο με το " & mesg, "Σχέση με την λογιστική", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                '' sample μήνυμα "Δεν επιτρέπεται τροποποίηση συνδεδεμένου παραστατικού με την λογιστική Τιμολόγιο Πώλησης 12345"

            End If

        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try

        ανΕιναιΑποΜετασχΤοτεDIsableΠοσοτητα()

    End Sub

    Private Sub Parast_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close releases the form and its adapters once the user has answered the
        ' save prompt.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The form closes whatever the answer, since e.Cancel is not set here.
    ''' </summary>
    Private Sub Parast_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ΙσωςΝαΑποθηκευσω(False)

    End Sub

    ''' <summary>
    ''' Prompts only when the mode allows edits, the current row has a non-empty counterparty GUID
    ''' and ΥπάρχουνΑλλαγές reports changes; the flag is passed to the save routine.
    ''' </summary>
    Private Sub ΙσωςΝαΑποθηκευσω(Optional ByVal δενΘελωΝαΤυπωσειΑκομα As Boolean = False)

        If _νεαΜεταβοληΠροβολη = νεαΜεταβοληΠροβολη.προβοληΚαιΧωριςΟικονομικαΣτοιχεια Then Exit Sub

        Dim Id As Guid
        ' A missing row or a value that can't be converted counts as an empty GUID, so no prompt
        ' appears.
        Try
            Id = CL_Vartypes.ConvAnyTo_GUID(ΠαραστατικάBindingSource.Current("ΣυναλλασσόμενοςGUID"))
        Catch ex As Exception

            Id = Guid.Empty

        End Try

        If Id <> Guid.Empty Then

            If ΥπάρχουνΑλλαγές() Then

                Me.Focus()

                If μηνυματα.ναΑποθηκευτουνΟιΑλλαγες("Να αποθηκευτούν οι αλλαγές;", "Αποθήκευση") Then
                    ΑποθηκευσηΠατηθηκεΚουμπι(δενΘελωΝαΤυπωσειΑκομα)
                End If

            End If
        End If

    End Sub

    Private Sub Parast_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown

        Try
            Select Case e.KeyData
                Case Keys.Escape
                    ' Escape closes the form, which runs FormClosing and so the save prompt.
                    Me.Close()
                Case Else

            End Select
        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Lists the active document parameters whose group description matches ΟμαδαΠαραστατικων_Like,
    ''' with printed kinds first (Εκτύπωση descending) and then by description.
    ''' </summary>
    Private Function ΕπιλογηΠαραστατικωνSQL() As String
        Dim _SQL As String = ""
        _SQL &= " SELECT   ΠαραστατικάΠαράμετροι.id, ΠαραστατικάΠαράμετροι.Περιγραφή, ΠαραστατικάΠαράμετροι.Κωδικός, ΠαραστατικάΠαράμετροι.ΕναλΠεριγραφή, ΠαραστατικάΠαράμετροι.Εκτύπωση"
        _SQL &= " FROM     ΠαραστατικάΠαράμετροι INNER JOIN ΠαραστατικάΟμάδα ON ΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUID = ΠαραστατικάΟμάδα.id"
        _SQL &= " WHERE    (ΠαραστατικάΠαράμετροι.Ανενεργό = 0) AND (ΠαραστατικάΟμάδα.Περιγραφή LIKE N'@Περιγραφή')"
        _SQL &= " ORDER BY ΠαραστατικάΠαράμετροι.Εκτύπωση desc, ΠαραστατικάΠαράμετροι.Περιγραφή"

        ' The placeholder sits inside the quotes and is replaced as text, not bound as a
        ' parameter, so single quotes are doubled to keep the pattern one literal; e.g. "315.01%"
        ' gives LIKE N'315.01%'.
        _SQL = _SQL.Replace("@Περιγραφή", ΟμαδαΠαραστατικων_Like.Replace("'", "''"))

        Return _SQL
    End Function

    Private Sub ΕμφάνισηΤου_ΕπιλογέςDockPanel_γιαΦυσικήΑπογραφή()
        ' The options panel is shown only for this one fixed document-code GUID, compared below
        ' with the current code.
        Dim Απογραφή_χωρίς_τίτλο_FriendlyGUID As New Guid("eb0d25cc-adcc-4454-9d89-326e72f9ace6")

        If Me._ΚωδικόςΠαραστατικούGUID = Απογραφή_χωρίς_τίτλο_FriendlyGUID Then
            ΕπιλογέςDockPanel.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
        Else
            ΕπιλογέςDockPanel.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
        End If

        ' vbNewLine splits each status text over two lines in the text box.
        Dim Προσωρινή As String = String.Format("Η απογραφή είναι{0}προσωρινή", vbNewLine)
        Dim Οριστική As String = String.Format("Η απογραφή είναι{0}οριστική", vbNewLine)

        ' A pending stock count shows "provisional" and offers only finalisation; otherwise it
        ' shows "final" and offers only undoing it.
        If _ΣεΕκκρεμότητα = True Then
            ΗΑπογραφήΕίναιΠροσωρινήTextEdit.EditValue = Προσωρινή
            ΟριστικοποίησηNavBarItem.Visible = True
            ΑναίρεσηNavBarItem.Visible = False
        Else
            ΗΑπογραφήΕίναιΠροσωρινήTextEdit.EditValue = Οριστική
            ΟριστικοποίησηNavBarItem.Visible = False
            ΑναίρεσηNavBarItem.Visible = True
        End If


    End Sub

End Class
