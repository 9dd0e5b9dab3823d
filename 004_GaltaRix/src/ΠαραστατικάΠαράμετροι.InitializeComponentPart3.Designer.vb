Partial Class ΠαραστατικάΠαράμετροι
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'BindingNavigator2
        '
        Me.BindingNavigator2.Size = New System.Drawing.Size(566, 30)
        Me.BindingNavigator2.TabIndex = 37
        Me.BindingNavigator2.Text = "BindingNavigator2"
        '
        'ΑκύρωσηΚαταχωρησηςΕκτΛεπToolStripButton
        '
        Me.ΑκύρωσηΚαταχωρησηςΕκτΛεπToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΑκύρωσηΚαταχωρησηςΕκτΛεπToolStripButton.Name = "ΑκύρωσηΚαταχωρησηςΕκτΛεπToolStripButton"
        Me.ΑκύρωσηΚαταχωρησηςΕκτΛεπToolStripButton.Size = New System.Drawing.Size(64, 27)
        Me.ΑκύρωσηΚαταχωρησηςΕκτΛεπToolStripButton.Text = "Ακύρωση"
        '
        'ΑποθήκευσηΕκτΛεπτToolStripButton
        '
        Me.ΑποθήκευσηΕκτΛεπτToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΑποθήκευσηΕκτΛεπτToolStripButton.Name = "ΑποθήκευσηΕκτΛεπτToolStripButton"
        Me.ΑποθήκευσηΕκτΛεπτToolStripButton.Size = New System.Drawing.Size(80, 27)
        Me.ΑποθήκευσηΕκτΛεπτToolStripButton.Text = "Αποθήκευση"
        '
        'ΕναλΠεριγραφήTextEdit
        '
        Me.ΕναλΠεριγραφήTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "ΕναλΠεριγραφή", True))
        Me.ΕναλΠεριγραφήTextEdit.Location = New System.Drawing.Point(129, 60)
        Me.ΕναλΠεριγραφήTextEdit.Name = "ΕναλΠεριγραφήTextEdit"
        Me.ΕναλΠεριγραφήTextEdit.Size = New System.Drawing.Size(370, 20)
        Me.ΕναλΠεριγραφήTextEdit.StyleController = Me.LayoutControl1
        Me.ΕναλΠεριγραφήTextEdit.TabIndex = 9
        '
        'ΑνενεργόCheckEdit
        '
        Me.ΑνενεργόCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "Ανενεργό", True))
        Me.ΑνενεργόCheckEdit.Location = New System.Drawing.Point(374, 12)
        Me.ΑνενεργόCheckEdit.Name = "ΑνενεργόCheckEdit"
        Me.ΑνενεργόCheckEdit.Properties.Caption = ""
        Me.ΑνενεργόCheckEdit.Size = New System.Drawing.Size(252, 19)
        Me.ΑνενεργόCheckEdit.StyleController = Me.LayoutControl1
        Me.ΑνενεργόCheckEdit.TabIndex = 8
        '
        'ΠεριγραφήTextEdit
        '
        Me.ΠεριγραφήTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "Περιγραφή", True))
        Me.ΠεριγραφήTextEdit.Location = New System.Drawing.Point(129, 36)
        Me.ΠεριγραφήTextEdit.Name = "ΠεριγραφήTextEdit"
        Me.ΠεριγραφήTextEdit.Size = New System.Drawing.Size(370, 20)
        Me.ΠεριγραφήTextEdit.StyleController = Me.LayoutControl1
        Me.ΠεριγραφήTextEdit.TabIndex = 7
        '
        'ΚωδικόςTextEdit
        '
        Me.ΚωδικόςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "Κωδικός", True))
        Me.ΚωδικόςTextEdit.Location = New System.Drawing.Point(129, 12)
        Me.ΚωδικόςTextEdit.Name = "ΚωδικόςTextEdit"
        Me.ΚωδικόςTextEdit.Size = New System.Drawing.Size(124, 20)
        Me.ΚωδικόςTextEdit.StyleController = Me.LayoutControl1
        Me.ΚωδικόςTextEdit.TabIndex = 6
        '
        'IdTextEdit
        '
        Me.IdTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "id", True))
        Me.IdTextEdit.Location = New System.Drawing.Point(141, 46)
        Me.IdTextEdit.Name = "IdTextEdit"
        Me.IdTextEdit.Size = New System.Drawing.Size(346, 20)
        Me.IdTextEdit.StyleController = Me.LayoutControl1
        Me.IdTextEdit.TabIndex = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.IdTextEdit
        Me.LayoutControlItem1.CustomizationFormText = "id:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(467, 24)
        Me.LayoutControlItem1.Text = "id:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(114, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "Αρίθμηση"
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(467, 377)
        Me.LayoutControlGroup5.Text = "Αρίθμηση"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.ΦόρμαΧρηματοοικονομικώνLookUpEdit
        Me.LayoutControlItem19.CustomizationFormText = "Φόρμα καταχώρησης:"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(224, 48)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(341, 24)
        Me.LayoutControlItem19.Text = "Φόρμα καταχώρησης:"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(114, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.IdTextEdit1
        Me.LayoutControlItem20.CustomizationFormText = "id:"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 223)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(282, 24)
        Me.LayoutControlItem20.Text = "id:"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(151, 13)
        Me.LayoutControlItem20.TextToControlDistance = 5
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.LastUpdateDateEdit
        Me.LayoutControlItem21.CustomizationFormText = "Last Update:"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 223)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(282, 24)
        Me.LayoutControlItem21.Text = "Last Update:"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(151, 13)
        Me.LayoutControlItem21.TextToControlDistance = 5
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.ΠαραστατικάΠαράμετροιGUIDTextEdit
        Me.LayoutControlItem31.CustomizationFormText = "Παραστατικά Παράμετροι GUID:"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 223)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(282, 85)
        Me.LayoutControlItem31.Text = "ΠαρΠαρGUID:"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(151, 13)
        Me.LayoutControlItem31.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem7, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(638, 533)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 72)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.ΒασικάLayoutControlGroup
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(618, 441)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ΒασικάLayoutControlGroup, Me.ΕκτύπωσηLayoutControlGroup, Me.ΧρήμαLayoutControlGroup})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'ΒασικάLayoutControlGroup
        '
        Me.ΒασικάLayoutControlGroup.CustomizationFormText = "Βασικά"
        Me.ΒασικάLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup7, Me.EmptySpaceItem4, Me.LayoutControlGroup3})
        Me.ΒασικάLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.ΒασικάLayoutControlGroup.Name = "ΒασικάLayoutControlGroup"
        Me.ΒασικάLayoutControlGroup.Size = New System.Drawing.Size(594, 395)
        Me.ΒασικάLayoutControlGroup.Text = "Βασικά"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Αρίθμηση"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem8, Me.LayoutControlItem12, Me.EmptySpaceItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 253)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(594, 114)
        Me.LayoutControlGroup2.Text = "Αρίθμηση"
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.ΚωδικόςΑριθμητήGUIDLookUpEdit
        Me.LayoutControlItem17.CustomizationFormText = "Κωδικός Αριθμητή:"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(256, 24)
        Me.LayoutControlItem17.Text = "Κωδικός Αριθμητή:"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ΑυτόματηΑρίθμησηCheckEdit
        Me.LayoutControlItem8.CustomizationFormText = "Αυτόματη Αρίθμηση:"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(256, 23)
        Me.LayoutControlItem8.Text = "Αυτόματη Αρίθμηση:"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit
        Me.LayoutControlItem12.CustomizationFormText = "Αριθμητής Ακυρωτικού:"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(256, 24)
        Me.LayoutControlItem12.Text = "Αριθμητής Ακυρωτικού:"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(114, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(256, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(314, 71)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CustomizationFormText = "Συμπεριφορά"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem14, Me.LayoutControlItem9, Me.LayoutControlItem5, Me.LayoutControlItem15, Me.EmptySpaceItem1, Me.EmptySpaceItem5, Me.LayoutControlItem10, Me.LayoutControlItem27})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 67)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(594, 186)
        Me.LayoutControlGroup7.Text = "Συμπεριφορά"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ΕπιρεάζειGUIDLookUpEdit
        Me.LayoutControlItem6.CustomizationFormText = "Επιρεάζει GUID:"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(193, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(420, 24)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Επηρεάζει:"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.ΠελάτηςΛιανικήςGUIDLookUpEdit
        Me.LayoutControlItem14.CustomizationFormText = "Συναλλασσόμενος:"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(193, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(420, 24)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Συναλλασσόμενος:"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.ΕκκρεμότηταCheckEdit
        Me.LayoutControlItem9.CustomizationFormText = "Εκκρεμότητα:"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(226, 24)
        Me.LayoutControlItem9.Text = "Εκκρεμότητα:"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ΓΓΠΣΚωδικόςTextEdit
        Me.LayoutControlItem5.CustomizationFormText = "ΓΓΠΣΚωδικός:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(224, 24)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(224, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(570, 24)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Κωδικός Γ.Γ.Π.Σ.:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.ΧρησημοποιείΤιμήΛιανικήςCheckEdit
        Me.LayoutControlItem15.CustomizationFormText = "Χρήση λιαν. τιμής:"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(570, 23)
        Me.LayoutControlItem15.Text = "Χρήση λιαν. τιμής:"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(114, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(450, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(120, 24)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(420, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(150, 72)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.ΣκοπόςΔιακίνησηςTextEdit
        Me.LayoutControlItem10.CustomizationFormText = "Σκοπός Διακίνησης:"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(226, 72)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(224, 24)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(224, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(224, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Σκοπός Διακίνησης:"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.ΑΠΧ_GUIDLookUpEdit
        Me.LayoutControlItem27.CustomizationFormText = "Αποθήκη:"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(420, 24)
        Me.LayoutControlItem27.Text = "Αποθήκη:"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(114, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 367)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(594, 28)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Μενού επιλογών ομάδα"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26, Me.EmptySpaceItem6})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(594, 67)
        Me.LayoutControlGroup3.Text = "Μενού επιλογών (ομάδα παραστατικών)"
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit
        Me.LayoutControlItem26.CustomizationFormText = "Ομάδα Παραστατικών:"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(417, 24)
        Me.LayoutControlItem26.Text = "Μενού επιλογών:"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(114, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(417, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(153, 24)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'ΕκτύπωσηLayoutControlGroup
        '
        Me.ΕκτύπωσηLayoutControlGroup.CustomizationFormText = "Εκτύπωση"
        Me.ΕκτύπωσηLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ΕντυπαTabbedControlGroup, Me.LayoutControlGroup4})
        Me.ΕκτύπωσηLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.ΕκτύπωσηLayoutControlGroup.Name = "ΕκτύπωσηLayoutControlGroup"
        Me.ΕκτύπωσηLayoutControlGroup.Size = New System.Drawing.Size(594, 395)
        Me.ΕκτύπωσηLayoutControlGroup.Text = "Εκτύπωση"
        '
        'ΕντυπαTabbedControlGroup
        '
        Me.ΕντυπαTabbedControlGroup.CustomizationFormText = "ΕντυπαTabbedControlGroup"
        Me.ΕντυπαTabbedControlGroup.Location = New System.Drawing.Point(0, 47)
        Me.ΕντυπαTabbedControlGroup.Name = "ΕντυπαTabbedControlGroup"
        Me.ΕντυπαTabbedControlGroup.SelectedTabPage = Me.ΛίσταΕντύπωνLayoutControlGroup
        Me.ΕντυπαTabbedControlGroup.SelectedTabPageIndex = 0
        Me.ΕντυπαTabbedControlGroup.Size = New System.Drawing.Size(594, 348)
        Me.ΕντυπαTabbedControlGroup.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ΛίσταΕντύπωνLayoutControlGroup, Me.ΛεπτομέριεςΕντύπωνLayoutControlGroup})
        Me.ΕντυπαTabbedControlGroup.Text = "ΕντυπαTabbedControlGroup"
        '
        'ΛίσταΕντύπωνLayoutControlGroup
        '
        Me.ΛίσταΕντύπωνLayoutControlGroup.CustomizationFormText = "Λίστα εντύπων"
        Me.ΛίσταΕντύπωνLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem32})
        Me.ΛίσταΕντύπωνLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.ΛίσταΕντύπωνLayoutControlGroup.Name = "ΛίσταΕντύπωνLayoutControlGroup"
        Me.ΛίσταΕντύπωνLayoutControlGroup.Size = New System.Drawing.Size(570, 302)
        Me.ΛίσταΕντύπωνLayoutControlGroup.Text = "Λίστα εντύπων"
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.ΠαραστατικάΠαράμετροιΛεπτΕκτGridControl
        Me.LayoutControlItem13.CustomizationFormText = "Ορισμός εντύπων:"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(570, 268)
        Me.LayoutControlItem13.Text = "Ορισμός εντύπων:"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BindingNavigator3
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem32"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(570, 34)
        Me.LayoutControlItem32.Text = "LayoutControlItem32"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextToControlDistance = 0
        Me.LayoutControlItem32.TextVisible = False
        '
        'ΛεπτομέριεςΕντύπωνLayoutControlGroup
        '
        Me.ΛεπτομέριεςΕντύπωνLayoutControlGroup.CustomizationFormText = "Λεπτομέριες"
        Me.ΛεπτομέριεςΕντύπωνLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22, Me.LayoutControlItem11, Me.EmptySpaceItem3, Me.LayoutControlItem33, Me.LayoutControlItem28, Me.LayoutControlItem30, Me.LayoutControlItem34, Me.LayoutControlItem29, Me.LayoutControlItem23, Me.LayoutControlItem25})
        Me.ΛεπτομέριεςΕντύπωνLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.ΛεπτομέριεςΕντύπωνLayoutControlGroup.Name = "ΛεπτομέριεςΕντύπωνLayoutControlGroup"
        Me.ΛεπτομέριεςΕντύπωνLayoutControlGroup.Size = New System.Drawing.Size(570, 302)
        Me.ΛεπτομέριεςΕντύπωνLayoutControlGroup.Text = "Λεπτομέριες"
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.ΤίτλοςΑντιγράφουTextEdit
        Me.LayoutControlItem22.CustomizationFormText = "Τίτλος:"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(570, 24)
        Me.LayoutControlItem22.Text = "Τίτλος:"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BindingNavigator2
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(570, 34)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(481, 82)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(89, 220)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.ΦόρμαΕκτύπωσηςComboBoxEdit
        Me.LayoutControlItem33.CustomizationFormText = "Φόρμα Εκτύπωσης:"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem33.Text = "Φόρμα Εκτύπωσης:"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.ΕκτυπωτήςComboBoxEdit
        Me.LayoutControlItem28.CustomizationFormText = "Εκτυπωτής:"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 154)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem28.Text = "Εκτυπωτής:"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.ΣειράSpinEdit
        Me.LayoutControlItem30.CustomizationFormText = "Σειρά:"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 178)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(318, 124)
        Me.LayoutControlItem30.Text = "Προτεραιότητα:"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.ΠεριγραφήΕντύπουTextEdit
        Me.LayoutControlItem34.CustomizationFormText = "Περιγραφή:"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(570, 24)
        Me.LayoutControlItem34.Text = "Περιγραφή:"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextToControlDistance = 0
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.ΝαΕκτυπωθείCheckEdit
        Me.LayoutControlItem29.CustomizationFormText = "Ενεργό έντυπο:"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(318, 82)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(163, 220)
        Me.LayoutControlItem29.Text = "Ενεργό έντυπο:"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.ΑντίγραφοΛεκτικόTextEdit
        Me.LayoutControlItem23.CustomizationFormText = "Λεκτικό αντιγράφου:"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem23.Text = "Λεκτικό αντιγράφου:"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.Pdf_ΦάκελοςButtonEdit
        Me.LayoutControlItem25.CustomizationFormText = "Φάκελος PDF:"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 130)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem25.Text = "Φάκελος PDF:"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Προτείνεται η εκτύπωση:"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
    End Sub
End Class
