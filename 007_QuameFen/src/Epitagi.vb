Imports DevExpress.XtraEditors

''' <summary>
''' A security (cheque, bill) over xrhmataClass: number, bank, issue and due dates, value, issuer and
''' kind. A new one gets its receipt/payment kind, issuer and state from the document that creates it.
''' OK after saving; _id is the security's id.
''' </summary>
Public Class Επιταγή
    Inherits XtraForm

    ''' <summary>
    ''' The connection string serves the bank list, the document kinds and the xrhmataClass record.
    ''' </summary>
    Private ReadOnly _connStr As String
    ''' <summary>
    ''' Public so that a caller can read the security's id after the dialog returns OK; for a new
    ''' security it is the id the caller passed in.
    ''' </summary>
    Public _id As Guid
    Private ReadOnly _νέο As Boolean
    ''' <summary>
    ''' This field and the two after it are used only when a new security is made in Επιταγή_Load;
    ''' the one-argument constructor leaves them at 0 and Guid.Empty.
    ''' </summary>
    Private ReadOnly _τιποταΕισπραξηΠληρωμη As Integer
    Private ReadOnly _εκδότηςGUID As Guid
    Private ReadOnly _κατάστασηGUID As Guid
    ''' <summary>
    ''' Created in Επιταγή_Load and Nothing until then, so saving does nothing if loading failed
    ''' before this was set.
    ''' </summary>
    Private cl_Χρήματα As xrhmataClass

    ''' <summary>
    ''' Two columns: Γραμμή adds a label and then its editor, so each pair fills one row.
    ''' </summary>
    Private ReadOnly Πίνακας As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .Padding = New Padding(8)}
    Friend WithEvents ΑριθμόςTextEdit As New TextEdit
    Friend WithEvents ΤράπεζαLookUpEdit As New LookUpEdit
    Friend WithEvents ΕίδοςLookUpEdit As New LookUpEdit
    Friend WithEvents ΗμερομηνίαΕκδοσηςDateEdit As New DateEdit
    Friend WithEvents ΗμερομηνίαΛήξηςDateEdit As New DateEdit
    ''' <summary>
    ''' Friend, so a caller can read the saved amount from this editor after OK.
    ''' </summary>
    Friend WithEvents ΑξίαSpinEdit As New SpinEdit
    Friend WithEvents ΣτοιχείαΕκδότηMemoEdit As New MemoEdit
    Friend WithEvents ΑποθήκευσηSimpleButton As New SimpleButton With {.Text = "Αποθήκευση"}
    ''' <summary>
    ''' Its DialogResult closes the modal dialog as Cancel without going through the save handler.
    ''' </summary>
    Friend WithEvents ΈξοδοςSimpleButton As New SimpleButton With {.Text = "Έξοδος", .DialogResult = DialogResult.Cancel}

    Public Sub New(ByVal connStr As String, ByVal id As Guid)
        Me.New(connStr, id, False, 0, Guid.Empty, Guid.Empty)
    End Sub

    ''' <summary>
    ''' νέο picks between starting a new record and showing an existing one in Επιταγή_Load.
    ''' </summary>
    Public Sub New(ByVal connStr As String, ByVal id As Guid, ByVal νέο As Boolean, ByVal τιποταΕισπραξηΠληρωμη As Integer, ByVal εκδότηςGUID As Guid, ByVal κατάστασηGUID As Guid)
        _connStr = connStr
        _id = id
        _νέο = νέο
        _τιποταΕισπραξηΠληρωμη = τιποταΕισπραξηΠληρωμη
        _εκδότηςGUID = εκδότηςGUID
        _κατάστασηGUID = κατάστασηGUID
        Text = If(νέο, "Νέο αξιόγραφο", "Αξιόγραφο")
        ClientSize = New Size(480, 330)
        StartPosition = FormStartPosition.CenterParent
        Πίνακας.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 130))
        Πίνακας.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        Γραμμή("Αριθμός", ΑριθμόςTextEdit) : Γραμμή("Τράπεζα", ΤράπεζαLookUpEdit) : Γραμμή("Είδος", ΕίδοςLookUpEdit)
        Γραμμή("Ημερομηνία έκδοσης", ΗμερομηνίαΕκδοσηςDateEdit) : Γραμμή("Ημερομηνία λήξης", ΗμερομηνίαΛήξηςDateEdit)
        Γραμμή("Αξία", ΑξίαSpinEdit) : Γραμμή("Στοιχεία εκδότη", ΣτοιχείαΕκδότηMemoEdit)
        ' Right to left, the first button added, Έξοδος, sits at the right edge with Αποθήκευση to
        ' its left.
        Dim κουμπιά As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 36}
        κουμπιά.Controls.AddRange(New Control() {ΈξοδοςSimpleButton, ΑποθήκευσηSimpleButton})
        ' Docked controls lay out from the last added, so the bottom button strip takes its height
        ' first and the table fills what remains.
        Controls.Add(Πίνακας)
        Controls.Add(κουμπιά)
        CancelButton = ΈξοδοςSimpleButton
    End Sub

    Private Sub Γραμμή(ByVal ετικέτα As String, ByVal επεξεργαστής As Control)
        επεξεργαστής.Dock = DockStyle.Fill
        Πίνακας.Controls.Add(New Label With {.Text = ετικέτα, .AutoSize = True, .Anchor = AnchorStyles.Left})
        Πίνακας.Controls.Add(επεξεργαστής)
    End Sub

    Private Sub Επιταγή_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' A failed query gives Nothing, which leaves the bank list without data but does not
            ' stop the load.
            Using ds As DataSet = New FensaRo.MdlExecuteSQL(_connStr).SelectRows_ToDataset_ΜεΕνανΠίνακα("SELECT id, Περιγραφή FROM Τράπεζες ORDER BY Περιγραφή")
                ' The list gets a copy of the table, independent of the DataSet disposed at End
                ' Using.
                If ds IsNot Nothing Then ΤράπεζαLookUpEdit.Properties.DataSource = ds.Tables(0).Copy
            End Using
            ΤράπεζαLookUpEdit.Properties.ValueMember = "id"
            ΤράπεζαLookUpEdit.Properties.DisplayMember = "Περιγραφή"
            Dim είδη As New evteno2DataSetΕπιταγές.ΧρήματαΕίδηDataTable
            Using ta As New evteno2DataSetΕπιταγέςTableAdapters.ΧρήματαΕίδηTableAdapter
                ta.Fill(είδη)
            End Using
            ΕίδοςLookUpEdit.Properties.DataSource = είδη
            ΕίδοςLookUpEdit.Properties.ValueMember = "id"
            ΕίδοςLookUpEdit.Properties.DisplayMember = "Περιγραφή"
            cl_Χρήματα = New xrhmataClass(_connStr, _id)
            ' Only a new security takes its receipt/payment kind, issuer and state from the
            ' constructor; the form has no editor for them.
            If _νέο Then
                cl_Χρήματα.ΝεαΕγγραφηΕναρξη()
                ' The id is set after ΝεαΕγγραφηΕναρξη, so the record keeps the id the caller
                ' chose and later reads back through _id.
                cl_Χρήματα.id = _id
                cl_Χρήματα.ΤίποταΕίσπραξηΠληρωμή = _τιποταΕισπραξηΠληρωμη
                cl_Χρήματα.ΕκδότηςGUID = _εκδότηςGUID
                cl_Χρήματα.ΚατάστασηGUID = _κατάστασηGUID
                ΗμερομηνίαΕκδοσηςDateEdit.EditValue = Date.Today
                ΗμερομηνίαΛήξηςDateEdit.EditValue = Date.Today
                ΑξίαSpinEdit.EditValue = 0D
            Else
                ' The record gives an empty field as Guid.Empty or Date's empty value: the editors stay empty.
                ΑριθμόςTextEdit.EditValue = cl_Χρήματα.Αριθμός
                If cl_Χρήματα.ΤράπεζαςGUID <> Guid.Empty Then ΤράπεζαLookUpEdit.EditValue = cl_Χρήματα.ΤράπεζαςGUID
                If cl_Χρήματα.ΧρήματαΕίδοςGUID <> Guid.Empty Then ΕίδοςLookUpEdit.EditValue = cl_Χρήματα.ΧρήματαΕίδοςGUID
                If cl_Χρήματα.ΗμερομηνίαΕκδοσης <> Nothing Then ΗμερομηνίαΕκδοσηςDateEdit.EditValue = cl_Χρήματα.ΗμερομηνίαΕκδοσης
                If cl_Χρήματα.ΗμερομηνίαΛήξης <> Nothing Then ΗμερομηνίαΛήξηςDateEdit.EditValue = cl_Χρήματα.ΗμερομηνίαΛήξης
                ΑξίαSpinEdit.EditValue = cl_Χρήματα.Αξία
                ΣτοιχείαΕκδότηMemoEdit.EditValue = cl_Χρήματα.ΣτοιχείαΕκδότη
            End If
        Catch ex As Exception
            ' The form stays open after a load error; the editors keep whatever was filled before
            ' it.
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ΑποθήκευσηSimpleButton_Click(sender As Object, e As EventArgs) Handles ΑποθήκευσηSimpleButton.Click
        If cl_Χρήματα Is Nothing Then Exit Sub
        ' The number must be non-blank after trimming and the due date must hold a Date; an empty
        ' DateEdit holds no Date and fails this test.
        If Convert.ToString(ΑριθμόςTextEdit.EditValue).Trim = "" OrElse Not TypeOf ΗμερομηνίαΛήξηςDateEdit.EditValue Is Date Then
            MessageBox.Show("Ο αριθμός και η ημερομηνία λήξης είναι υποχρεωτικά.", "Έλεγχος", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        cl_Χρήματα.Αριθμός = Convert.ToString(ΑριθμόςTextEdit.EditValue)
        ' Bank, kind and issue date are written only when their editors hold a value, so clearing
        ' one keeps the record's earlier value.
        If TypeOf ΤράπεζαLookUpEdit.EditValue Is Guid Then cl_Χρήματα.ΤράπεζαςGUID = CType(ΤράπεζαLookUpEdit.EditValue, Guid)
        If TypeOf ΕίδοςLookUpEdit.EditValue Is Guid Then cl_Χρήματα.ΧρήματαΕίδοςGUID = CType(ΕίδοςLookUpEdit.EditValue, Guid)
        If TypeOf ΗμερομηνίαΕκδοσηςDateEdit.EditValue Is Date Then cl_Χρήματα.ΗμερομηνίαΕκδοσης = CDate(ΗμερομηνίαΕκδοσηςDateEdit.EditValue)
        cl_Χρήματα.ΗμερομηνίαΛήξης = CDate(ΗμερομηνίαΛήξηςDateEdit.EditValue)
        ' An empty amount is saved as 0.
        cl_Χρήματα.Αξία = Convert.ToDecimal(If(ΑξίαSpinEdit.EditValue, 0D))
        cl_Χρήματα.ΣτοιχείαΕκδότη = Convert.ToString(ΣτοιχείαΕκδότηMemoEdit.EditValue)
        ' For a new record whose ΠληθοςΕγγραφων is 0, ΝεαΕγγραφηΤελος must return True; otherwise
        ' the dialog stays open and nothing is saved.
        If _νέο AndAlso cl_Χρήματα.ΠληθοςΕγγραφων = 0 AndAlso Not cl_Χρήματα.ΝεαΕγγραφηΤελος() Then Exit Sub
        If cl_Χρήματα.Αποθηκευση() Then
            ' OK is returned only when Αποθηκευση reports success; a failed save leaves the dialog
            ' open.
            DialogResult = DialogResult.OK
            Close()
        End If
    End Sub
End Class
