' Handles the editor and grid events of a document-entry form whose header is bound to
' ΠαραστατικάBindingSource and whose payment lines sit in GridView1. Choosing a document type
' resets the layout, fetches a new number and document name, and sets the caption. The
' counterparty lookup stores _ΣυναλλασσόμενοςGUID and loads its name and balance through
' ΦερεΣτοιχείαΣυναλλασσόμενου; the detail dialogs and ΝεοΑξιογραφο then read that GUID. Each grid
' line links to a Χρήματα record through colΧρήματαGUID. FocusedRowChanged picks which lookup
' buttons are shown, and the button handler runs the edit, create or pick flow, each writing the
' record GUID and amount back into the line.
Imports PelvaBex

Partial Public Class Par
  Inherits DevExpress.XtraEditors.XtraForm

  Private CL_wait As New FensaRo.Wait
  Private CL_Synal As ObdeLix.SynalClass

  ''' <summary>
  ''' Reads Πληρωτέο from the current bound row. Any failure on read, such as no current row or a
  ''' value that cannot convert to Decimal, returns 0. A write has no such guard.
  ''' </summary>
  Public Property _Πληρωτέο As Decimal
    Get
      Try
        Return ΠαραστατικάBindingSource.Current("Πληρωτέο")
      Catch ex As Exception
        Return 0
      End Try
    End Get
    Set(value As Decimal)
      ΠαραστατικάBindingSource.Current("Πληρωτέο") = value
    End Set
  End Property

  ''' <summary>
  ''' Same pattern as _Πληρωτέο: a failed read returns 0, which callers cannot tell apart from a
  ''' stored 0.
  ''' </summary>
  Public Property _ΣυντΧρεώσηςΣυναλ As Integer
    Get
      Try
        Return ΠαραστατικάBindingSource.Current("ΣυντΧρεώσηςΣυναλ")      'Συντελεστής
      Catch ex As Exception
        Return 0
      End Try
    End Get
    Set(value As Integer)
      ΠαραστατικάBindingSource.Current("ΣυντΧρεώσηςΣυναλ") = value
    End Set
  End Property

  Public Property _ΣυντΠίστωσηςΣυναλ As Integer
    Get
      Try
        Return ΠαραστατικάBindingSource.Current("ΣυντΠίστωσηςΣυναλ")
      Catch ex As Exception
        Return 0
      End Try
    End Get
    Set(value As Integer)
      ΠαραστατικάBindingSource.Current("ΣυντΠίστωσηςΣυναλ") = value
    End Set
  End Property

  ''' <summary>
  ''' The default layout is restored first, so items hidden for an earlier form mode show again.
  ''' Mode 0 keeps the default layout, while modes 1 and 2 hide the counterparty and balance items.
  ''' _ΚωδικόςΠαραστατικούGUID must already hold the new type, which EditValueChanging sets before
  ''' calling this.
  ''' </summary>
  Public Sub ΚωδικόςΠαραστατικούGUIDLookUpEdit_Άλλαξε(NewVal As Object)
    LayoutControl1.RestoreDefaultLayout()

    Try
      Select Case _φόρμαΧρηματοοικονομικών
        Case 0
        Case 1
          ΣυναλλασσόμενοςLayoutControlItem5.HideToCustomization()
          ΥπόλοιποLayoutControlItem4.HideToCustomization()
        Case 2
          ΣυναλλασσόμενοςLayoutControlItem5.HideToCustomization()
          ΥπόλοιποLayoutControlItem4.HideToCustomization()
      End Select
    Catch ex As Exception
      MsgBox(ex.ToString)
    End Try

    Try
      Using CL_Just As New PelvaBex.ParastClassUtils(My.Settings.evteno2ConnectionString, _ΚωδικόςΠαραστατικούGUID, _id)
        _Αριθμός = CL_Just.ΦερεΝέοςΑριθμόςΠαραστατικού(_ΚωδικόςΠαραστατικούGUID)
        _Παραστατικό = CL_Just.ΦερεΝεοΠαραστατικο(_ΚωδικόςΠαραστατικούGUID)
        ΠαραστατικάBindingSource.EndEdit()
      End Using
    Catch ex As Exception
      MsgBox(ex.ToString)
    End Try

    ' A new record gets a trailing asterisk in the caption, so a document name X is shown as X*.
    If _νέοTrue_ΜεταβολήFalse = True Then
      Text = _Παραστατικό + "*"
    Else
      Text = _Παραστατικό
    End If
  End Sub

  Private Sub ΚωδικόςΠαραστατικούGUIDLookUpEdit_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles ΚωδικόςΠαραστατικούGUIDLookUpEdit.EditValueChanging
    Try
      ' The values are compared as strings so that re-selecting the same value does nothing. If
      ' either value is Nothing, ToString throws, the message box shows the exception, and nothing
      ' is updated.
      If e.NewValue.ToString <> e.OldValue.ToString Then
        _ΚωδικόςΠαραστατικούGUID = e.NewValue
        ΚωδικόςΠαραστατικούGUIDLookUpEdit_Άλλαξε(e.NewValue)
      End If
    Catch ex As Exception
      MsgBox(ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Resolves the typed name to a counterparty GUID within the category derived from the document
  ''' group and type. A match stores the GUID, loads name and balance, commits the row and moves
  ''' focus to the lines. Guid.Empty clears the text and cancels the row's pending edit. An
  ''' exception only resets the GUID and leaves the text and row as they are.
  ''' </summary>
  Private Sub ΣυναλλασσόμενοςΕπωνυμίαButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ΣυναλλασσόμενοςΕπωνυμίαButtonEdit.ButtonClick
    Using CL_Synalλύτης As New ObdeLix.SynalClassUtils(My.Settings.evteno2ConnectionString, False)
      Try
        Dim GUIDςΣυναλ As Guid = CL_Synalλύτης.ΦερεΣυναλλασσομενοGUID(ΣυναλλασσόμενοςΕπωνυμίαButtonEdit.Text, CL_Synalλύτης.φερεΚατηγοριαΣυναλλασσομενου(_ομαδαΠαραστατικων_Like, ΚωδικόςΠαραστατικούGUIDLookUpEdit.EditValue))

        If GUIDςΣυναλ <> Guid.Empty Then
          _ΣυναλλασσόμενοςGUID = GUIDςΣυναλ
          ΦερεΣτοιχείαΣυναλλασσόμενου()

          ΠαραστατικάBindingSource.EndEdit()
          GridView1.Focus()
        Else
          ΣυναλλασσόμενοςΕπωνυμίαButtonEdit.EditValue = ""
          ΣυναλλασσόμενοςΕπωνυμίαButtonEdit.Focus()
          ΠαραστατικάBindingSource.CancelEdit()
        End If

      Catch ex As Exception
        _ΣυναλλασσόμενοςGUID = Guid.Empty
      End Try
    End Using
  End Sub

  Private Sub ΣυναλλασσόμενοςΕπωνυμίαButtonEdit_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles ΣυναλλασσόμενοςΕπωνυμίαButtonEdit.KeyDown
    ' Enter runs the same lookup as the button. It passes Nothing for sender and args, which that
    ' handler never reads.
    If e.KeyData = Keys.Enter Then
      ΣυναλλασσόμενοςΕπωνυμίαButtonEdit_ButtonClick(Nothing, Nothing)
    Else
    End If
  End Sub

  ''' <summary>
  ''' CL_Synal is rebuilt on each call from _ΣυναλλασσόμενοςGUID, so the GUID must be set first. The
  ''' typed text is replaced by the stored name.
  ''' </summary>
  Private Sub ΦερεΣτοιχείαΣυναλλασσόμενου()
    CL_Synal = New ObdeLix.SynalClass(My.Settings.evteno2ConnectionString.ToString, _ΣυναλλασσόμενοςGUID)
    ΣυναλλασσόμενοςΕπωνυμίαButtonEdit.EditValue = CL_Synal.Επωνυμία
    Using CL_Synalλύτης As New ObdeLix.SynalClassUtils(My.Settings.evteno2ConnectionString, False)
      ΥπόλοιποTextEdit.EditValue = CL_Synalλύτης.Υπολοιπο(_ΣυναλλασσόμενοςGUID)
    End Using
  End Sub

  Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
    ' Every new line gets its own fresh id before the user types into it.
    GridView1.SetFocusedRowCellValue("id", Guid.NewGuid)
  End Sub

  Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
    Try
      ' A missing amount defaults to 0, and if the check itself throws, 0 is written anyway.
      If GridView1.GetFocusedRowCellValue(colΑξία) = Nothing Then : GridView1.SetFocusedRowCellValue(colΑξία, 0) : End If
    Catch ex As Exception
      GridView1.SetFocusedRowCellValue(colΑξία, 0)
    End Try
  End Sub

  Private Sub ΓενικάΣτοιχείαPictureEdit_Click(sender As Object, e As EventArgs) Handles ΓενικάΣτοιχείαPictureEdit.Click
    ' Because the dialog is modal, Κλεισε runs only after it has closed.
    CL_wait.Εμφανισε()

    With New ObdeLix.Synal(My.Settings.evteno2ConnectionString.ToString, _ΣυναλλασσόμενοςGUID, False)
      .ShowDialog()
      .Dispose()
    End With

    CL_wait.Κλεισε()
  End Sub

  Private Sub ΟικονομικάΣτοιχείαPictureEdit_Click(sender As Object, e As EventArgs) Handles ΟικονομικάΣτοιχείαPictureEdit.Click
    CL_wait.Εμφανισε()

    ' The child window is non-modal, so Κλεισε runs right after Show, and the window is not
    ' disposed here.
    With New ObdeLix.SynalKinisi(My.Settings.evteno2ConnectionString.ToString, _ΣυναλλασσόμενοςGUID)
      .MdiParent = Me.MdiParent
      .Show()
    End With

    CL_wait.Κλεισε()
  End Sub

  Private Sub ΕκτύπωσηToolStripButton_Click(sender As Object, e As EventArgs) Handles ΕκτύπωσηToolStripButton.Click

    ΑποθηκευσηΠατηθηκεΚουμπι()
    ' The save routine runs before this, so printing by _id follows it. A False result only shows
    ' a message.
    Using ΕξωτΕιδ As New FensaRo.RepX(My.Settings.evteno2ConnectionString, FensaRo.RepX.ενοτηταΦορμων.Παραστατικά)
      If Not ΕξωτΕιδ.ΕκτυπωσηΠαραστατικου(_id, False) Then : MsgBox("Δεν εκτυπώθηκε") : End If
    End Using
  End Sub

  Private Sub GridView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
    ' A line with a non-empty Χρήματα GUID is linked. Its amount is locked, ids 0 and 2 are
    ' filtered out, and only button 1 is shown. An unlinked line keeps an editable amount, shows
    ' only ids 0 and 2, and shows buttons 2 and 3.
    Dim CurFocRowHasGUIDχρήματα As Guid? = Nothing

    Try
      ' A cell value that cannot convert to Guid? counts as Guid.Empty, which means unlinked.
      CurFocRowHasGUIDχρήματα = GridView1.GetFocusedRowCellValue(colΧρήματαGUID)
    Catch ex As Exception
      CurFocRowHasGUIDχρήματα = Guid.Empty
    End Try

    If CurFocRowHasGUIDχρήματα.HasValue And CurFocRowHasGUIDχρήματα <> Guid.Empty Then
      Me.GridView1.Columns("Αξία").OptionsColumn.AllowEdit = False
      ΕπιλογεςΓιαΕπιταγηBindingSource.Filter = "id <> 0 and id <> 2"
      Me.RepositoryItemLookUpEdit_Αριθμός.Buttons(1).Visible = True   'Μεταβολή
      Me.RepositoryItemLookUpEdit_Αριθμός.Buttons(2).Visible = False  'Διαγραφή
      Me.RepositoryItemLookUpEdit_Αριθμός.Buttons(3).Visible = False  'Αποθηκευμένες
    Else
      Me.GridView1.Columns("Αξία").OptionsColumn.AllowEdit = True
      ΕπιλογεςΓιαΕπιταγηBindingSource.Filter = "id = 0 or id = 2"
      Me.RepositoryItemLookUpEdit_Αριθμός.Buttons(1).Visible = False
      Me.RepositoryItemLookUpEdit_Αριθμός.Buttons(2).Visible = True
      Me.RepositoryItemLookUpEdit_Αριθμός.Buttons(3).Visible = True
    End If
  End Sub

  Private Sub ΜεταβοληΑξιογραφου()
    ' Opens the linked record. On OK the id is written back, and the amount only when it differs
    ' from the dialog's value. Any failure sets the amount to 0.
    Using frmΕπιταγή As New Επιταγή(My.Settings.evteno2ConnectionString, GridView1.GetFocusedRowCellValue(colΧρήματαGUID))
      With frmΕπιταγή
        .ShowDialog()
        If .DialogResult = Windows.Forms.DialogResult.OK Then
          Try
            GridView1.SetFocusedRowCellValue(colΧρήματαGUID, ._id)
            If GridView1.GetFocusedRowCellValue(colΑξία) <> .ΑξίαSpinEdit.EditValue Then
              GridView1.SetFocusedRowCellValue(colΑξία, .ΑξίαSpinEdit.EditValue)
            End If
          Catch ex As Exception
            GridView1.SetFocusedRowCellValue(colΑξία, 0)
          End Try
        End If
        .Dispose()
      End With
    End Using
  End Sub

  ''' <summary>
  ''' The first three characters of the group pick the mode. 310 gives mode 1 with the current
  ''' counterparty, and 311 gives mode 2 with GUIDΣυναλΕμείς. Any other prefix leaves mode 0 and
  ''' Guid.Empty, since an Integer set to Nothing is 0.
  ''' </summary>
  Private Sub ΝεοΑξιογραφο()
    Dim ΣυναλλασσόμενοςGUID As Guid
    Dim idΝέου As Guid = Guid.NewGuid
    Dim τιποταΕισπραξηΠληρωμη As Integer = Nothing

    Select Case Microsoft.VisualBasic.Left(_ομαδαΠαραστατικων_Like, 3)
      Case "310" : τιποταΕισπραξηΠληρωμη = 1 : ΣυναλλασσόμενοςGUID = _ΣυναλλασσόμενοςGUID
      Case "311" : τιποταΕισπραξηΠληρωμη = 2
        Using CL_ΠαραμετροποίησηIds As New GaltaRix.appParamsClass(My.Settings.evteno2ConnectionString)
          ΣυναλλασσόμενοςGUID = CL_ΠαραμετροποίησηIds.GUIDΣυναλΕμείς
        End Using
    End Select

    Dim ΠαραμετροποίησηΠαραστατικού As Guid
    Using ΠαραμετροποίησηPar As New GaltaRix.ParamsParastClass(My.Settings.evteno2ConnectionString, _ΚωδικόςΠαραστατικούGUID)
      ' An empty settings GUID stops here with an error before any dialog opens.
      If ΠαραμετροποίησηPar.ΧρήματαΚαταστάσεις.ToString <> "" Then
        If ΠαραμετροποίησηPar.ΧρήματαΚαταστάσεις <> Guid.Empty Then
          ΠαραμετροποίησηΠαραστατικού = ΠαραμετροποίησηPar.ΧρήματαΚαταστάσεις
        Else
          MessageBox.Show("Στην παραμετροποίηση του παραστατικού δεν υπάρχει ρύθμιση για την κατάσταση αξιογράφων", "Πρόβλημα", MessageBoxButtons.OK, MessageBoxIcon.Error)
          Exit Sub
        End If
      End If
    End Using

    Using frmΕπιταγή As New Επιταγή(My.Settings.evteno2ConnectionString, idΝέου, True, τιποταΕισπραξηΠληρωμη, ΣυναλλασσόμενοςGUID, ΠαραμετροποίησηΠαραστατικού)
      With frmΕπιταγή
        .ShowDialog()
        If .DialogResult = Windows.Forms.DialogResult.OK Then
          Try
            CL_wait.Εμφανισε()
            ' The Χρήματα table is refilled before linking, so the new record is already loaded
            ' when its GUID is set on the line. UpdateCurrentRow then commits the line.
            Me.ΧρήματαTableAdapter.Fill(Me.Evteno2DataSetΕπιταγές.Χρήματα)

            GridView1.SetFocusedRowCellValue(colΧρήματαGUID, ._id)
            GridView1.SetFocusedRowCellValue(colΑξία, .ΑξίαSpinEdit.EditValue)
            GridView1.UpdateCurrentRow()
            CL_wait.Κλεισε()
          Catch ex As Exception
            ' On failure the wait is closed before the amount is reset to 0.
            CL_wait.Κλεισε()
            GridView1.SetFocusedRowCellValue(colΑξία, 0)
          End Try
        End If

        .Dispose()
      End With
    End Using


  End Sub

  Private Sub RepositoryItemLookUpEdit_Αριθμός_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpEdit_Αριθμός.ButtonClick
    Select Case e.Button.Index
      Case 1 : ΜεταβοληΑξιογραφου()
      Case 2
        ' Button 2 swaps the selected rows for one new line, which ΝεοΑξιογραφο then fills.
        GridView1.DeleteSelectedRows()
        GridView1.AddNewRow()
        ΝεοΑξιογραφο()
      Case 3
        Dim sqΔιαθέσιμα As String = My.Resources.sq_ΑξιόγραφαΔιαθέσιμαΑληκτα
        Dim ΗμερομηνίαΠαραστατικού As String
        Using ThisMDL As New FensaRo.MDL_vartypes
          ΗμερομηνίαΠαραστατικού = ThisMDL.SQL_Date(_ΗμερομηνίαΠαραστατικού)
        End Using
        ' The resource query needs placeholders {0} and {1}. {0} gets the document date in SQL
        ' form and {1} gets the fixed GUID string.
        sqΔιαθέσιμα = String.Format(sqΔιαθέσιμα, ΗμερομηνίαΠαραστατικού, "CA7E2456-3421-434C-8172-4161ADE5BA23")

        Using LOOK As New FensaRo.f_GridViewDialog(My.Settings.evteno2ConnectionString, sqΔιαθέσιμα, False, True, True)
          LOOK.ShowDialog()
          If LOOK.DialogResult = Windows.Forms.DialogResult.OK Then
            Try
              Dim idΧρήματα As Guid
              Dim Αξία As Decimal

              ' The delete and re-add happen only after OK, so cancelling the picker keeps the
              ' current line. The picked row's id and Αξία are then copied into the new line.
              GridView1.DeleteSelectedRows()
              GridView1.AddNewRow()

              idΧρήματα = LOOK.GridView1.GetFocusedRowCellValue("id")
              Αξία = LOOK.GridView1.GetFocusedRowCellValue("Αξία")

              GridView1.SetFocusedRowCellValue(colΧρήματαGUID, idΧρήματα)
              GridView1.SetFocusedRowCellValue(colΑξία, Αξία)
            Catch ex As Exception
              GridView1.SetFocusedRowCellValue(colΑξία, 0)
            End Try
          End If
        End Using
    End Select
  End Sub

  Private Sub ΔιαγραφήΓραμμήςToolStripButton_Click(sender As Object, e As System.EventArgs) Handles ΔιαγραφήΓραμμήςToolStripButton.Click
    ' No is the default button, so pressing Enter does not delete.
    If MessageBox.Show("Να διαγραφεί;", "Διαγραφή", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
      GridView1.DeleteSelectedRows()
    End If
  End Sub

End Class
