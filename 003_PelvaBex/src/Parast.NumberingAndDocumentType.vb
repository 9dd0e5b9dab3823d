' Handles how a document form gets its number, its parameter objects and its grid layout when the
' document code changes, plus a few grid, toolbar and nav bar handlers.
' ΑλλαξεΜόλιςΚωδικόΠαραστατικού drives the flow: it stores the code GUID, reloads CL_ParastParams
' and then CL_ParastParamsEpir, fills the header for a new record or refreshes an existing one,
' numbers the document if needed, and finally restores a layout XML. Numbering runs a SQL resource
' and formats the result with the code prefix. The grid handlers push the focused row's quantity
' to ΚινήσειςΕιδώνΜετασχηματισμοί, and the nav bar items finalize a document or reverse a
' finalized one.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports GaltaRix
Imports ObdeLix
Imports FensaRo

Partial Public Class Parast
  Inherits DevExpress.XtraEditors.XtraForm

  ''' <summary>
  ''' Numbers the document only while _Αριθμημένο is False. The number is fetched before the text is
  ''' built because the formatter reads _Αριθμός. Example: prefix AB and number 42 give AB000042.
  ''' Numbers over six digits are not cut, so 1234567 gives AB1234567.
  ''' </summary>
  Private Sub ΑριθμησηΔες_ΚαιΑνΠρέπει_Βάλτη()
    Try
      If Not _Αριθμημένο Then
        _Αριθμός = 0
        _Αριθμός = ΦερεΤονΣωστοΑριθμοΠαραστατικου()
        _Παραστατικό = ΦερεΤοΣωστοΚαιΜορφωποιημένοΠαραστατικο()
      End If

    Catch ex As Exception
      MsgBox(ex.ToString)
    End Try

  End Sub

  ''' <summary>
  ''' Has no As clause, so it returns Object. It yields the number from ΝέοςΑριθμόςΠαραστατικού for
  ''' the current code and _id, or 0 after showing the error if that call throws.
  ''' </summary>
  Private Function ΦερεΤονΣωστοΑριθμοΠαραστατικου()
    Try
      ΦερεΤονΣωστοΑριθμοΠαραστατικου = ΝέοςΑριθμόςΠαραστατικού(_ΚωδικόςΠαραστατικούGUID, _id)
    Catch ex As Exception
      MsgBox(ex.ToString)
      ΦερεΤονΣωστοΑριθμοΠαραστατικου = 0
    End Try
  End Function

  ''' <summary>
  ''' Joins the document code from CL_ParastParams with the number padded to at least six digits.
  ''' Any exception, such as CL_ParastParams being Nothing, shows the error and yields an empty
  ''' string.
  ''' </summary>
  Private Function ΦερεΤοΣωστοΚαιΜορφωποιημένοΠαραστατικο()
    Try
      ΦερεΤοΣωστοΚαιΜορφωποιημένοΠαραστατικο = CL_ParastParams.Κωδικός & Format(_Αριθμός, "000000")
    Catch ex As Exception
      MsgBox(ex.ToString)
      ΦερεΤοΣωστοΚαιΜορφωποιημένοΠαραστατικο = ""
    End Try
  End Function

  ''' <summary>
  ''' Copies the transactor debit and credit coefficients from CL_ParastParamsEpir into the header,
  ''' writing each field only when it differs. False is returned only after an exception has been
  ''' shown.
  ''' </summary>
  Private Function ΒαλεΣυντελεστεςΣτηνΕπικεφαλίδα() As Boolean
    Try
      If _ΣυντΧρεώσηςΣυναλ <> CL_ParastParamsEpir.ΣυναλλασΧρέωση Then _ΣυντΧρεώσηςΣυναλ = CL_ParastParamsEpir.ΣυναλλασΧρέωση
      If _ΣυντΠίστωσηςΣυναλ <> CL_ParastParamsEpir.ΣυναλλασΠίστωση Then _ΣυντΠίστωσηςΣυναλ = CL_ParastParamsEpir.ΣυναλλασΠίστωση
      Return True
    Catch ex As Exception
      MsgBox(ex.ToString)
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Βάζει τους συντελεστές και στη γραμμή
  ''' </summary>
  Private Function ΒαλεΣυντελεστεςΣτιςΓραμμες() As Boolean
    ' Working values recomputed for each row. Each field has its own Try, so a failure on one
    ' field writes 0 to that field alone and the loop goes on.
    Dim i_ΣυντΧρεώσηςΠοσότητας, i_ΣυντΠίστωσηςΠοσότητας, i_ΣυντΠοσότΠαραγγΠωλ, i_ΣυντΠοσότΠαραγγΑγο As Integer
    For i = 0 To ΚινήσειςΕιδώνBindingSource.Count - 1
      'Χρέωση Ποσότητας
      Try
        ' A positive Ποσότητα setting becomes the debit coefficient, so at most one of debit and
        ' credit is non-zero. Ποσότητα 1 gives debit 1 and credit 0, -1 gives debit 0 and credit
        ' 1, and 0 gives both 0.
        i_ΣυντΧρεώσηςΠοσότητας = 0
        If CL_ParastParamsEpir.Ποσότητα > 0 Then i_ΣυντΧρεώσηςΠοσότητας = CL_ParastParamsEpir.Ποσότητα
        ' The row is written only when its value differs (or is empty, as on a new line), so rows
        ' that already hold the coefficient are left untouched.
        If IsDBNull(ΚινήσειςΕιδώνBindingSource(i)("ΣυντΧρεώσηςΠοσότητας")) OrElse ΚινήσειςΕιδώνBindingSource(i)("ΣυντΧρεώσηςΠοσότητας") <> i_ΣυντΧρεώσηςΠοσότητας Then
          ΚινήσειςΕιδώνBindingSource(i)("ΣυντΧρεώσηςΠοσότητας") = i_ΣυντΧρεώσηςΠοσότητας
        End If
      Catch ex As Exception
        ΚινήσειςΕιδώνBindingSource(i)("ΣυντΧρεώσηςΠοσότητας") = 0
      End Try

      'Πίστωση Ποσότητας
      Try
        i_ΣυντΠίστωσηςΠοσότητας = 0
        ' Math.Abs turns a negative setting into a positive credit coefficient, so -2 is stored as
        ' 2.
        If CL_ParastParamsEpir.Ποσότητα < 0 Then i_ΣυντΠίστωσηςΠοσότητας = Math.Abs(CL_ParastParamsEpir.Ποσότητα)
        If IsDBNull(ΚινήσειςΕιδώνBindingSource(i)("ΣυντΠίστωσηςΠοσότητας")) OrElse ΚινήσειςΕιδώνBindingSource(i)("ΣυντΠίστωσηςΠοσότητας") <> i_ΣυντΠίστωσηςΠοσότητας Then
          ΚινήσειςΕιδώνBindingSource(i)("ΣυντΠίστωσηςΠοσότητας") = i_ΣυντΠίστωσηςΠοσότητας
        End If
      Catch ex As Exception
        ΚινήσειςΕιδώνBindingSource(i)("ΣυντΠίστωσηςΠοσότητας") = 0
      End Try

      'Πωλήσεων Αποθέματος Ποσότητα Παραγγελιών - Συντελεστής Ποσότητας Παραγγελιών
      Try
        ' The order-quantity coefficients are copied as they are, with no sign split.
        i_ΣυντΠοσότΠαραγγΠωλ = CL_ParastParamsEpir.ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών
        If IsDBNull(ΚινήσειςΕιδώνBindingSource(i)("ΣυντΠοσότΠαραγγΠωλ")) OrElse ΚινήσειςΕιδώνBindingSource(i)("ΣυντΠοσότΠαραγγΠωλ") <> i_ΣυντΠοσότΠαραγγΠωλ Then
          ΚινήσειςΕιδώνBindingSource(i)("ΣυντΠοσότΠαραγγΠωλ") = i_ΣυντΠοσότΠαραγγΠωλ
        End If
      Catch ex As Exception
        ΚινήσειςΕιδώνBindingSource(i)("ΣυντΠοσότΠαραγγΠωλ") = 0
      End Try

      'Αγορών Αποθέματος Ποσότητα Παραγγελιών - Συντελεστής Ποσότητας Παραγγελιών
      Try
        i_ΣυντΠοσότΠαραγγΑγο = CL_ParastParamsEpir.ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών
        If IsDBNull(ΚινήσειςΕιδώνBindingSource(i)("ΣυντΠοσότΠαραγγΑγο")) OrElse ΚινήσειςΕιδώνBindingSource(i)("ΣυντΠοσότΠαραγγΑγο") <> i_ΣυντΠοσότΠαραγγΑγο Then
          ΚινήσειςΕιδώνBindingSource(i)("ΣυντΠοσότΠαραγγΑγο") = i_ΣυντΠοσότΠαραγγΑγο
        End If
      Catch ex As Exception
        ΚινήσειςΕιδώνBindingSource(i)("ΣυντΠοσότΠαραγγΑγο") = 0
      End Try
    Next
    ' Each failure is handled inside the loop, so the shown code has no path that returns False.
    Return True
  End Function

  ''' <summary>
  ''' Stamps every line with the header's warehouse GUID _ΑΠΧ_GUID, touching only rows whose value
  ''' is null or different. A row that throws gets Guid.Empty.
  ''' </summary>
  Private Sub ΒαλεΑποθήκηΣτιςΓραμμες()
    For i = 0 To ΚινήσειςΕιδώνBindingSource.Count - 1
      Try
        If IsDBNull(ΚινήσειςΕιδώνBindingSource(i)("ΑΠΧ_GUID")) Then
          ΚινήσειςΕιδώνBindingSource(i)("ΑΠΧ_GUID") = _ΑΠΧ_GUID
        Else
          If CType(ΚινήσειςΕιδώνBindingSource(i)("ΑΠΧ_GUID"), Guid) <> _ΑΠΧ_GUID Then
            ΚινήσειςΕιδώνBindingSource(i)("ΑΠΧ_GUID") = _ΑΠΧ_GUID
          End If
        End If
      Catch ex As Exception
        ΚινήσειςΕιδώνBindingSource(i)("ΑΠΧ_GUID") = Guid.Empty
      End Try
    Next
  End Sub

  ''' <summary>
  ''' Disposes the current parameter objects before replacing them. Each dispose has its own Try, so
  ''' one failure does not stop the other.
  ''' </summary>
  Private Sub Φερε_ParastParamsCL_και_ParastParamsEpirCL(ByVal ΚωδΠαρGUID As Guid)
    Try
      If Not IsNothing(CL_ParastParams) Then CL_ParastParams.Dispose()
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
    Try
      If Not IsNothing(CL_ParastParamsEpir) Then CL_ParastParamsEpir.Dispose()
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
    Try : CL_ParastParams = New ParamsParastClass(My.Settings.evteno2ConnectionString, ΚωδΠαρGUID) : Catch ex As Exception : MsgBox(ex.ToString) : End Try
    ' CL_ParastParamsEpir is built from CL_ParastParams.ΕπιρεάζειGUID, so it must be created after
    ' CL_ParastParams.
    Try : CL_ParastParamsEpir = New ParamsParastEpirClass(My.Settings.evteno2ConnectionString, CL_ParastParams.ΕπιρεάζειGUID) : Catch ex As Exception : MsgBox(ex.ToString) : End Try
  End Sub
  ''' <summary>
  ''' The parameter objects are reloaded even when the code GUID has not changed.
  ''' </summary>
  Private Sub ΑλλαξεΜόλιςΚωδικόΠαραστατικού(ByVal ΚωδΠαρGUID As Guid)
    If _ΚωδικόςΠαραστατικούGUID <> ΚωδΠαρGUID Then
      _ΚωδικόςΠαραστατικούGUID = ΚωδΠαρGUID
    End If
    Φερε_ParastParamsCL_και_ParastParamsEpirCL(ΚωδΠαρGUID)
    Try
      ' Auto-numbered documents take the number and date editors out of the tab order.
      If CL_ParastParams.ΑυτόματηΑρίθμηση Then
        'Αν αυτόματηαρίθμηση πρέπει να κάνει skip και να μην μπορεί να τη πειράξει ο χειριστής
        ΠαραστατικόTextEdit.TabStop = False
        ΗμερομηνίαΠαραστατικούDateEdit.TabStop = False
      Else
        ΠαραστατικόTextEdit.TabStop = True
        ΗμερομηνίαΠαραστατικούDateEdit.TabStop = True
      End If
      ' After the Select, ΠαραστατικάBindingSource.EndEdit commits the field changes. An exception
      ' anywhere skips that commit, but the layout is still applied afterwards.
      Select Case _νεαΜεταβοληΠροβολη
        ' A new record gets today's dates and cleared print, lock and cancel flags. Its pending
        ' flag comes from the code's settings.
        Case νεαΜεταβοληΠροβολη.νεαΕγγραφη
          _ΗμερομηνίαΠαραστατικού = Date.Today
          _ΗμερομηνίαΕναρξηςΑποστολής = ΦερεΤηνΣωστήΗμερομηνιαΑποστολήςΠαραλαβής()
          _ΗμερομηνίαΔημιουργίας = Date.Today
          _ΩραΑποστολής = Date.Now
          _Εκτυπωμένο = False
          _Κλειδωμένο = False
          ' _Αριθμημένο is cleared before ΑριθμησηΔες_ΚαιΑνΠρέπει_Βάλτη, so a new record is always
          ' numbered. In Case Else, a record is numbered only if it has no number yet.
          _Αριθμημένο = False
          _ΣεΕκκρεμότητα = CL_ParastParams.Εκκρεμότητα
          _ΕίναιΑκυρωμένο = False

          ΑριθμησηΔες_ΚαιΑνΠρέπει_Βάλτη()

          _ΣκοπόςΔιακίνησης = CL_ParastParams.ΣκοπόςΔιακίνησης

          _ΑΠΧ_GUID = CL_ParastParams.ΑΠΧ_GUID
          ' When ΙσωςΤοποθετησηΣυναλλασσομενουΕμεις returns False, the transactor falls back to
          ' the code's retail customer GUID.
          If Not ΙσωςΤοποθετησηΣυναλλασσομενουΕμεις() Then
            _ΣυναλλασσόμενοςGUID = CL_ParastParams.ΠελάτηςΛιανικήςGUID
          End If

          _ΣυντΧρεώσηςΣυναλ = CL_ParastParamsEpir.ΣυναλλασΧρέωση
          _ΣυντΠίστωσηςΣυναλ = CL_ParastParamsEpir.ΣυναλλασΠίστωση
          'Αν βρέθηκε ΦΠΑ από το Συναλλασόμενο κέρδισε
          Try
            ' When CL_synal exists, its VAT category is taken. Errors reading it are ignored and
            ' leave _ΚατηγορίαΦΠΑGUID unchanged.
            If Not CL_synal Is Nothing Then
              _ΚατηγορίαΦΠΑGUID = CL_synal.ΚατηγορίαΦΠΑGUID
            End If
          Catch ex As Exception
          End Try

          _flag3_Μηδενισμος_ΓιαΦυσΑπ = False   'Για Να Αποφασίσω αν δικαίωμα μηδενισμού αποθηκών γίνεται να περνάει πάνω από 1 φορά.

        ' Existing records keep their dates and flags. Only numbering, the header coefficients and
        ' the transactor fallback are refreshed.
        Case Else

          ΑριθμησηΔες_ΚαιΑνΠρέπει_Βάλτη()

          ΒαλεΣυντελεστεςΣτηνΕπικεφαλίδα()

          If Not ΙσωςΤοποθετησηΣυναλλασσομενουΕμεις() Then
            _ΣυναλλασσόμενοςGUID = CL_ParastParams.ΠελάτηςΛιανικήςGUID
          End If

      End Select

      ΠαραστατικάBindingSource.EndEdit()
    Catch ex As Exception
      MsgBox(ex.ToString)
    End Try
    ΑλλαξεΜόλιςΚωδικόΠαραστατικούExtracted_layouts()
  End Sub

  ''' <summary>
  ''' Picks a layout resource by the first three characters of ΟμαδαΠαραστατικων_Like, overwrites
  ''' tmp.xml next to the executable with it, and restores LayoutControl1 from that file. The
  ''' options dock panel is hidden first and is shown again only in the linked-code inventory case.
  ''' </summary>
  Private Sub ΑλλαξεΜόλιςΚωδικόΠαραστατικούExtracted_layouts()
    ΕπιλογέςDockPanel.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
    Try
      Dim sPath As String = My.Application.Info.DirectoryPath & "\" & "tmp.xml"
      ' Group 315 has three variants, and each one also sets the visible grid columns. A linked
      ' document code gives the inventory layout. Otherwise, an Epir that affects acquisitions
      ' gives the opening-inventory layout, and anything else gives the corrective layout.
      Select Case Strings.Left(ΟμαδαΠαραστατικων_Like, 3)
        Case "315"  'Απογραφής
          ' With CL_ParastParams Nothing, no resource is written, so the restore reads whatever
          ' tmp.xml is already on disk.
          If Not CL_ParastParams Is Nothing Then
            If Guid.Parse(CL_ParastParams.ΣυνδεδεμένοςΚωδΠαραστGUID.ToString) <> Guid.Empty Then 'Νεο κόλημα 20151104
              Try
                My.Computer.FileSystem.WriteAllText(sPath, My.Resources.apografes, False, System.Text.Encoding.UTF8)
                Δειξε_η_κρυψεΣτηλες(ΔειξεΣτηλεςΓραμμων.ΑπογραφωνΑποθηκης)
                ΕμφάνισηΤου_ΕπιλογέςDockPanel_γιαΦυσικήΑπογραφή()
              Catch ex As Exception
                MsgBox(ex.ToString)
              End Try

            ElseIf CL_ParastParamsEpir.ΕπιρεάζειΚτήσεις Then
              Try
                My.Computer.FileSystem.WriteAllText(sPath, My.Resources.apografesEnarjhs, False, System.Text.Encoding.UTF8)
                Δειξε_η_κρυψεΣτηλες(ΔειξεΣτηλεςΓραμμων.ΑπογραφωνΕναρξηςΑποθηκης)
              Catch ex As Exception
                MsgBox(ex.ToString)
              End Try
            Else
              ' This branch has no inner Try, so a write failure falls to the outer Catch and the
              ' restore is skipped.
              My.Computer.FileSystem.WriteAllText(sPath, My.Resources.diorthotikes, False, System.Text.Encoding.UTF8)
              Δειξε_η_κρυψεΣτηλες(ΔειξεΣτηλεςΓραμμων.ΔιορθωτικωνΑποθηκης)
            End If
          End If
        Case Else
          My.Computer.FileSystem.WriteAllText(sPath, My.Resources.timologia, False, System.Text.Encoding.UTF8)
      End Select
      LayoutControl1.RestoreLayoutFromXml(sPath)
    Catch ex As Exception
      MsgBox(ex.ToString)
    End Try
  End Sub

#Region "Δευτερεύουσες Άλλαξε Μόλις Κωδικός Παραστατικού"
  ''' <summary>
  ''' Fills the resource SQL by plain text replacement, then returns the first value of the result.
  ''' Any exception, including a non-numeric result, yields 1.
  ''' </summary>
  Private Function ΝέοςΑριθμόςΠαραστατικού(ByVal ΚωδικόςΠαραστατικούGUID As Guid, ByVal Εκτός_idΤρέχοντοςΠαραστ As Guid) As Integer
    Try
      Dim txt As String = ""
      ' In VB a Guid compared with Nothing is compared with Guid.Empty, so an empty _id takes this
      ' branch. Both branches load the same resource, and only the second also fills @ΤρέχονIDΠαρ.
      If Εκτός_idΤρέχοντοςΠαραστ = Nothing Then
        txt = My.Resources.ΝέοςΑριθμόςΠαραστατικούΧωρίςΤοΤρέχωνIDΠαρ
        txt = txt.Replace("@ΠαρΚωδGUID", ΚωδικόςΠαραστατικούGUID.ToString)
      Else
        txt = My.Resources.ΝέοςΑριθμόςΠαραστατικούΧωρίςΤοΤρέχωνIDΠαρ
        txt = txt.Replace("@ΠαρΚωδGUID", ΚωδικόςΠαραστατικούGUID.ToString)
        txt = txt.Replace("@ΤρέχονIDΠαρ", Εκτός_idΤρέχοντοςΠαραστ.ToString)
      End If
      Dim i_Αριθμός As Integer = CL_ExecuteSQL.SQLExecuteFromStringReturnFirstValueOrError(My.Settings.evteno2ConnectionString.ToString, txt, True, "Error")
      Return i_Αριθμός
    Catch ex As Exception
      Return 1
    End Try
  End Function

#End Region

  ''' <summary>
  ''' Asks KinEidClassUtils for a quantity based on the focused row's id and current quantity. Only
  ''' when it differs is the cell set and the row posted, which raises GridView1_RowUpdated and
  ''' saves the quantity.
  ''' </summary>
  Private Sub ΑπόToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ΑπόToolStripMenuItem.Click

    Using K_Utils As New KinEidClassUtils(My.Settings.evteno2ConnectionString)
      Dim currPosotita As Decimal = GridView1.GetFocusedRowCellValue("Ποσότητα")
      Dim currΔιαδρομηΜετασχηματισμουΑπό As Decimal = K_Utils.ΦερεΔιαδρομηΜετασχηματισμουΑπό(GridView1.GetFocusedRowCellValue("id"), currPosotita)
      If currPosotita <> currΔιαδρομηΜετασχηματισμουΑπό Then
        GridView1.SetFocusedRowCellValue("Ποσότητα", currΔιαδρομηΜετασχηματισμουΑπό)
        GridView1.UpdateCurrentRow()
      End If
    End Using
  End Sub

  ''' <summary>
  ''' Any value returned by ΦερεΔιαδρομηΜετασχηματισμουΣε is not used here.
  ''' </summary>
  Private Sub ΣεToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ΣεToolStripMenuItem.Click
    Using K_Utils As New KinEidClassUtils(My.Settings.evteno2ConnectionString)
      K_Utils.ΦερεΔιαδρομηΜετασχηματισμουΣε(GridView1.GetFocusedRowCellValue("id"))
    End Using
  End Sub

  ''' <summary>
  ''' Writes the focused row's quantity into every ΚινήσειςΕιδώνΜετασχηματισμοί row whose
  ''' ΣεΚινήσειςΕιδώνGUID equals the focused row's id. It reads the focused row, not e.Row.
  ''' </summary>
  Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
    Try
      Dim sqltxt As String = "UPDATE ΚινήσειςΕιδώνΜετασχηματισμοί SET Ποσότητα = {0} WHERE   (ΣεΚινήσειςΕιδώνGUID = '{1}')"
      ' InvariantCulture keeps a dot as the decimal separator in the SQL text, so 2.5 stays 2.5
      ' instead of the 2,5 a Greek culture would print.
      sqltxt = String.Format(System.Globalization.CultureInfo.InvariantCulture, sqltxt, GridView1.GetFocusedRowCellValue(colΠοσότητα), GridView1.GetFocusedRowCellValue(colid))
      CL_ExecuteSQL.SQLExecuteFromString(My.Settings.evteno2ConnectionString, sqltxt, False)
    Catch ex As Exception
      MsgBox(ex.ToString)
    End Try

  End Sub

  Private Sub RepositoryItemButtonEditΠοσότητα_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditΠοσότητα.ButtonPressed
    ' Only the editor's first button runs the same recalculation as the Από menu item.
    If e.Button.Index = 0 Then
      ΑπόToolStripMenuItem_Click(Nothing, Nothing)
    End If
  End Sub

  ''' <summary>
  ''' ΙσωςΝαΑποθηκευσω(True) runs before ΕκτύπωσηΠαραστατικού, so any save happens before printing.
  ''' </summary>
  Private Sub ΕκτύπωσηToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΕκτύπωσηToolStripButton.Click
    ΙσωςΝαΑποθηκευσω(True)
    ΕκτύπωσηΠαραστατικού()
  End Sub
  ''' <summary>
  ''' Finalizes only if νεοΠαραστατικοΔιαφορων returns True. _ΣεΕκκρεμότητα is cleared before
  ''' ΑποθηκευσηΠατηθηκεΚουμπι, so the document is saved as no longer pending, and then the form
  ''' closes.
  ''' </summary>
  Private Sub ΟριστικοποίησηNavBarItem_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles ΟριστικοποίησηNavBarItem.LinkClicked
    ΕνημερωσηΑριθμου1ΜεΤοΥπολοιποΕίδους(False)
    If νεοΠαραστατικοΔιαφορων() Then
      _ΣεΕκκρεμότητα = False
      ΕμφάνισηΤου_ΕπιλογέςDockPanel_γιαΦυσικήΑπογραφή()
      ΑποθηκευσηΠατηθηκεΚουμπι(False)
      Me.Close()
    End If
  End Sub
  Private Sub ΑναίρεσηNavBarItem_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles ΑναίρεσηNavBarItem.LinkClicked
    ' The default button is No, so pressing Enter cancels the undo.
    If MessageBox.Show("Θέλετε να αναιρεθεί η οριστικοποιημένη απογραφή;", "Ερώτηση", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
      Exit Sub
    End If
    ' Stays False if the delete throws, which stops the rest of the undo.
    Dim Διαγραφή_Ημερολογίου_ΕπαφήςGUID_απόΠαραστατικό As Boolean = False
    ' Deletes the document linked through the current header row's ΣυνδεδεμένοΠαραστGUID.
    Using K_Parast As New ParastClassUtils(My.Settings.evteno2ConnectionString)
      Try : Διαγραφή_Ημερολογίου_ΕπαφήςGUID_απόΠαραστατικό = K_Parast.ΔιαγραφηΠαραστατικου(ΠαραστατικάBindingSource.Current("ΣυνδεδεμένοΠαραστGUID")) : Catch ex As Exception : MsgBox(ex.ToString) : End Try
    End Using
    If Διαγραφή_Ημερολογίου_ΕπαφήςGUID_απόΠαραστατικό Then
      ' After the linked document is deleted, this document is marked pending again in the
      ' database by _id. The form closes only if that update succeeds.
      Dim sqltxt As String = String.Format("Update Παραστατικά set ΣεΕκκρεμότητα = 1 where id = '{0}'", _id.ToString)
      If CL_ExecuteSQL.SQLExecuteFromString(My.Settings.evteno2ConnectionString, sqltxt, True) Then
        Me.Close()
      End If
    End If
  End Sub

End Class
