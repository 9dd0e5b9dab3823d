Imports DevExpress.XtraEditors

''' <summary>
''' The card of a transacting party over SynalClass: its main fields, a suggested code (a code ending
''' in "?"), the duplicate-code check and saving. ΣυναλGUID_fromPublic is the id of the saved party.
''' </summary>
Public Class Synal
    Inherits XtraForm

    Private ReadOnly _connStr As String
    Private ReadOnly _id As Guid
    Private ReadOnly _νέο As Boolean
    Private cl_Synal As SynalClass
    Public ΣυναλGUID_fromPublic As Guid = Guid.Empty

    Private ReadOnly Πίνακας As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .AutoScroll = True, .Padding = New Padding(8)}
    Friend WithEvents ΚωδικόςTextEdit As New TextEdit
    Friend WithEvents ΕπωνυμίαTextEdit As New TextEdit
    Friend WithEvents ΕπάγγελμαTextEdit As New TextEdit
    Friend WithEvents ΑΦΜTextEdit As New TextEdit
    Friend WithEvents ΔΟΥTextEdit As New TextEdit
    Friend WithEvents ΔιεύθυνσηTextEdit As New TextEdit
    Friend WithEvents ΠόληTextEdit As New TextEdit
    Friend WithEvents ΤΚTextEdit As New TextEdit
    Friend WithEvents ΤηλέφωνοTextEdit As New TextEdit
    Friend WithEvents emailTextEdit As New TextEdit
    Friend WithEvents ΚατηγορίαLookUpEdit As New LookUpEdit
    Friend WithEvents ΑνενεργόςCheckEdit As New CheckEdit
    Friend WithEvents ΑποθήκευσηSimpleButton As New SimpleButton With {.Text = "Αποθήκευση"}
    Friend WithEvents ΈξοδοςSimpleButton As New SimpleButton With {.Text = "Έξοδος", .DialogResult = DialogResult.Cancel}

    Public Sub New(ByVal connStr As String, ByVal id As Guid, ByVal νέο As Boolean)
        _connStr = connStr
        _id = id
        _νέο = νέο
        My.Settings("evteno2ConnectionString") = connStr
        Text = If(νέο, "Νέος συναλλασσόμενος", "Συναλλασσόμενος")
        ClientSize = New Size(520, 420)
        StartPosition = FormStartPosition.CenterParent
        Πίνακας.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 120))
        Πίνακας.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        ΑνενεργόςCheckEdit.Properties.Caption = "Ανενεργός"
        Γραμμή("Κωδικός", ΚωδικόςTextEdit) : Γραμμή("Επωνυμία", ΕπωνυμίαTextEdit) : Γραμμή("Επάγγελμα", ΕπάγγελμαTextEdit)
        Γραμμή("ΑΦΜ", ΑΦΜTextEdit) : Γραμμή("ΔΟΥ", ΔΟΥTextEdit) : Γραμμή("Διεύθυνση", ΔιεύθυνσηTextEdit)
        Γραμμή("Πόλη", ΠόληTextEdit) : Γραμμή("ΤΚ", ΤΚTextEdit) : Γραμμή("Τηλέφωνο", ΤηλέφωνοTextEdit)
        Γραμμή("e-mail", emailTextEdit) : Γραμμή("Κατηγορία", ΚατηγορίαLookUpEdit) : Γραμμή("", ΑνενεργόςCheckEdit)
        Dim κουμπιά As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 36}
        κουμπιά.Controls.AddRange(New Control() {ΈξοδοςSimpleButton, ΑποθήκευσηSimpleButton})
        Controls.Add(Πίνακας)
        Controls.Add(κουμπιά)
        CancelButton = ΈξοδοςSimpleButton
    End Sub

    Private Sub Γραμμή(ByVal ετικέτα As String, ByVal επεξεργαστής As Control)
        επεξεργαστής.Dock = DockStyle.Fill
        Πίνακας.Controls.Add(New Label With {.Text = ετικέτα, .AutoSize = True, .Anchor = AnchorStyles.Left})
        Πίνακας.Controls.Add(επεξεργαστής)
    End Sub

    Private Sub Synal_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim κατηγορίες As New evteno2DataSet.ΣυναλΚατηγορίεςDataTable
            Using ta As New evteno2DataSetTableAdapters.ΣυναλΚατηγορίεςTableAdapter
                ta.Fill(κατηγορίες)
            End Using
            ΚατηγορίαLookUpEdit.Properties.DataSource = κατηγορίες
            ΚατηγορίαLookUpEdit.Properties.ValueMember = "id"
            ΚατηγορίαLookUpEdit.Properties.DisplayMember = "Περιγραφή"
            cl_Synal = New SynalClass(_connStr, _id)
            If _νέο Then
                cl_Synal.ΝεαΕγγραφηΕναρξη()
                cl_Synal.id = _id
                ΚωδικόςTextEdit.EditValue = "?"
            Else
                ΚωδικόςTextEdit.EditValue = cl_Synal.Κωδικός
                ΕπωνυμίαTextEdit.EditValue = cl_Synal.Επωνυμία
                ΕπάγγελμαTextEdit.EditValue = cl_Synal.Επάγγελμα
                ΑΦΜTextEdit.EditValue = cl_Synal.ΑΦΜ
                ΔΟΥTextEdit.EditValue = cl_Synal.ΔΟΥ
                ΔιεύθυνσηTextEdit.EditValue = cl_Synal.Διεύθυνση
                ΠόληTextEdit.EditValue = cl_Synal.Πόλη
                ΤΚTextEdit.EditValue = cl_Synal.ΤΚ
                ΤηλέφωνοTextEdit.EditValue = cl_Synal.Τηλέφωνο
                emailTextEdit.EditValue = cl_Synal.email
                ΚατηγορίαLookUpEdit.EditValue = cl_Synal.ΚατηγορίαGUID
                ΑνενεργόςCheckEdit.Checked = cl_Synal.Ανενεργός
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Συναλλασσόμενος", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ΑποθήκευσηSimpleButton_Click(sender As Object, e As EventArgs) Handles ΑποθήκευσηSimpleButton.Click
        If Αποθηκευση() Then
            DialogResult = DialogResult.OK
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Code and name are required; a code ending in "?" becomes the next free code of its prefix, and a
    ''' code another party has is refused.
    ''' </summary>
    Private Function Αποθηκευση() As Boolean
        If cl_Synal Is Nothing Then Return False
        Dim κωδικός As String = Convert.ToString(ΚωδικόςTextEdit.EditValue).Trim
        If κωδικός = "" OrElse Convert.ToString(ΕπωνυμίαTextEdit.EditValue).Trim = "" Then
            MessageBox.Show("Ο κωδικός και η επωνυμία είναι υποχρεωτικά.", "Έλεγχος", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Using utils As New SynalClassUtils(_connStr, True)
            κωδικός = utils.ΠροτασηΚωδικου(κωδικός)
            If utils(κωδικός, _id) Then
                MessageBox.Show(String.Format("Ο κωδικός {0} υπάρχει ήδη.", κωδικός), "Έλεγχος", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        End Using
        cl_Synal.Κωδικός = κωδικός
        cl_Synal.Επωνυμία = Convert.ToString(ΕπωνυμίαTextEdit.EditValue)
        cl_Synal.Επάγγελμα = Convert.ToString(ΕπάγγελμαTextEdit.EditValue)
        cl_Synal.ΑΦΜ = Convert.ToString(ΑΦΜTextEdit.EditValue)
        cl_Synal.ΔΟΥ = Convert.ToString(ΔΟΥTextEdit.EditValue)
        cl_Synal.Διεύθυνση = Convert.ToString(ΔιεύθυνσηTextEdit.EditValue)
        cl_Synal.Πόλη = Convert.ToString(ΠόληTextEdit.EditValue)
        cl_Synal.ΤΚ = Convert.ToString(ΤΚTextEdit.EditValue)
        cl_Synal.Τηλέφωνο = Convert.ToString(ΤηλέφωνοTextEdit.EditValue)
        cl_Synal.email = Convert.ToString(emailTextEdit.EditValue)
        If TypeOf ΚατηγορίαLookUpEdit.EditValue Is Guid Then cl_Synal.ΚατηγορίαGUID = CType(ΚατηγορίαLookUpEdit.EditValue, Guid)
        cl_Synal.Ανενεργός = ΑνενεργόςCheckEdit.Checked
        If _νέο AndAlso cl_Synal.ΠληθοςΕγγραφων = 0 AndAlso Not cl_Synal.ΝεαΕγγραφηΤελος() Then Return False
        If Not cl_Synal.Αποθηκευση() Then Return False
        ΣυναλGUID_fromPublic = _id
        Return True
    End Function
End Class
