Imports FensaRo
Imports FensaRo.icons
Imports GaltaRix
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository


Partial Public Class Par
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Διαδικασίες Φόρμας Κίνησης"

    ''' <summary>
    ''' Passes an empty document-group filter. The filter property then works out the group from the
    ''' loaded document itself, and does this only when the document's id can be read.
    ''' </summary>
    Public Sub New(ByVal EvtenoConnStr As String, ByVal idΠαραστατικούGUID As Guid, ByVal ΝέοTrue_ΜεταβFalse As Boolean)
        Me.New(EvtenoConnStr, idΠαραστατικούGUID, ΝέοTrue_ΜεταβFalse, "")
    End Sub
    ''' <summary>
    ''' The order matters. InitializeComponent must run before any control or binding source is
    ''' touched. The connection string is written into My.Settings before MdlExecuteSQL is built.
    ''' Every later lookup in this class reads it back from there, such as SynalClass and
    ''' ParamsParastClass, and so do the table adapters if they use that setting.
    ''' </summary>
    Public Sub New(ByVal EvtenoConnStr As String, ByVal idΠαραστατικούGUID As Guid, ByVal ΝέοTrue_ΜεταβFalse As Boolean, ByVal ΟμαδαΠαραστατικώνΠεριγραφή_Like As String)
        Me.InitializeComponent()
        ' My.Settings is application-wide, so this call also changes the connection string for any
        ' other code that reads the same setting during this run.
        My.Settings("evteno2ConnectionString") = EvtenoConnStr
        cl_mdlExecuteSQL = New FensaRo.MdlExecuteSQL(My.Settings.evteno2ConnectionString)
        ΠαραστGUID = idΠαραστατικούGUID
        _νέοTrue_ΜεταβολήFalse = ΝέοTrue_ΜεταβFalse
        _ομαδαΠαραστατικων_Like = ΟμαδαΠαραστατικώνΠεριγραφή_Like
        ' A new document gets its blank row here, before Par_Load runs. This gives the property
        ' setters in Par_Load a current row to write the id, dates and flags into.
        If _νέοTrue_ΜεταβολήFalse Then
            ΠαραστατικάBindingSource.AddNew()
        End If
        ' The icons are copied onto the toolbar and picture controls inside a Using block.
        ' ImageClass is disposed as soon as they are assigned.
        Using ImageClass As New FensaRo.icons
            ΈξοδοςToolStripButton1.Image = ImageClass._exitImage16
            ΑποθήκευσηToolStripButton.Image = ImageClass._okImage16
            ΕκτύπωσηToolStripButton.Image = ImageClass._printImage16
            ΑνανέωσηToolStripButton.Image = ImageClass._refreshImage16
            ΓενικάΣτοιχείαPictureEdit.Image = CType(ImageClass._contactImage16, System.Drawing.Image)
            ΟικονομικάΣτοιχείαPictureEdit.Image = CType(ImageClass._statementImage16, System.Drawing.Image)
            ΔιαγραφήΓραμμήςToolStripButton.Image = ImageClass._deleteImage16
            ΔιαγραφήΓραμμήςToolStripButton.DisplayStyle = Windows.Forms.ToolStripItemDisplayStyle.Image
        End Using
    End Sub

    ''' <summary>
    ''' Escape closes the form. Closing still goes through Par_FormClosing, so the save prompt can
    ''' appear.
    ''' </summary>
    Private Sub Par_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Existing and new documents are loaded on separate paths. After that, both share the same
    ''' lookup fills. The method also adds three rows to ΕπιλογεςΓιαΕπιταγηBindingSource, with ids
    ''' 0, 1 and 2, and commits the last one with EndEdit.
    ''' </summary>
    Private Sub Par_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' This holds a constant True and is used as the Case label for a new document. A False
        ' flag therefore takes the first branch and True takes the second.
        Dim ΝέοΒαλvalue As Boolean = True
        ΧρήματαTableAdapter.Fill(Evteno2DataSetΕπιταγές.Χρήματα)
        Try
            Select Case _νέοTrue_ΜεταβολήFalse
                Case False
                    ΠαραστατικάTableAdapter.FillBy_id(Me.Evteno2DataSet.Παραστατικά, ΠαραστGUID)
                    ΧρήματαΚινήσειςTableAdapter.FillBy_ΠαραστατικόGUID(Me.Evteno2DataSet.ΧρήματαΚινήσεις, ΠαραστGUID)
                    ' The window title is copied from ΠαραστατικόTextEdit after the fill, so it
                    ' shows whatever text that control holds at this point.
                    Me.Text = ΠαραστατικόTextEdit.Text
                    ΦερεΣτοιχείαΣυναλλασσόμενου()
                Case ΝέοΒαλvalue
                    ' The new row takes the GUID the caller passed in. The _id setter ignores
                    ' Guid.Empty, so passing Guid.Empty leaves the id column unset.
                    _id = ΠαραστGUID
                    _ΗμερομηνίαΔημιουργίας = Date.Today
                    _ΗμερομηνίαΕναρξηςΑποστολής = Date.Today
                    _ΗμερομηνίαΠαραστατικού = Date.Today
                    ' The date setters have no handler. If one throws, the assignments after it
                    ' are skipped and the outer Catch reports the error.
                    _ΩραΑποστολής = Date.Now
                    _ΕίναιΑκυρωμένο = False
            End Select
        Catch ex As Exception
            ' An error in either branch is only shown. Loading then goes on with the lookup fills,
            ' so the form can open with a partly filled header.
            MsgBox(ex.ToString)
        End Try

        LayoutControl1.SetDefaultLayout()
        ΠαραστατικάΠαράμετροιTableAdapter.Fill_ΟμαδαΠαραστατικων_Like(Me.Evteno2DataSet.ΠαραστατικάΠαράμετροι, _ομαδαΠαραστατικων_Like)
        ' Constraint checks on the dataset are switched off before the two money tables are
        ' filled. Rows that break a key or relation then load without throwing.
        Me.Evteno2DataSet.EnforceConstraints = False
        ΧρήματαΑναλυτικάTableAdapter.Fill(Me.Evteno2DataSet.ΧρήματαΑναλυτικά)
        ΧρήματαΛογαριασμοίTableAdapter.Fill(Me.Evteno2DataSet.ΧρήματαΛογαριασμοί)

        ΕπιλογεςΓιαΕπιταγηBindingSource.AddNew()
        ΕπιλογεςΓιαΕπιταγηBindingSource.Current("id") = 0
        ΕπιλογεςΓιαΕπιταγηBindingSource.Current("description") = "Νέο αξιόγραφο"
        ΕπιλογεςΓιαΕπιταγηBindingSource.Current("visible") = True

        ΕπιλογεςΓιαΕπιταγηBindingSource.AddNew()
        ΕπιλογεςΓιαΕπιταγηBindingSource.Position = ΕπιλογεςΓιαΕπιταγηBindingSource.Count - 1 ' Mono's BindingSource.AddNew leaves Position on the row before.
        ΕπιλογεςΓιαΕπιταγηBindingSource.Current("id") = 1
        ΕπιλογεςΓιαΕπιταγηBindingSource.Current("description") = "Μεταβολή"
        ΕπιλογεςΓιαΕπιταγηBindingSource.Current("visible") = True

        ΕπιλογεςΓιαΕπιταγηBindingSource.AddNew()
        ΕπιλογεςΓιαΕπιταγηBindingSource.Position = ΕπιλογεςΓιαΕπιταγηBindingSource.Count - 1
        ΕπιλογεςΓιαΕπιταγηBindingSource.Current("id") = 2
        ΕπιλογεςΓιαΕπιταγηBindingSource.Current("description") = "Επιλογή αξιογράφων από λίστα διαθεσίμων"
        ΕπιλογεςΓιαΕπιταγηBindingSource.Current("visible") = True

        ΕπιλογεςΓιαΕπιταγηBindingSource.EndEdit()
    End Sub

    ''' <summary>
    ''' The column formats and the popup widths are applied once the form is shown, after Par_Load
    ''' has filled the data.
    ''' </summary>
    Private Sub Par_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        ΒαλεΔεκαδικα()
        Using ΚωδικόςΠαραστατικούFindClass As New FensaRo.LookUpEdit
            ΚωδικόςΠαραστατικούFindClass.ΒελτιστοΠλατοςΣτηλωνΚαιΤουPopup(ΚωδικόςΠαραστατικούGUIDLookUpEdit)
        End Using
    End Sub

    ''' <summary>
    ''' Every close runs the save prompt, and this handler never cancels closing. If the user
    ''' declines or the save fails, the form still closes and the unsaved edits are dropped.
    ''' </summary>
    Private Sub Par_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ΑποθηκευσηΠατηθηκεΚουμπι()
    End Sub

    ''' <summary>
    ''' Formats the grid's Αξία column. The number of decimals comes from the application
    ''' parameters, and the column gets a sum summary labelled Συνολική αξία. Zero values are drawn
    ''' grey and negative values red.
    ''' </summary>
    Private Sub ΒαλεΔεκαδικα()
        'Δεκαδικά ψηφία για την ποσότητα των ειδών
        Using AppParamsClass As New appParamsClass(My.Settings.evteno2ConnectionString)
            Using ΣτήληςΑριθμούFindClass As New Grid
                ΣτήληςΑριθμούFindClass.ΡυθμίσειςΣτήληςΑριθμού(GridView1, _
                                      "Αξία", AppParamsClass.ΔεκαδικάΠοσοτήτων, True, _
                                      "Συνολική αξία:", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
                ΣτήληςΑριθμούFindClass.ΕμφάνισηΜηδενικώνΑριθμώνΓκρι(GridView1, "")
                ΣτήληςΑριθμούFindClass.ΕμφάνισηΑρνητικώνΑριθμώνΚόκκινα(GridView1, "")
            End Using
        End Using
    End Sub
#End Region

#Region "Δηλώσεις Γρήγορης Πρόσβασης"


    ''' <summary>
    ''' The form number is read from the parameters of the current document type. A negative value
    ''' or any failure gives 0. For example, -3 becomes 0 and 2 stays 2. The property has no
    ''' declared type, so it returns Object.
    ''' </summary>
    Private ReadOnly Property _φόρμαΧρηματοοικονομικών
        Get
            Try
                Using ParamsParastClass As New ParamsParastClass(My.Settings.evteno2ConnectionString, _ΚωδικόςΠαραστατικούGUID)
                    If ParamsParastClass.ΦόρμαΧρηματοοικονομικών >= 0 Then
                        Return ParamsParastClass.ΦόρμαΧρηματοοικονομικών
                    Else
                        Return 0
                    End If
                End Using
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property

    ''' <summary>
    ''' This returns the description of the current document type, or an empty string if the
    ''' parameters cannot be read.
    ''' </summary>
    Private ReadOnly Property _τιτλοςΠαραστατικου
        Get
            Try
                Using ParamsParastClass As New ParamsParastClass(My.Settings.evteno2ConnectionString, _ΚωδικόςΠαραστατικούGUID)
                    Return ParamsParastClass.ΠεριγραφήΠαραστατικού
                End Using
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Or evaluates both sides, so each binding source gets its Validate and EndEdit even when the
    ''' first already reports changes. The public success flag is set only when Αποθηκευση returns
    ''' True.
    ''' </summary>
    Private Sub ΑποθηκευσηΠατηθηκεΚουμπι()
        If ΥπάρχουνΑλλαγές(ΠαραστατικάBindingSource) Or _
            ΥπάρχουνΑλλαγές(ΧρήματαΚινήσειςBindingSource) Then
            If μηνυματα.ναΑποθηκευτουνΟιΑλλαγες("Να αποθηκευτούν οι αλλαγές;", _
                                                  "Αποθήκευση") Then
                'Αποθήκευση
                If Αποθηκευση() Then
                    ΝεαΕγγραφηΚαταχωρηθηκεΜεΕπιτυχια_ForPublic = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' If changes remain after the prompt, the user either declined or the save failed. The handler
    ''' then returns and the form stays open.
    ''' </summary>
    Private Sub ΑποθήκευσηToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ΑποθήκευσηToolStripButton.Click
        ΑποθηκευσηΠατηθηκεΚουμπι()
        ' Changes still there were declined or not saved: the user stays on this document.
        If ΥπάρχουνΑλλαγές(ΠαραστατικάBindingSource) Or ΥπάρχουνΑλλαγές(ΧρήματαΚινήσειςBindingSource) Then Exit Sub
        ' After a new document is saved, a fresh form opens for the next one. It gets a new GUID,
        ' keeps the same group filter and copies the document type. Its Load runs during Show, so
        ' the title and document type set here replace the values that Load put there.
        If _νέοTrue_ΜεταβολήFalse Then
            Dim newPar As Par = New Par(My.Settings.evteno2ConnectionString.ToString, _
                                            System.Guid.NewGuid, True, _
                                            _ομαδαΠαραστατικων_Like)
            newPar.MdiParent = Me.MdiParent
            With newPar
                .Show()
                .Text = "Νέα εισ/πλ."
                .ΚωδικόςΠαραστατικούGUIDLookUpEdit.EditValue = Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.EditValue
                .ΣυναλλασσόμενοςΕπωνυμίαButtonEdit.Focus()
            End With
        End If
        ' Close raises FormClosing, which runs the change check and the prompt once more.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing from the toolbar goes through the same FormClosing save prompt.
    ''' </summary>
    Private Sub ΈξοδοςToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΈξοδοςToolStripButton1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The method returns True only when two things hold: the whole dataset has changes, and a main
    ''' counterparty is set. For example, an edited document with no counterparty counts as
    ''' unchanged, so it is never prompted or saved. An error from Validate or EndEdit is shown and
    ''' counts as no changes.
    ''' </summary>
    Private Function ΥπάρχουνΑλλαγές(ByVal bs As BindingSource) As Boolean
        Try
            Me.Validate()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
            Return False
        End Try

        Try
            bs.EndEdit()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
            Return False
        End Try

        ' HasChanges covers every table in Evteno2DataSet, not just the table behind bs, so a
        ' change in any table counts for either binding source.
        If Me.Evteno2DataSet.HasChanges() Then
            If _ΣυναλλασσόμενοςGUID <> Guid.Empty Then
                Return True
            End If
        Else
            Return False
        End If
        Return False
    End Function

    ''' <summary>
    ''' The header totals come from the grid summary. The net value is the summary value at index 1
    ''' of the Αξία column. The money movement value and the payable amount copy the net value, and
    ''' VAT and the item movement value are set to 0. For example, if that summary adds lines of 100
    ''' and -30, each of the three becomes 70.
    ''' </summary>
    Private Function ΕνημερωθηκανΤαΣυνολαΕπικεφαλιδας() As Boolean
        Try
            ' The summary is recalculated first, so that edits made since the last refresh are
            ' included in the value read next.
            GridView1.UpdateSummary()
            _ΚαθαρήΑξία = CDec(GridView1.Columns("Αξία").Summary(1).SummaryValue)
            _ΑξίαΦΠΑ = 0
            _ΑξίαΚίνησηςΕιδών = 0
            _ΑξίαΚίνησηςΧρηματ = _ΚαθαρήΑξία
            _Πληρωτέο = _ΚαθαρήΑξία
            Return True
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(String.Format("Πρόβλημα στα σύνολα παραστατικού{0}{0}{1}", _
                vbCrLf, ex), "Πρόβλημα", _
                MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False

        End Try
    End Function

    ''' <summary>
    ''' The chain of lookups is document type, then its ΕπιρεάζειGUID parameter, then the debit and
    ''' credit coefficients for the counterparty, which are stored on the header. Any failure is
    ''' shown and stops the save.
    ''' </summary>
    Private Function ΒαλεΣυντελεστεςΣτηνΕπικεφαλίδα() As Boolean
        Try
            Using ParamsParastClass As New ParamsParastClass(My.Settings.evteno2ConnectionString, _ΚωδικόςΠαραστατικούGUID)
                Using ParamsParastEpirClass As New ParamsParastEpirClass(My.Settings.evteno2ConnectionString, ParamsParastClass.ΕπιρεάζειGUID)
                    _ΣυντΧρεώσηςΣυναλ = ParamsParastEpirClass.ΣυναλλασΧρέωση
                    _ΣυντΠίστωσηςΣυναλ = ParamsParastEpirClass.ΣυναλλασΠίστωση
                End Using
            End Using
            Return True
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(String.Format("Πρόβλημα στους συντελεστές του παραστατικού{0}{0}{1}", _
                vbCrLf, ex), "Πρόβλημα", _
                MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False

        End Try
    End Function

    ''' <summary>
    ''' The steps run in this order. First, a main counterparty is required. Next, the document must
    ''' not be linked to another document. Then the totals and coefficients are written to the
    ''' header. Finally, the header row is committed and updated, followed by the money rows. Each
    ''' failed step returns False.
    ''' </summary>
    Public Function Αποθηκευση() As Boolean
        Try
            If _ΣυναλλασσόμενοςGUID = Guid.Empty Then Return False
        Catch ex As Exception
            Return False
        End Try

        'Επανέλεγχος 
        Try
            ' Looks for other documents whose ΣχετικήΕίσπραξηΠληρωμήΠαρGUID points at this
            ' document's id. The id is placed in the filter as a quoted string.
            Dim StrWhere As String = String.Format("ΣχετικήΕίσπραξηΠληρωμήΠαρGUID = '{0}'", _
                                                   _id.ToString)
            ' Any exception during this check is caught and ignored, and the save then continues
            ' as if no link had been found.
            Using ParastClass As New PelvaBex.ParastClass(My.Settings.evteno2ConnectionString, _
                                                             StrWhere)
                ' Even one linked document blocks the save. The message names that document's
                ' number and date.
                Select Case ParastClass.ΠληθοςΕγγραφων() >= 1
                    Case True
                        Dim ΜήνυμαΛάθους As String = _
                            String.Format("Δεν επιτρέπονται αλλαγές. Είναι συνδεδεμένο με " & _
                                          "τρόπο εξόφλησης του παραστατικού {0} - {1}", _
                                          ParastClass.Παραστατικό, _
                                          ParastClass.ΗμερομηνίαΠαραστατικού)
                        System.Windows.Forms.MessageBox.Show(ΜήνυμαΛάθους, _
                                                             "Αποθήκευση: " & Me.ΠαραστατικόTextEdit.Text, _
                                                             MessageBoxButtons.OK, _
                                                             MessageBoxIcon.Hand)
                        Return False
                    Case Else
                End Select
            End Using
        Catch ex As Exception
        End Try
        'Τέλος επανέλεγχος  

        If Not ΕνημερωθηκανΤαΣυνολαΕπικεφαλιδας() Then Return False
        If Not ΒαλεΣυντελεστεςΣτηνΕπικεφαλίδα() Then Return False

        ' The header is updated before the money rows. If the second update fails, the header
        ' changes are already written while the method reports failure.
        Try
            ΠαραστατικάBindingSource.EndEdit()
            ΠαραστατικάTableAdapter.Update(Me.Evteno2DataSet.Παραστατικά)
            ΧρήματαΚινήσειςBindingSource.EndEdit()
            ΧρήματαΚινήσειςTableAdapter.Update(Me.Evteno2DataSet.ΧρήματαΚινήσεις)
            Return True
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function

    Dim _ΟμαδαΠαραστατικων_LikeValue As String = ""
    ''' <summary>
    ''' A stored non-empty value always wins. Otherwise, with no readable id, the empty stored value
    ''' is returned. Failing that, the query runs on every read, since its result is not cached. It
    ''' returns the first four characters of the group description followed by %. For example,
    ''' ABCDEF gives ABCD%. A query error gives an empty string.
    ''' </summary>
    Public Property _ομαδαΠαραστατικων_Like() As String
        Get
            If _ΟμαδαΠαραστατικων_LikeValue <> "" Then Return _ΟμαδαΠαραστατικων_LikeValue
            If _id = Guid.Empty _
                Then Return _ΟμαδαΠαραστατικων_LikeValue

            Dim SqlString As String = ""
            Dim ΟμάδαΠαραστατικώνString As String
            SqlString &= " SELECT ΠαραστατικάΟμάδα.Περιγραφή"
            SqlString &= " FROM Παραστατικά"
            SqlString &= " INNER JOIN ΠαραστατικάΠαράμετροι ON " & _
                            "Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id "
            SqlString &= " INNER JOIN ΠαραστατικάΟμάδα ON ΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUID = ΠαραστατικάΟμάδα.id"
            SqlString &= " WHERE Παραστατικά.id = '{0}'"
            SqlString = String.Format(SqlString, CType(_id, Guid).ToString)
            Try
                ΟμάδαΠαραστατικώνString = _
                        cl_mdlExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(SqlString, False, "")
                ΟμάδαΠαραστατικώνString = Microsoft.VisualBasic.Left(ΟμάδαΠαραστατικώνString, 4) & "%"
                Return ΟμάδαΠαραστατικώνString
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal Value As String)
            _ΟμαδαΠαραστατικων_LikeValue = Value
        End Set
    End Property

    Public Property _ΗμερομηνίαΔημιουργίας() As Date
        Get
            Try
                Return CType(ΠαραστατικάBindingSource.Current("ΗμερομηνίαΔημιουργίας"), Date)
            Catch ex As Exception
                Return System.DateTime.Today
            End Try
        End Get
        Set(ByVal Value As Date)
            ' A Date that equals Nothing, which is Date.MinValue, is replaced with today. The
            ' write that follows has no handler and throws when there is no current record.
            If Not Value = Nothing Then
            Else
                Value = System.DateTime.Today
            End If
            ΠαραστατικάBindingSource.Current("ΗμερομηνίαΔημιουργίας") = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter treats an unreadable value as False. The setter has no handler, so writing with
    ''' no current record throws.
    ''' </summary>
    Public Property _ΕίναιΑκυρωμένο() As Boolean
        Get
            Try
                Return CType(ΠαραστατικάBindingSource.Current("ΕίναιΑκυρωμένο"), Boolean)
            Catch ex As Exception
                Return False
            End Try
        End Get
        Set(ByVal Value As Boolean)
            ΠαραστατικάBindingSource.Current("ΕίναιΑκυρωμένο") = Value
        End Set
    End Property

    Public Property _ΣκοπόςΔιακίνησης() As String
        Get
            Try
                Return CType(ΠαραστατικάBindingSource.Current("ΣκοπόςΔιακίνησης"), String)
            Catch ex As Exception
                Return String.Empty
            End Try
        End Get
        Set(ByVal Value As String)
            ΠαραστατικάBindingSource.Current("ΣκοπόςΔιακίνησης") = Value
        End Set
    End Property

    Public Property _ΑΠΧ_GUID() As Guid
        Get
            Try
                Return CType(ΠαραστατικάBindingSource.Current("ΑΠΧ_GUID"), Guid)
            Catch ex As Exception
                Return Guid.Empty
            End Try
        End Get
        Set(ByVal Value As Guid)
            If Value <> Guid.Empty Then
                ΠαραστατικάBindingSource.Current("ΑΠΧ_GUID") = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The document-type GUID is what the parameter lookups use to find the form number, the title
    ''' and the coefficients. Guid.Empty is never written.
    ''' </summary>
    Public Property _ΚωδικόςΠαραστατικούGUID() As Guid
        Get
            Try
                Return CType(ΠαραστατικάBindingSource.Current("ΚωδικόςΠαραστατικούGUID"), Guid)
            Catch ex As Exception
                Return Guid.Empty
            End Try
        End Get
        Set(ByVal Value As Guid)
            If Value <> Guid.Empty Then
                ΠαραστατικάBindingSource.Current("ΚωδικόςΠαραστατικούGUID") = Value
            End If
        End Set
    End Property

    Public Property _Παραστατικό() As String
        Get
            Try
                Return CType(ΠαραστατικάBindingSource.Current("Παραστατικό"), String)
            Catch ex As Exception
                Return String.Empty
            End Try
        End Get
        Set(ByVal Value As String)
            ΠαραστατικάBindingSource.Current("Παραστατικό") = Value
        End Set
    End Property

    ''' <summary>
    ''' This holds the link that the save check searches for on other documents. Guid.Empty is
    ''' ignored on write.
    ''' </summary>
    Public Property _ΣχετικήΕίσπραξηΠληρωμήΠαρGUID() As Guid
        Get
            Try
                Return CType(ΠαραστατικάBindingSource.Current("ΣχετικήΕίσπραξηΠληρωμήΠαρGUID"), Guid)
            Catch ex As Exception
                Return Guid.Empty
            End Try
        End Get
        Set(ByVal Value As Guid)
            If Value <> Guid.Empty Then
                ΠαραστατικάBindingSource.Current("ΣχετικήΕίσπραξηΠληρωμήΠαρGUID") = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other GUID setters here, this one also swallows write errors. Setting the id with
    ''' no current row therefore fails silently.
    ''' </summary>
    Public Property _id() As Guid
        Get
            Try
                Return CType(ΠαραστατικάBindingSource.Current("id"), Guid)
            Catch ex As Exception
                Return Guid.Empty
            End Try
        End Get
        Set(ByVal Value As Guid)
            If Value <> Guid.Empty Then
                Try
                    ΠαραστατικάBindingSource.Current("id") = Value
                Catch ex As Exception
                End Try
            End If
        End Set
    End Property

#End Region

End Class
