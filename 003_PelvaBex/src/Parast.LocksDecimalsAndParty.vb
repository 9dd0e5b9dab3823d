' Manages part of the document-entry form: which line-grid columns show for each document kind,
' which editors are locked, the decimal masks on amount fields, how a counterparty is chosen, and
' the save sequence. Form fields such as _ΣυναλλασσόμενοςGUID, _ΣεΕκκρεμότητα and _Αριθμημένο are
' shared: the counterparty methods write them, and the locking and save methods read them. Saving
' runs in a fixed order. It commits the header edit, runs guard checks in turn, stamps totals,
' numbering and factors, writes the header and then the lines through the table adapters, and
' finally handles payment, printing and source-document updates. Errors are shown in a message box
' and are not rethrown.
Imports System.Data.SqlClient
Imports FensaRo
Imports TortaVex
Imports ObdeLix
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Partial Public Class Parast
   Inherits DevExpress.XtraEditors.XtraForm

   ''' <summary>
   ''' Chooses the grid column layout for the document kind. Setting VisibleIndex to -1 takes a
   ''' column out of the view while it stays in the grid, so its bound data is kept. The first two
   ''' kinds hide the price, value, discount, VAT and final-value columns. The third kind shows
   ''' price and value and hides the rest. Only the first kind also opens the options dock panel.
   ''' Any other value leaves the columns as they are.
   ''' </summary>
   Private Sub Δειξε_η_κρυψεΣτηλες(ByVal ΔειξεΣτηλεςΓραμμων As ΔειξεΣτηλεςΓραμμων)
      Select Case ΔειξεΣτηλεςΓραμμων
         Case Parast.ΔειξεΣτηλεςΓραμμων.ΑπογραφωνΑποθηκης
            GridView1.Columns("Τιμή").VisibleIndex = -1
            GridView1.Columns("Αξία").VisibleIndex = -1
            GridView1.Columns("ΠοσοστόΕκπτωσης").VisibleIndex = -1
            GridView1.Columns("ΑξίαΕκπτωσης").VisibleIndex = -1
            GridView1.Columns("ΑξίαΦΠΑ").VisibleIndex = -1
            GridView1.Columns("ΤελικήΑξία").VisibleIndex = -1
            ΕμφάνισηΤου_ΕπιλογέςDockPanel_γιαΦυσικήΑπογραφή()
         Case Parast.ΔειξεΣτηλεςΓραμμων.ΔιορθωτικωνΑποθηκης
            GridView1.Columns("Τιμή").VisibleIndex = -1
            GridView1.Columns("Αξία").VisibleIndex = -1
            GridView1.Columns("ΠοσοστόΕκπτωσης").VisibleIndex = -1
            GridView1.Columns("ΑξίαΕκπτωσης").VisibleIndex = -1
            GridView1.Columns("ΑξίαΦΠΑ").VisibleIndex = -1
            GridView1.Columns("ΤελικήΑξία").VisibleIndex = -1
         Case Parast.ΔειξεΣτηλεςΓραμμων.ΑπογραφωνΕναρξηςΑποθηκης
            GridView1.Columns("Τιμή").Visible = True
            GridView1.Columns("Αξία").Visible = True
            GridView1.Columns("ΠοσοστόΕκπτωσης").VisibleIndex = -1
            GridView1.Columns("ΑξίαΕκπτωσης").VisibleIndex = -1
            GridView1.Columns("ΑξίαΦΠΑ").VisibleIndex = -1
            GridView1.Columns("ΤελικήΑξία").VisibleIndex = -1
      End Select
   End Sub


   ''' <summary>
   ''' Looks for the first bound line in the transformation table and sets ΕιναιΑποΜετασχηματισμο
   ''' from the result, informing the user when a match exists. When there are no lines, the flag
   ''' keeps its previous value.
   ''' </summary>
   Private Sub ΕμφάνισηΚουμπιούΣτηνΠοσότητα()
      Try
         'βρίσκουμε το id του είδους
         If ΚινήσειςΕιδώνBindingSource.Count > 0 Then
            Dim id = ΚινήσειςΕιδώνBindingSource.Item(0)("id")
            ' New Guid parses id and prints it in standard GUID form before it goes into the
            ' query. An id that is not a GUID throws, and the catch shows the error.
            Dim sql = String.Format("Select count(*) from [ΚινήσειςΕιδώνΜετασχηματισμοί] where [ΣεΚινήσειςΕιδώνGUID] = '{0}'", New Guid(id.ToString()).ToString())
            Dim count As Integer = CL_ExecuteSQL.SQLExecuteFromStringReturnFirstNumericlValueOrZero(sql, False)
            'από το ποιές εγγραφές υπάρχουν στον πίνακα μετασχηματισμών εντοπίζουμε αν η παραγγελία προέρχεται από μετασχηματισμό.
            If count > 0 Then
               ΕιναιΑποΜετασχηματισμο = True
               Dim msg = "Προσοχή το παραστατικό προέρχεται από μετασχηματισμό."
               MessageBox.Show(msg, "Πληροφορία", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
               ΕιναιΑποΜετασχηματισμο = False
            End If
         End If
      Catch ex As System.Exception
         MsgBox(ex.ToString)
      End Try
   End Sub
   ''' <summary>
   ''' Sets the read-only state of the document-type, date and document editors from _Αριθμημένο.
   ''' With the flag False the editors become read-only; with it True they are editable. If reading
   ''' the field throws, the inner catch treats the value as False, which makes them read-only.
   ''' </summary>
   Private Sub ΚλείδωσεΕπειδήΕίναι_Αριθμημένο()
      Try
         'Κωδικός Παραστατικού
         'Ημερομηνία Παραστατικού
         'Παραστατικό
         Dim α_Αριθμημένο As Boolean
         Try
            α_Αριθμημένο = _Αριθμημένο
         Catch ex As System.Exception
            α_Αριθμημένο = False
         End Try

         If Not α_Αριθμημένο Then
            ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.ReadOnly = True
            ΗμερομηνίαΠαραστατικούDateEdit.Properties.ReadOnly = True
            ΠαραστατικόTextEdit.Properties.ReadOnly = True
         Else
            'Αρα ειναι αριθμημένο
            ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.ReadOnly = False
            ΗμερομηνίαΠαραστατικούDateEdit.Properties.ReadOnly = False
            ΠαραστατικόTextEdit.Properties.ReadOnly = False
         End If
      Catch ex As System.Exception
         MsgBox(ex.ToString)
      End Try
   End Sub
   Private Sub ΚλείδωσεΕπειδήΕίναι_Εκτυπωμενο()
   End Sub
   ''' <summary>
   ''' Acts only when the document type uses the pending setting and this document is not pending.
   ''' In that case it disables the editors in LayoutControl1 that match the listed types, except
   ''' the status and cancellation editors named in the second Select, which are explicitly enabled.
   ''' It also makes the lines read-only. When the condition does not hold, nothing is changed here,
   ''' so nothing is re-enabled by this method.
   ''' </summary>
   Private Sub ΚλείδωσεΕπειδήΕίναι_ΕκκρεμοτηταFalse()
      'αν είναι σε εκκρεμότητα False τότε κλείδωσε τα πάντα εείνη η εκκρεμότητα
      If CL_ParastParams.Εκκρεμότητα Then
         If Not _ΣεΕκκρεμότητα Then
            Dim controlname As String = ""
            For Each C As Control In LayoutControl1.Controls
               If C IsNot Nothing Then
                  controlname &= (C.Name.ToString + vbTab + vbTab + C.ToString + vbNewLine)
                  'είναι διαθέσιμο να αλλάξει από ακυρωμένο σε μη ακυρωμένο
                  Select Case C.ToString
                     Case "DevExpress.XtraEditors.MemoEdit"
                        GoTo Ενεργό
                     Case "DevExpress.XtraEditors.LookUpEdit"
                        GoTo Ενεργό
                     Case "DevExpress.XtraEditors.TextEdit"
                        GoTo Ενεργό
                     Case "DevExpress.XtraEditors.ButtonEdit"
                        GoTo Ενεργό
                     Case "DevExpress.XtraEditors.CheckEdit"
                        GoTo Ενεργό
                     Case "DevExpress.XtraEditors.TextEdit"
                        GoTo Ενεργό
                     Case "DevExpress.XtraEditors.DateEdit"
                        GoTo Ενεργό
                     Case "DevExpress.XtraEditors.SpinEdit"
                        GoTo Ενεργό
                     Case "DevExpress.XtraEditors.ComboBoxEdit"
                        GoTo Ενεργό
                     Case Else
                        GoTo Τέλοςσχόλιο
                  End Select
Ενεργό:        Select Case C.Name
                     Case "ΣεΕκκρεμότηταCheckEdit"
                        GoTo Ενεργό1
                     Case "ΕκτυπωμένοCheckEdit"
                        GoTo Ενεργό1
                     Case "ΚλειδωμένοCheckEdit"
                        GoTo Ενεργό1
                     Case "ΑριθμημένοCheckEdit"
                        GoTo Ενεργό1
                     Case "ΑριθμόςSpinEdit"
                        GoTo Ενεργό1
                     Case "ΕίναιΑκυρωμένοCheckEdit"
                        GoTo Ενεργό1
                     Case "ΑκυρωτικόΠαραστατικόTextEdit"
                        GoTo Ενεργό1
                     Case "ΗμερομηνίαΑκυρωτικούDateEdit"
                        GoTo Ενεργό1
                     Case "ΑριθμόςΑκυρωτικούSpinEdit"
                        GoTo Ενεργό1
                  End Select
                  C.Enabled = False
                  GoTo Τέλοςσχόλιο
Ενεργό1:          C.Enabled = True
Τέλοςσχόλιο:
               End If
            Next

            ' Grid editing is turned off and the new-item row is removed, so lines can neither be
            ' changed nor added; the three context-menu items below are also disabled.
            GridView1.OptionsBehavior.Editable = False
            GridView1.OptionsView.NewItemRowPosition = NewItemRowPosition.None

            προηγούμενεςΚινήσειςΤουΕίδουςToolStripMenuItem.Enabled = False
            διαγραφήΓραμμήςToolStripMenuItem.Enabled = False
            νεοΕιδοςToolStripMenuItem.Enabled = False
         End If
      End If
   End Sub

   ''' <summary>
   ''' Runs the lock steps in a fixed order. The numbered step sets the three header editors to
   ''' either state. The pending step runs last and can disable controls in LayoutControl1 after
   ''' that, so its lock takes effect over the numbered step.
   ''' </summary>
   Private Sub ΚλειδωματαΑπόΜεταβολή()
      ΚλείδωσεΕπειδήΕίναι_Εκτυπωμενο()
      ΚλείδωσεΕπειδήΕίναι_Αριθμημένο()
      ΚλείδωσεΕπειδήΕίναι_ΕκκρεμοτηταFalse()
   End Sub

   Private Sub Δικαιώματα()
   End Sub

#Region "ΔΕΚΑΔΙΚΑ"
   ''' <summary>
   ''' Builds masks of "n" followed by the configured decimal count, for example ΔεκαδικάΑξιών = 2
   ''' gives "n2", so 1234.5 shows as 1,234.50 under the current culture. The repository masks are
   ''' set first because the detail editors below copy their masks from them. As a result, the grid
   ''' and the editors show the same precision.
   ''' </summary>
   Private Sub Δεκαδικα()
      Try
         RepositoryItemTextEdit_Αξία.Mask.EditMask = "n" & CL_appParams.ΔεκαδικάΑξιών
         RepositoryItemTextEdit_Ποσοστο.Mask.EditMask = "n" & CL_appParams.ΔεκαδικάΠοσοστών
         RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική.Mask.EditMask = "n" & CL_appParams.ΔεκαδικάΠοσοτήτων
         RepositoryItemTextEdit_Τιμη.Mask.EditMask = "n" & CL_appParams.ΔεκαδικάΤιμών

         ' The code column gets 0 decimals and the Πλήθος summary kind. The amount columns below
         ' get their configured decimals and Άθροισμα, each with its own caption.
         CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(GridView1, "ΚωδικόςΕίδους", 0, True, "Πλήθος:", FensaRo.Grid.ΤυποςΑθροισματων.Πλήθος, False, False)
         CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(GridView1, "Ποσότητα", CL_appParams.ΔεκαδικάΠοσοτήτων, True, "Συν.Ποσότ.:", FensaRo.Grid.ΤυποςΑθροισματων.Άθροισμα, False, False)
         CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(GridView1, "ΑξίαΕκπτωσης", CL_appParams.ΔεκαδικάΑξιών, True, "Έκπτωση:", FensaRo.Grid.ΤυποςΑθροισματων.Άθροισμα, False, False)
         CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(GridView1, "Αξία", CL_appParams.ΔεκαδικάΑξιών, True, "Αξία:", FensaRo.Grid.ΤυποςΑθροισματων.Άθροισμα, False, False)
         CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(GridView1, "ΑξίαΦΠΑ", CL_appParams.ΔεκαδικάΑξιών, True, "Φ.Π.Α.:", FensaRo.Grid.ΤυποςΑθροισματων.Άθροισμα, False, False)
         CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(GridView1, "ΤελικήΑξία", CL_appParams.ΔεκαδικάΑξιών, True, "Τελική αξία:", FensaRo.Grid.ΤυποςΑθροισματων.Άθροισμα, False, False)

         ' Αριθμός1 to Αριθμός4 use quantity decimals, pass False where the columns above pass
         ' True, and have an empty caption.
         CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(GridView1, "Αριθμός1", CL_appParams.ΔεκαδικάΠοσοτήτων, False, "", FensaRo.Grid.ΤυποςΑθροισματων.Άθροισμα, False, False)
         CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(GridView1, "Αριθμός2", CL_appParams.ΔεκαδικάΠοσοτήτων, False, "", FensaRo.Grid.ΤυποςΑθροισματων.Άθροισμα, False, False)
         CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(GridView1, "Αριθμός3", CL_appParams.ΔεκαδικάΠοσοτήτων, False, "", FensaRo.Grid.ΤυποςΑθροισματων.Άθροισμα, False, False)
         CL_GridView.ΡυθμίσειςΣτήληςΑριθμού(GridView1, "Αριθμός4", CL_appParams.ΔεκαδικάΠοσοτήτων, False, "", FensaRo.Grid.ΤυποςΑθροισματων.Άθροισμα, False, False)

         ΠοσότηταTextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική.Mask.EditMask
         ΤιμήTextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Τιμη.Mask.EditMask
         ΠοσοστόΕκπτωσηςTextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Ποσοστο.Mask.EditMask
         ΑξίαΕκπτωσηςTextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Αξία.Mask.EditMask
         ΑξίαTextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Αξία.Mask.EditMask
         ΑξίαΦΠΑTextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Αξία.Mask.EditMask
         ΤελικήΑξίαTextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Αξία.Mask.EditMask
         ΠοσότηταΜονάδαΜέτρησηςTextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική.Mask.EditMask
         ΠοσοστόΕκπτ1TextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Ποσοστο.Mask.EditMask
         ΕιδικήΑξία1TextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Αξία.Mask.EditMask
         ΕιδικήΑξία2TextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Αξία.Mask.EditMask
         ΕιδικήΑξία3TextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Αξία.Mask.EditMask
         ΤιμήΜονΜέτρησηςTextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Τιμη.Mask.EditMask
         ΣυνΚαθαρόΒάροςTextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική.Mask.EditMask
         ΣυνΜικτόΒάροςTextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική.Mask.EditMask
         ΑναλογίαΜονΜέτρησηςTextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική.Mask.EditMask
         ΣυνΚαθαρόΒάροςΚιβωτίουTextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική.Mask.EditMask
         ΣυνΜικτόΒάροςΚιβωτίουTextEdit.Properties.Mask.EditMask = RepositoryItemTextEdit_Ποσότητα_ΟχιΤηνΚανονική.Mask.EditMask

      Catch ex As System.Exception
         MsgBox(ex.ToString)
      End Try

   End Sub
#End Region


   ''' <summary>
   ''' Loads the given counterparty through a new SynalClass, which replaces CL_synal, so later
   ''' reads of CL_synal see this counterparty. The name, notes and balance go into editors. The
   ''' address, payment method and VAT category go into form fields that the save path can use.
   ''' </summary>
   Private Sub ΦερεΣτοιχείαΣυναλλασσόμενουΑποΑναζητηση(ByVal ΣυναλλGUID As Guid)
      Try

         CL_synal = New SynalClass(My.Settings.evteno2ConnectionString, ΣυναλλGUID)
         If _ΣυναλλασσόμενοςGUID <> ΣυναλλGUID Then
            _ΣυναλλασσόμενοςGUID = ΣυναλλGUID
         End If
         ΕπωνυμιαButtonEdit.Text = CL_synal.Επωνυμία
         ΣχόλιαMemoEdit.Text = CL_synal.Σχόλια
         ' Address "A" and city "B" give "A B". An empty city leaves a trailing space.
         _ΔιεύθυνσηΠαράδοσης = String.Format("{0} {1}", CL_synal.Διεύθυνση, CL_synal.Πόλη)
         _ΤρόποςΠληρωμήςGUID = CL_synal.ΤρόποςΠληρωμήςGUID
         _ΚατηγορίαΦΠΑGUID = CL_synal.ΚατηγορίαΦΠΑGUID
         ΥπόλοιποTextEdit.EditValue = CL_synal.Υπόλοιπο
      Catch ex As System.Exception
         MsgBox(ex.ToString)
      End Try
   End Sub
   ''' <summary>
   ''' Button 0 searches for the typed name. Button 1 creates a new counterparty.
   ''' </summary>
   Private Sub ΣυναλλασσόμενοςGUIDButtonEdit_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ΕπωνυμιαButtonEdit.ButtonPressed
      Select Case e.Button.Index
         Case 0
            ΦερεΣυναλλασσομενοΑποΑναζητηση()
         Case 1
            ΦερεΣυναλλασσομενοΝεο()
      End Select

   End Sub
   ''' <summary>
   ''' Finds a counterparty GUID for the text in ΕπωνυμιαButtonEdit. The search is limited by the
   ''' category that φερεΚατηγοριαΣυναλλασσομενου derives from the document group and the selected
   ''' document type. The result goes to _ΣυναλλασσόμενοςGUID. Both "not found" and any exception
   ''' leave Guid.Empty, so Guid.Empty means no selection. Focus moves to the grid only when a match
   ''' is found.
   ''' </summary>
   Private Sub ΦερεΣυναλλασσομενοΑποΑναζητηση()
      Dim sqlΕυρεσηςΣυναλλασσομένου As String
      Dim _Επωνυμία = ΕπωνυμιαButtonEdit.Text
      _Επωνυμία = ΦίλτροΓιαLike(_Επωνυμία)
      _Επωνυμία = _SearchAny_new(_Επωνυμία)
      sqlΕυρεσηςΣυναλλασσομένου = SynalClassUtils.sqlΑναζήτησηςΠελάτηΑπόResources()
      sqlΕυρεσηςΣυναλλασσομένου = sqlΕυρεσηςΣυναλλασσομένου.Replace("@Επωνυμία", String.Format("'{0}'", _Επωνυμία))
      Dim _SynalClassUtils = New SynalClassUtils(My.Settings.evteno2ConnectionString, False)
      Try

         Dim _synal As System.Guid = _SynalClassUtils.ΦερεΣυναλλασσομενοGUID(ΕπωνυμιαButtonEdit.Text, _SynalClassUtils.φερεΚατηγοριαΣυναλλασσομενου(ΟμαδαΠαραστατικων_Like, ΚωδικόςΠαραστατικούGUIDLookUpEdit.EditValue))
         If _synal <> Guid.Empty Then
            _ΣυναλλασσόμενοςGUID = _synal
            GridView1.Focus()
         Else
            _ΣυναλλασσόμενοςGUID = Guid.Empty
         End If

      Catch ex As System.Exception
         _ΣυναλλασσόμενοςGUID = Guid.Empty
      Finally
         If _SynalClassUtils IsNot Nothing Then
            ' The helper is disposed in Finally, so it is released whether the lookup returns or
            ' throws.
            DirectCast(_SynalClassUtils, IDisposable).Dispose()
         End If
      End Try

   End Sub
   ''' <summary>
   ''' Opens the counterparty form with a new GUID and True. Only an OK result changes
   ''' _ΣυναλλασσόμενοςGUID, either to the returned GUID or to Guid.Empty when none was returned.
   ''' Any other result keeps the previous selection. Using disposes the form after the dialog
   ''' closes.
   ''' </summary>
   Private Sub ΦερεΣυναλλασσομενοΝεο()
      Using Frm_Συναλλ As New Synal(My.Settings.evteno2ConnectionString.ToString, Guid.NewGuid, True)
         Frm_Συναλλ.ShowDialog()
         If Frm_Συναλλ.DialogResult = Windows.Forms.DialogResult.OK Then
            If Frm_Συναλλ.ΣυναλGUID_fromPublic <> Guid.Empty Then
               _ΣυναλλασσόμενοςGUID = Frm_Συναλλ.ΣυναλGUID_fromPublic
               GridView1.Focus()
            Else
               _ΣυναλλασσόμενοςGUID = Guid.Empty
            End If
         End If
      End Using
   End Sub

   Public Function sqlΑναζήτησηςΠελάτηΑπόResources() As String
      Return SynalClassUtils.sqlΑναζήτησηςΠελάτηΑπόResources()
   End Function

   ''' <summary>
   ''' Pressing Enter in the name box runs the same search as button 0.
   ''' </summary>
   Private Sub ΣυναλλασσόμενοςGUIDButtonEdit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ΕπωνυμιαButtonEdit.KeyPress
      Select Case e.KeyChar
         Case Chr(Keys.Enter)
            ΦερεΣυναλλασσομενοΑποΑναζητηση()
      End Select
   End Sub

   ''' <summary>
   ''' Access is refused in the view-without-financial-data mode. Otherwise the counterparty form
   ''' opens modally for the current _ΣυναλλασσόμενοςGUID with False. It is disposed once it closes.
   ''' </summary>
   Private Sub ΓενικάΣτοιχείαPictureEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ΓενικάΣτοιχείαPictureEdit.Click
      If _νεαΜεταβοληΠροβολη = νεαΜεταβοληΠροβολη.προβοληΚαιΧωριςΟικονομικαΣτοιχεια Then
         MessageBox.Show("Δεν επιτρέπεται η πρόσβαση", "Πληροφορία", MessageBoxButtons.OK, MessageBoxIcon.Error)
         Exit Sub
      End If
      CL_wait.Εμφανισε()
      Dim Frm_Synal As Synal = New Synal(My.Settings.evteno2ConnectionString.ToString, _ΣυναλλασσόμενοςGUID, False)
      Frm_Synal.ShowDialog()
      Frm_Synal.Dispose()
      CL_wait.Κλεισε()
   End Sub

   ''' <summary>
   ''' Follows the same access rule as the general-details click. The movements form opens modeless
   ''' as a child of this form's MDI parent, so the method returns immediately and leaves the form
   ''' open. It does not dispose the form.
   ''' </summary>
   Private Sub ΟικονομικάΣτοιχείαPictureEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ΟικονομικάΣτοιχείαPictureEdit.Click
      If _νεαΜεταβοληΠροβολη = νεαΜεταβοληΠροβολη.προβοληΚαιΧωριςΟικονομικαΣτοιχεια Then
         MessageBox.Show("Δεν επιτρέπεται η πρόσβαση", "Πληροφορία", MessageBoxButtons.OK, MessageBoxIcon.Error)
         Exit Sub
      End If
      CL_wait.Εμφανισε()
      Dim Synal As SynalKinisi = New SynalKinisi(My.Settings.evteno2ConnectionString.ToString, _ΣυναλλασσόμενοςGUID)
      Synal.MdiParent = Me.MdiParent
      Synal.Show()
      CL_wait.Κλεισε()
   End Sub

   Private Sub ΈξοδοςToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΈξοδοςToolStripButton1.Click
      Me.Close()
   End Sub


   ''' <summary>
   ''' Runs the save chain. Each guard that fails uses Exit Try, which skips all later steps but
   ''' still reaches the final CL_wait.Κλεισε. The header edit is committed before the checks so
   ''' they see the edited values. Totals are stamped before the document check and numbering, and
   ''' the line factors come only after numbering. Passing True for δενΘελωΝαΤυπωσειΑκομα skips
   ''' printing.
   ''' </summary>
   Public Sub ΑποθηκευσηΠατηθηκεΚουμπι(ByVal δενΘελωΝαΤυπωσειΑκομα As Boolean)
      CL_wait.Εμφανισε()
      Try
         GridView1.FindFilterText = String.Empty
         'Αποθήκευση
         CL_wait.Εμφανισε("Περιμένετε...", "EndEdit", True)
         ΠαραστατικάBindingSource.EndEdit()

         '----------Έλεψος---------------
         ' το πρώτο αυτονόητο που πρέπει να αποκλειστεί είναι αν απαιτείται λογιστικοποίηση
         ' υπάρχει δότι το παραστατικάείναι λογιστικοποιημένο και μεταβάλλεται.
         ' δεύτερον ελεγχος αν ειναι εκτυπωμένο
         ' τρίτον έλεγχος αν παρουσιάζεται αυτό το παραστατικό στην αρίθμηση

         CL_wait.Εμφανισε("Περιμένετε...", "Ερώτηση_ΕχειΓίνειΛογιστικοποίηση_ΝαΜηνΑποθηκεύση", True)
         ' The first two guards return True to stop the save. The later checks work the other way,
         ' returning False to stop.
         If Ερώτηση_ΕχειΓίνειΛογιστικοποίηση_ΝαΜηνΑποθηκεύση() Then
            Exit Try
         End If

         CL_wait.Εμφανισε("Περιμένετε...", "Ερώτηση_ΕπειδήΕίναιΕκτυπωμένο_ΝαΜηνΑποθηκεύση", True)
         If Ερώτηση_ΕπειδήΕίναιΕκτυπωμένο_ΝαΜηνΑποθηκεύση() Then
            Exit Try
         End If

         CL_wait.Εμφανισε("Περιμένετε...", "ΠρινΑποθηκεύσει_ΛογιστικόςΕλεγχος", True)
         If Not ΠρινΑποθηκεύσει_ΛογιστικόςΕλεγχος() Then       ' ΕΛΕΓΧΟΙ
            Exit Try
         End If
         '-------------------------------

         CL_wait.Εμφανισε("Περιμένετε...", "ΠρινΑποθηκεύσει_ΕλεγχοςΤουΠαραστατικού", True)
         If Not ΒαλεΤιμεςΣυνόλωνΣτηνΕπικεφαλίδα() Then
            Exit Try
         End If
         If Not ΠρινΑποθηκεύσει_ΕλεγχοςΤουΠαραστατικού() Then
            Exit Try
         End If

         'ΑΡΙΘΜΗΣΗ
         If Not ΕντάξειΜεΤηνΑρίθμηση() Then
            Exit Try
         End If

         'Τώρα που οι συντελεστές είναι ελεγμένοι βάζουμε στην επικεφαλίδα και στην γραμμή.
         If Not ΒαλεΣυντελεστεςΣτηνΕπικεφαλίδα() Then
            Exit Try
         End If

         ΠαραστατικάBindingSource.EndEdit()


         'Τώρα που υπερίχει αριθμός τοποθετούμε συντελεστές στις γραμμές
         CL_wait.Εμφανισε("Περιμένετε...", "ΒαλεΣυντελεστεςΣτιςΓραμμες", True)
         ' ΒαλεΑποθήκηΣτιςΓραμμες returns nothing, so it cannot stop the save. The line binding
         ' source is committed after it, before the writes.
         If Not ΒαλεΣυντελεστεςΣτιςΓραμμες() Then
            Exit Try
         End If
         'Επιπλέον βάζουμε και αποθήκη
         ΒαλεΑποθήκηΣτιςΓραμμες()

         ΚινήσειςΕιδώνBindingSource.EndEdit()

         CL_wait.Εμφανισε("Περιμένετε...", "ΠαραστατικάTableAdapter.Update", True)
         ' The header table is written before the lines. If the line update throws, the header
         ' rows are already stored and the catch only shows the error.
         Me.ΠαραστατικάTableAdapter.Update(evteno2DataSetΠαραστ.Παραστατικά)
         CL_wait.Εμφανισε("Περιμένετε...", "ΚινήσειςΕιδώνTableAdapter.Update", True)
         Me.ΚινήσειςΕιδώνTableAdapter.Update(Me.evteno2DataSetΠαραστ.ΚινήσειςΕιδών)


         CL_wait.Εμφανισε("Περιμένετε...", "ΕντάξειΜεΕίσπραξηΠληρωμή", True)
         ' This check runs after both database writes. A False result skips printing, the success
         ' flag and the source updates, but the stored rows remain.
         If Not ΕντάξειΜεΕίσπραξηΠληρωμή() Then
            Exit Try
         End If

         'Εκτύπωση
         CL_wait.Εμφανισε("Περιμένετε...", "Εκτύπωση", True)
         ' Printing needs three conditions: the caller allows it, the document type prints, and
         ' this document is not already printed.
         If Not δενΘελωΝαΤυπωσειΑκομα Then
            If CL_ParastParams.Εκτύπωση Then
               If (Not _Εκτυπωμένο) Then
                  ΕκτύπωσηΠαραστατικού()
               End If
            End If
         End If


         ' The public success flag is set only after the writes and the payment step have passed.
         ' It is followed by the update of the transformation source documents.
         CL_wait.Εμφανισε("Περιμένετε...", "ΝεαΕγγραφηΚαταχωρηθηκεΜεΕπιτυχια_ForPublic", True)
         ΝεαΕγγραφηΚαταχωρηθηκεΜεΕπιτυχια_ForPublic = True
         'Αν ειναι εκκρεμότητα #Μετασχηματισμός#
         'γυρνει πισω και ενημερώνει αν η παραγγελία είναι υποέργο τότε αφαιρεί ποσότητες από την εκκρεμότητα.

         CL_wait.Εμφανισε("Περιμένετε...", "ΕνημερωσηΕκκρεμοτηταςΠηγαιωνΠαραστατικωνΜετασχηματισμού", True)
         ΕνημερωσηΕκκρεμοτηταςΠηγαιωνΠαραστατικωνΜετασχηματισμού()

      Catch ex As System.Exception
         CL_wait.Κλεισε()
         MsgBox(ex.ToString)
      End Try
      CL_wait.Κλεισε()
   End Sub

End Class
