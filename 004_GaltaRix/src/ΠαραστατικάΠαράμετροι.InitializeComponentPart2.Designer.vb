Partial Class ΠαραστατικάΠαράμετροι
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ΠαραστατικάΠαράμετροι))
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(2647, 197, 410, 773)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(638, 533)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'ΦόρμαΧρηματοοικονομικώνLookUpEdit
        '
        Me.ΦόρμαΧρηματοοικονομικώνLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "ΦόρμαΧρηματοοικονομικών", True))
        Me.ΦόρμαΧρηματοοικονομικώνLookUpEdit.Location = New System.Drawing.Point(414, 197)
        Me.ΦόρμαΧρηματοοικονομικώνLookUpEdit.Name = "ΦόρμαΧρηματοοικονομικώνLookUpEdit"
        Me.ΦόρμαΧρηματοοικονομικώνLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΦόρμαΧρηματοοικονομικώνLookUpEdit.Size = New System.Drawing.Size(183, 20)
        Me.ΦόρμαΧρηματοοικονομικώνLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΦόρμαΧρηματοοικονομικώνLookUpEdit.TabIndex = 22
        '
        'ΠαραστατικάΠαράμετροιGUIDTextEdit
        '
        Me.ΠαραστατικάΠαράμετροιGUIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource, "ΠαραστατικάΠαράμετροιGUID", True))
        Me.ΠαραστατικάΠαράμετροιGUIDTextEdit.Location = New System.Drawing.Point(153, 398)
        Me.ΠαραστατικάΠαράμετροιGUIDTextEdit.Name = "ΠαραστατικάΠαράμετροιGUIDTextEdit"
        Me.ΠαραστατικάΠαράμετροιGUIDTextEdit.Size = New System.Drawing.Size(161, 20)
        Me.ΠαραστατικάΠαράμετροιGUIDTextEdit.StyleController = Me.LayoutControl1
        Me.ΠαραστατικάΠαράμετροιGUIDTextEdit.TabIndex = 36
        '
        'ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource
        '
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.DataSource = Me.ΠαραστατικάΠαράμετροιBindingSource
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.DataMember = "ΠαραστατικάΠαράμετροι_ΠαραστατικάΠαράμετροιΛεπτΕκτ"
        '
        'LastUpdateDateEdit
        '
        Me.LastUpdateDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource, "LastUpdate", True))
        Me.LastUpdateDateEdit.EditValue = Nothing
        Me.LastUpdateDateEdit.Location = New System.Drawing.Point(153, 398)
        Me.LastUpdateDateEdit.Name = "LastUpdateDateEdit"
        Me.LastUpdateDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LastUpdateDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.LastUpdateDateEdit.Size = New System.Drawing.Size(161, 20)
        Me.LastUpdateDateEdit.StyleController = Me.LayoutControl1
        Me.LastUpdateDateEdit.TabIndex = 26
        '
        'IdTextEdit1
        '
        Me.IdTextEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource, "id", True))
        Me.IdTextEdit1.Location = New System.Drawing.Point(153, 398)
        Me.IdTextEdit1.Name = "IdTextEdit1"
        Me.IdTextEdit1.Size = New System.Drawing.Size(161, 20)
        Me.IdTextEdit1.StyleController = Me.LayoutControl1
        Me.IdTextEdit1.TabIndex = 25
        '
        'ΧρήματαΚαταστάσειςLookUpEdit
        '
        Me.ΧρήματαΚαταστάσειςLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "ΧρήματαΚαταστάσεις", True))
        Me.ΧρήματαΚαταστάσειςLookUpEdit.Location = New System.Drawing.Point(153, 216)
        Me.ΧρήματαΚαταστάσειςLookUpEdit.Name = "ΧρήματαΚαταστάσειςLookUpEdit"
        Me.ΧρήματαΚαταστάσειςLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΧρήματαΚαταστάσειςLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΧρήματαΚαταστάσειςLookUpEdit.Properties.DataSource = Me.ΧρήματαΚαταστάσειςBindingSource
        Me.ΧρήματαΚαταστάσειςLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΧρήματαΚαταστάσειςLookUpEdit.Properties.ValueMember = "id"
        Me.ΧρήματαΚαταστάσειςLookUpEdit.Size = New System.Drawing.Size(215, 20)
        Me.ΧρήματαΚαταστάσειςLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΧρήματαΚαταστάσειςLookUpEdit.TabIndex = 46
        '
        'ΧρήματαΚαταστάσειςBindingSource
        '
        Me.ΧρήματαΚαταστάσειςBindingSource.DataMember = "ΧρήματαΚαταστάσεις"
        Me.ΧρήματαΚαταστάσειςBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΑΠΧ_GUIDLookUpEdit
        '
        Me.ΑΠΧ_GUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "ΑΠΧ_GUID", True))
        Me.ΑΠΧ_GUIDLookUpEdit.Location = New System.Drawing.Point(153, 240)
        Me.ΑΠΧ_GUIDLookUpEdit.Name = "ΑΠΧ_GUIDLookUpEdit"
        Me.ΑΠΧ_GUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΑΠΧ_GUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠεριγραφήΑΠΧ", "Αποθήκη", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΑΠΧ_GUIDLookUpEdit.Properties.DataSource = Me.ΕίδηΑποθήκεςBindingSource
        Me.ΑΠΧ_GUIDLookUpEdit.Properties.DisplayMember = "ΠεριγραφήΑΠΧ"
        Me.ΑΠΧ_GUIDLookUpEdit.Properties.NullText = ""
        Me.ΑΠΧ_GUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΑΠΧ_GUIDLookUpEdit.Size = New System.Drawing.Size(299, 20)
        Me.ΑΠΧ_GUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΑΠΧ_GUIDLookUpEdit.TabIndex = 45
        '
        'ΕίδηΑποθήκεςBindingSource
        '
        Me.ΕίδηΑποθήκεςBindingSource.DataMember = "ΕίδηΑποθήκες"
        Me.ΕίδηΑποθήκεςBindingSource.DataSource = Me.Evteno2DataSet1
        '
        'Evteno2DataSet1
        '
        Me.Evteno2DataSet1.DataSetName = "evteno2DataSet"
        Me.Evteno2DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΟμάδαΠαραστατικώνGUIDLookUpEdit
        '
        Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "ΟμάδαΠαραστατικώνGUID", True))
        Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit.Location = New System.Drawing.Point(153, 149)
        Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit.Name = "ΟμάδαΠαραστατικώνGUIDLookUpEdit"
        Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit.Properties.DataSource = Me.ΠαραστατικάΟμάδαBindingSource
        Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit.Properties.NullText = ""
        Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit.Size = New System.Drawing.Size(296, 20)
        Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit.TabIndex = 44
        '
        'ΠαραστατικάΟμάδαBindingSource
        '
        Me.ΠαραστατικάΟμάδαBindingSource.DataMember = "ΠαραστατικάΟμάδα"
        Me.ΠαραστατικάΟμάδαBindingSource.DataSource = Me.Evteno2DataSet
        '
        'Pdf_ΦάκελοςButtonEdit
        '
        Me.Pdf_ΦάκελοςButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource, "pdf_Φάκελος", True))
        Me.Pdf_ΦάκελοςButtonEdit.Location = New System.Drawing.Point(153, 329)
        Me.Pdf_ΦάκελοςButtonEdit.Name = "Pdf_ΦάκελοςButtonEdit"
        Me.Pdf_ΦάκελοςButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Pdf_ΦάκελοςButtonEdit.Size = New System.Drawing.Size(197, 20)
        Me.Pdf_ΦάκελοςButtonEdit.StyleController = Me.LayoutControl1
        Me.Pdf_ΦάκελοςButtonEdit.TabIndex = 43
        '
        'ΠεριγραφήΕντύπουTextEdit
        '
        Me.ΠεριγραφήΕντύπουTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource, "ΠεριγραφήΕντύπου", True))
        Me.ΠεριγραφήΕντύπουTextEdit.Location = New System.Drawing.Point(36, 233)
        Me.ΠεριγραφήΕντύπουTextEdit.Name = "ΠεριγραφήΕντύπουTextEdit"
        Me.ΠεριγραφήΕντύπουTextEdit.Properties.AppearanceReadOnly.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ΠεριγραφήΕντύπουTextEdit.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.ΠεριγραφήΕντύπουTextEdit.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.ΠεριγραφήΕντύπουTextEdit.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ΠεριγραφήΕντύπουTextEdit.Properties.ReadOnly = True
        Me.ΠεριγραφήΕντύπουTextEdit.Size = New System.Drawing.Size(566, 20)
        Me.ΠεριγραφήΕντύπουTextEdit.StyleController = Me.LayoutControl1
        Me.ΠεριγραφήΕντύπουTextEdit.TabIndex = 42
        '
        'ΝαΕκτυπωθείCheckEdit
        '
        Me.ΝαΕκτυπωθείCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource, "ΝαΕκτυπωθεί", True))
        Me.ΝαΕκτυπωθείCheckEdit.Location = New System.Drawing.Point(471, 281)
        Me.ΝαΕκτυπωθείCheckEdit.Name = "ΝαΕκτυπωθείCheckEdit"
        Me.ΝαΕκτυπωθείCheckEdit.Properties.Caption = ""
        Me.ΝαΕκτυπωθείCheckEdit.Size = New System.Drawing.Size(42, 19)
        Me.ΝαΕκτυπωθείCheckEdit.StyleController = Me.LayoutControl1
        Me.ΝαΕκτυπωθείCheckEdit.TabIndex = 41
        '
        'ΕκτυπωτήςComboBoxEdit
        '
        Me.ΕκτυπωτήςComboBoxEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource, "Εκτυπωτής", True))
        Me.ΕκτυπωτήςComboBoxEdit.Location = New System.Drawing.Point(153, 353)
        Me.ΕκτυπωτήςComboBoxEdit.Name = "ΕκτυπωτήςComboBoxEdit"
        Me.ΕκτυπωτήςComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΕκτυπωτήςComboBoxEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ΕκτυπωτήςComboBoxEdit.Size = New System.Drawing.Size(197, 20)
        Me.ΕκτυπωτήςComboBoxEdit.StyleController = Me.LayoutControl1
        Me.ΕκτυπωτήςComboBoxEdit.TabIndex = 40
        '
        'ΦόρμαΕκτύπωσηςComboBoxEdit
        '
        Me.ΦόρμαΕκτύπωσηςComboBoxEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource, "ΦόρμαΕκτύπωσης", True))
        Me.ΦόρμαΕκτύπωσηςComboBoxEdit.Location = New System.Drawing.Point(153, 305)
        Me.ΦόρμαΕκτύπωσηςComboBoxEdit.Name = "ΦόρμαΕκτύπωσηςComboBoxEdit"
        Me.ΦόρμαΕκτύπωσηςComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΦόρμαΕκτύπωσηςComboBoxEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ΦόρμαΕκτύπωσηςComboBoxEdit.Size = New System.Drawing.Size(197, 20)
        Me.ΦόρμαΕκτύπωσηςComboBoxEdit.StyleController = Me.LayoutControl1
        Me.ΦόρμαΕκτύπωσηςComboBoxEdit.TabIndex = 39
        '
        'ΣειράSpinEdit
        '
        Me.ΣειράSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource, "Σειρά", True))
        Me.ΣειράSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ΣειράSpinEdit.Location = New System.Drawing.Point(153, 377)
        Me.ΣειράSpinEdit.Name = "ΣειράSpinEdit"
        Me.ΣειράSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ΣειράSpinEdit.Size = New System.Drawing.Size(197, 20)
        Me.ΣειράSpinEdit.StyleController = Me.LayoutControl1
        Me.ΣειράSpinEdit.TabIndex = 35
        '
        'ΑντίγραφοΛεκτικόTextEdit
        '
        Me.ΑντίγραφοΛεκτικόTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource, "ΑντίγραφοΛεκτικό", True))
        Me.ΑντίγραφοΛεκτικόTextEdit.Location = New System.Drawing.Point(153, 281)
        Me.ΑντίγραφοΛεκτικόTextEdit.Name = "ΑντίγραφοΛεκτικόTextEdit"
        Me.ΑντίγραφοΛεκτικόTextEdit.Size = New System.Drawing.Size(197, 20)
        Me.ΑντίγραφοΛεκτικόTextEdit.StyleController = Me.LayoutControl1
        Me.ΑντίγραφοΛεκτικόTextEdit.TabIndex = 28
        '
        'ΤίτλοςΑντιγράφουTextEdit
        '
        Me.ΤίτλοςΑντιγράφουTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource, "τίτλοςΑντιγράφου", True))
        Me.ΤίτλοςΑντιγράφουTextEdit.Location = New System.Drawing.Point(153, 257)
        Me.ΤίτλοςΑντιγράφουTextEdit.Name = "ΤίτλοςΑντιγράφουTextEdit"
        Me.ΤίτλοςΑντιγράφουTextEdit.Size = New System.Drawing.Size(449, 20)
        Me.ΤίτλοςΑντιγράφουTextEdit.StyleController = Me.LayoutControl1
        Me.ΤίτλοςΑντιγράφουTextEdit.TabIndex = 27
        Me.ΤίτλοςΑντιγράφουTextEdit.TabStop = False
        '
        'ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit
        '
        Me.ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "ΚωδικόςΑριθμητήΑκυρωτικούGUID", True))
        Me.ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit.Location = New System.Drawing.Point(153, 449)
        Me.ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit.Name = "ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit"
        Me.ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit.Properties.NullText = ""
        Me.ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit.Properties.ReadOnly = True
        Me.ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit.Size = New System.Drawing.Size(135, 20)
        Me.ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit.TabIndex = 24
        '
        'ΚωδικόςΑριθμητήGUIDLookUpEdit
        '
        Me.ΚωδικόςΑριθμητήGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "ΚωδικόςΑριθμητήGUID", True))
        Me.ΚωδικόςΑριθμητήGUIDLookUpEdit.Location = New System.Drawing.Point(153, 402)
        Me.ΚωδικόςΑριθμητήGUIDLookUpEdit.Name = "ΚωδικόςΑριθμητήGUIDLookUpEdit"
        Me.ΚωδικόςΑριθμητήGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "Επιλογή αριθμητή", Nothing, Nothing, True)})
        Me.ΚωδικόςΑριθμητήGUIDLookUpEdit.Properties.NullText = ""
        Me.ΚωδικόςΑριθμητήGUIDLookUpEdit.Size = New System.Drawing.Size(135, 20)
        Me.ΚωδικόςΑριθμητήGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΚωδικόςΑριθμητήGUIDLookUpEdit.TabIndex = 23
        '
        'ΧρΛογαριασμόςGUIDLookUpEdit
        '
        Me.ΧρΛογαριασμόςGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "ΧρΛογαριασμόςGUID", True))
        Me.ΧρΛογαριασμόςGUIDLookUpEdit.Location = New System.Drawing.Point(153, 149)
        Me.ΧρΛογαριασμόςGUIDLookUpEdit.Name = "ΧρΛογαριασμόςGUIDLookUpEdit"
        Me.ΧρΛογαριασμόςGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "Επιλογή χρηματικού λογαριασμού", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, "Αδειασμα πεδίου", Nothing, Nothing, True)})
        Me.ΧρΛογαριασμόςGUIDLookUpEdit.Properties.NullText = ""
        Me.ΧρΛογαριασμόςGUIDLookUpEdit.Size = New System.Drawing.Size(212, 20)
        Me.ΧρΛογαριασμόςGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΧρΛογαριασμόςGUIDLookUpEdit.TabIndex = 21
        '
        'ΠαραστατικάΠαράμετροιΛεπτΕκτGridControl
        '
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτGridControl.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτGridControl.DataSource = Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτGridControl.Location = New System.Drawing.Point(36, 233)
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτGridControl.MainView = Me.GridViewΕκτυπΕντυπων
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτGridControl.Name = "ΠαραστατικάΠαράμετροιΛεπτΕκτGridControl"
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτGridControl.Size = New System.Drawing.Size(566, 264)
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτGridControl.TabIndex = 19
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewΕκτυπΕντυπων})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΝέαΕγγραφήToolStripMenuItem, Me.ΜεταβολήToolStripMenuItem, Me.ΔιαγραφήToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(146, 70)
        '
        'ΝέαΕγγραφήToolStripMenuItem
        '
        Me.ΝέαΕγγραφήToolStripMenuItem.Image = CType(resources.GetObject("ΝέαΕγγραφήToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ΝέαΕγγραφήToolStripMenuItem.Name = "ΝέαΕγγραφήToolStripMenuItem"
        Me.ΝέαΕγγραφήToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ΝέαΕγγραφήToolStripMenuItem.Text = "Νέα εγγραφή"
        '
        'ΜεταβολήToolStripMenuItem
        '
        Me.ΜεταβολήToolStripMenuItem.Image = CType(resources.GetObject("ΜεταβολήToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ΜεταβολήToolStripMenuItem.Name = "ΜεταβολήToolStripMenuItem"
        Me.ΜεταβολήToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ΜεταβολήToolStripMenuItem.Text = "Μεταβολή"
        '
        'ΔιαγραφήToolStripMenuItem
        '
        Me.ΔιαγραφήToolStripMenuItem.Image = CType(resources.GetObject("ΔιαγραφήToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ΔιαγραφήToolStripMenuItem.Name = "ΔιαγραφήToolStripMenuItem"
        Me.ΔιαγραφήToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ΔιαγραφήToolStripMenuItem.Text = "Διαγραφή"
        '
        'GridViewΕκτυπΕντυπων
        '
        Me.GridViewΕκτυπΕντυπων.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid1, Me.colLastUpdate, Me.colτίτλοςΑντιγράφου, Me.colΑντίγραφοΛεκτικό, Me.colΣεΕκτυπωτή, Me.colΣεPdf, Me.colΣεEmail, Me.colΠαραστατικάΠαράμετροιGUID, Me.colΦόρμαΕκτύπωσης1, Me.colΕκτυπωτής1, Me.colΑντίγραφα1, Me.colΣειρά, Me.colpdf_Φάκελος, Me.colΠεριγραφήΕντύπου, Me.colΝαΕκτυπωθεί})
        Me.GridViewΕκτυπΕντυπων.GridControl = Me.ΠαραστατικάΠαράμετροιΛεπτΕκτGridControl
        Me.GridViewΕκτυπΕντυπων.Name = "GridViewΕκτυπΕντυπων"
        Me.GridViewΕκτυπΕντυπων.OptionsBehavior.Editable = False
        Me.GridViewΕκτυπΕντυπων.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewΕκτυπΕντυπων.OptionsView.ColumnAutoWidth = False
        Me.GridViewΕκτυπΕντυπων.OptionsView.ShowGroupPanel = False
        Me.GridViewΕκτυπΕντυπων.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colΣειρά, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colid1
        '
        Me.colid1.FieldName = "id"
        Me.colid1.Name = "colid1"
        Me.colid1.Width = 111
        '
        'colLastUpdate
        '
        Me.colLastUpdate.FieldName = "LastUpdate"
        Me.colLastUpdate.Name = "colLastUpdate"
        Me.colLastUpdate.Width = 113
        '
        'colτίτλοςΑντιγράφου
        '
        Me.colτίτλοςΑντιγράφου.Caption = "Τίτλος εντύπου"
        Me.colτίτλοςΑντιγράφου.FieldName = "τίτλοςΑντιγράφου"
        Me.colτίτλοςΑντιγράφου.Name = "colτίτλοςΑντιγράφου"
        Me.colτίτλοςΑντιγράφου.Width = 180
        '
        'colΑντίγραφοΛεκτικό
        '
        Me.colΑντίγραφοΛεκτικό.Caption = "Λεκτικό αντιγράφου"
        Me.colΑντίγραφοΛεκτικό.FieldName = "ΑντίγραφοΛεκτικό"
        Me.colΑντίγραφοΛεκτικό.Name = "colΑντίγραφοΛεκτικό"
        Me.colΑντίγραφοΛεκτικό.Width = 129
        '
        'colΣεΕκτυπωτή
        '
        Me.colΣεΕκτυπωτή.FieldName = "ΣεΕκτυπωτή"
        Me.colΣεΕκτυπωτή.Name = "colΣεΕκτυπωτή"
        Me.colΣεΕκτυπωτή.Width = 76
        '
        'colΣεPdf
        '
        Me.colΣεPdf.FieldName = "ΣεPdf"
        Me.colΣεPdf.Name = "colΣεPdf"
        Me.colΣεPdf.Width = 45
        '
        'colΣεEmail
        '
        Me.colΣεEmail.FieldName = "ΣεEmail"
        Me.colΣεEmail.Name = "colΣεEmail"
        Me.colΣεEmail.Width = 53
        '
        'colΠαραστατικάΠαράμετροιGUID
        '
        Me.colΠαραστατικάΠαράμετροιGUID.FieldName = "ΠαραστατικάΠαράμετροιGUID"
        Me.colΠαραστατικάΠαράμετροιGUID.Name = "colΠαραστατικάΠαράμετροιGUID"
        Me.colΠαραστατικάΠαράμετροιGUID.Width = 162
        '
        'colΦόρμαΕκτύπωσης1
        '
        Me.colΦόρμαΕκτύπωσης1.FieldName = "ΦόρμαΕκτύπωσης"
        Me.colΦόρμαΕκτύπωσης1.Name = "colΦόρμαΕκτύπωσης1"
        Me.colΦόρμαΕκτύπωσης1.Visible = True
        Me.colΦόρμαΕκτύπωσης1.VisibleIndex = 2
        Me.colΦόρμαΕκτύπωσης1.Width = 133
        '
        'colΕκτυπωτής1
        '
        Me.colΕκτυπωτής1.FieldName = "Εκτυπωτής"
        Me.colΕκτυπωτής1.Name = "colΕκτυπωτής1"
        Me.colΕκτυπωτής1.Visible = True
        Me.colΕκτυπωτής1.VisibleIndex = 1
        Me.colΕκτυπωτής1.Width = 130
        '
        'colΑντίγραφα1
        '
        Me.colΑντίγραφα1.FieldName = "Αντίγραφα"
        Me.colΑντίγραφα1.Name = "colΑντίγραφα1"
        '
        'colΣειρά
        '
        Me.colΣειρά.FieldName = "Σειρά"
        Me.colΣειρά.Name = "colΣειρά"
        '
        'colpdf_Φάκελος
        '
        Me.colpdf_Φάκελος.FieldName = "pdf_Φάκελος"
        Me.colpdf_Φάκελος.Name = "colpdf_Φάκελος"
        '
        'colΠεριγραφήΕντύπου
        '
        Me.colΠεριγραφήΕντύπου.FieldName = "ΠεριγραφήΕντύπου"
        Me.colΠεριγραφήΕντύπου.Name = "colΠεριγραφήΕντύπου"
        Me.colΠεριγραφήΕντύπου.Visible = True
        Me.colΠεριγραφήΕντύπου.VisibleIndex = 0
        Me.colΠεριγραφήΕντύπου.Width = 299
        '
        'colΝαΕκτυπωθεί
        '
        Me.colΝαΕκτυπωθεί.FieldName = "ΝαΕκτυπωθεί"
        Me.colΝαΕκτυπωθεί.Name = "colΝαΕκτυπωθεί"
        Me.colΝαΕκτυπωθεί.Visible = True
        Me.colΝαΕκτυπωθεί.VisibleIndex = 3
        Me.colΝαΕκτυπωθεί.Width = 84
        '
        'ΕκτύπωσηCheckEdit
        '
        Me.ΕκτύπωσηCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "Εκτύπωση", True))
        Me.ΕκτύπωσηCheckEdit.Location = New System.Drawing.Point(153, 130)
        Me.ΕκτύπωσηCheckEdit.Name = "ΕκτύπωσηCheckEdit"
        Me.ΕκτύπωσηCheckEdit.Properties.Caption = ""
        Me.ΕκτύπωσηCheckEdit.Size = New System.Drawing.Size(449, 19)
        Me.ΕκτύπωσηCheckEdit.StyleController = Me.LayoutControl1
        Me.ΕκτύπωσηCheckEdit.TabIndex = 19
        '
        'ΧρησημοποιείΤιμήΛιανικήςCheckEdit
        '
        Me.ΧρησημοποιείΤιμήΛιανικήςCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "ΧρησημοποιείΤιμήΛιανικής", True))
        Me.ΧρησημοποιείΤιμήΛιανικήςCheckEdit.Location = New System.Drawing.Point(153, 336)
        Me.ΧρησημοποιείΤιμήΛιανικήςCheckEdit.Name = "ΧρησημοποιείΤιμήΛιανικήςCheckEdit"
        Me.ΧρησημοποιείΤιμήΛιανικήςCheckEdit.Properties.Caption = ""
        Me.ΧρησημοποιείΤιμήΛιανικήςCheckEdit.Size = New System.Drawing.Size(449, 19)
        Me.ΧρησημοποιείΤιμήΛιανικήςCheckEdit.StyleController = Me.LayoutControl1
        Me.ΧρησημοποιείΤιμήΛιανικήςCheckEdit.TabIndex = 18
        '
        'ΠελάτηςΛιανικήςGUIDLookUpEdit
        '
        Me.ΠελάτηςΛιανικήςGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "ΠελάτηςΛιανικήςGUID", True))
        Me.ΠελάτηςΛιανικήςGUIDLookUpEdit.Location = New System.Drawing.Point(153, 264)
        Me.ΠελάτηςΛιανικήςGUIDLookUpEdit.Name = "ΠελάτηςΛιανικήςGUIDLookUpEdit"
        Me.ΠελάτηςΛιανικήςGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject6, "", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject7, "Επιλογή συναλλασσόμενου", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject8, "Άδειασμα περιεχομένου", Nothing, Nothing, True)})
        Me.ΠελάτηςΛιανικήςGUIDLookUpEdit.Properties.NullText = ""
        Me.ΠελάτηςΛιανικήςGUIDLookUpEdit.Size = New System.Drawing.Size(299, 20)
        Me.ΠελάτηςΛιανικήςGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΠελάτηςΛιανικήςGUIDLookUpEdit.TabIndex = 17
        '
        'ΑυτόματηΑρίθμησηCheckEdit
        '
        Me.ΑυτόματηΑρίθμησηCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "ΑυτόματηΑρίθμηση", True))
        Me.ΑυτόματηΑρίθμησηCheckEdit.Location = New System.Drawing.Point(153, 426)
        Me.ΑυτόματηΑρίθμησηCheckEdit.Name = "ΑυτόματηΑρίθμησηCheckEdit"
        Me.ΑυτόματηΑρίθμησηCheckEdit.Properties.Caption = ""
        Me.ΑυτόματηΑρίθμησηCheckEdit.Size = New System.Drawing.Size(135, 19)
        Me.ΑυτόματηΑρίθμησηCheckEdit.StyleController = Me.LayoutControl1
        Me.ΑυτόματηΑρίθμησηCheckEdit.TabIndex = 15
        '
        'ΣκοπόςΔιακίνησηςTextEdit
        '
        Me.ΣκοπόςΔιακίνησηςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "ΣκοπόςΔιακίνησης", True))
        Me.ΣκοπόςΔιακίνησηςTextEdit.Location = New System.Drawing.Point(379, 288)
        Me.ΣκοπόςΔιακίνησηςTextEdit.Name = "ΣκοπόςΔιακίνησηςTextEdit"
        Me.ΣκοπόςΔιακίνησηςTextEdit.Size = New System.Drawing.Size(103, 20)
        Me.ΣκοπόςΔιακίνησηςTextEdit.StyleController = Me.LayoutControl1
        Me.ΣκοπόςΔιακίνησηςTextEdit.TabIndex = 13
        '
        'ΕκκρεμότηταCheckEdit
        '
        Me.ΕκκρεμότηταCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "Εκκρεμότητα", True))
        Me.ΕκκρεμότηταCheckEdit.Location = New System.Drawing.Point(153, 288)
        Me.ΕκκρεμότηταCheckEdit.Name = "ΕκκρεμότηταCheckEdit"
        Me.ΕκκρεμότηταCheckEdit.Properties.Caption = ""
        Me.ΕκκρεμότηταCheckEdit.Size = New System.Drawing.Size(105, 19)
        Me.ΕκκρεμότηταCheckEdit.StyleController = Me.LayoutControl1
        Me.ΕκκρεμότηταCheckEdit.TabIndex = 12
        '
        'ΕπιρεάζειGUIDLookUpEdit
        '
        Me.ΕπιρεάζειGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "ΕπιρεάζειGUID", True))
        Me.ΕπιρεάζειGUIDLookUpEdit.Location = New System.Drawing.Point(153, 216)
        Me.ΕπιρεάζειGUIDLookUpEdit.Name = "ΕπιρεάζειGUIDLookUpEdit"
        Me.ΕπιρεάζειGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΕπιρεάζειGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ΕπιρεάζειGUIDLookUpEdit.Properties.DataSource = Me.ΠαραστατικάΠαράμετροιΕπιρεάζουνBindingSource
        Me.ΕπιρεάζειGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΕπιρεάζειGUIDLookUpEdit.Properties.NullText = ""
        Me.ΕπιρεάζειGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΕπιρεάζειGUIDLookUpEdit.Size = New System.Drawing.Size(299, 20)
        Me.ΕπιρεάζειGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΕπιρεάζειGUIDLookUpEdit.TabIndex = 11
        '
        'ΠαραστατικάΠαράμετροιΕπιρεάζουνBindingSource
        '
        Me.ΠαραστατικάΠαράμετροιΕπιρεάζουνBindingSource.DataMember = "ΠαραστατικάΠαράμετροιΕπιρεάζουν"
        Me.ΠαραστατικάΠαράμετροιΕπιρεάζουνBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΓΓΠΣΚωδικόςTextEdit
        '
        Me.ΓΓΠΣΚωδικόςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάΠαράμετροιBindingSource, "ΓΓΠΣΚωδικός", True))
        Me.ΓΓΠΣΚωδικόςTextEdit.Location = New System.Drawing.Point(153, 312)
        Me.ΓΓΠΣΚωδικόςTextEdit.Name = "ΓΓΠΣΚωδικόςTextEdit"
        Me.ΓΓΠΣΚωδικόςTextEdit.Size = New System.Drawing.Size(103, 20)
        Me.ΓΓΠΣΚωδικόςTextEdit.StyleController = Me.LayoutControl1
        Me.ΓΓΠΣΚωδικόςTextEdit.TabIndex = 10
        '
        'BindingNavigator3
        '
        Me.BindingNavigator3.AddNewItem = Nothing
        Me.BindingNavigator3.AutoSize = False
        Me.BindingNavigator3.CountItem = Nothing
        Me.BindingNavigator3.DeleteItem = Nothing
        Me.BindingNavigator3.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΝέοΈντυποToolStripButton, Me.ΜεταβολήΕντύπουToolStripButton, Me.ΔιαγραφήΕντύπουToolStripButton})
        Me.BindingNavigator3.Location = New System.Drawing.Point(36, 199)
        Me.BindingNavigator3.MoveFirstItem = Nothing
        Me.BindingNavigator3.MoveLastItem = Nothing
        Me.BindingNavigator3.MoveNextItem = Nothing
        Me.BindingNavigator3.MovePreviousItem = Nothing
        Me.BindingNavigator3.Name = "BindingNavigator3"
        Me.BindingNavigator3.PositionItem = Nothing
        Me.BindingNavigator3.Size = New System.Drawing.Size(566, 30)
        Me.BindingNavigator3.TabIndex = 38
        Me.BindingNavigator3.Text = "BindingNavigator3"
        '
        'ΝέοΈντυποToolStripButton
        '
        Me.ΝέοΈντυποToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΝέοΈντυποToolStripButton.Name = "ΝέοΈντυποToolStripButton"
        Me.ΝέοΈντυποToolStripButton.Size = New System.Drawing.Size(74, 27)
        Me.ΝέοΈντυποToolStripButton.Text = "Νέο έντυπο"
        '
        'ΜεταβολήΕντύπουToolStripButton
        '
        Me.ΜεταβολήΕντύπουToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΜεταβολήΕντύπουToolStripButton.Name = "ΜεταβολήΕντύπουToolStripButton"
        Me.ΜεταβολήΕντύπουToolStripButton.Size = New System.Drawing.Size(67, 27)
        Me.ΜεταβολήΕντύπουToolStripButton.Text = "Μεταβολή"
        '
        'ΔιαγραφήΕντύπουToolStripButton
        '
        Me.ΔιαγραφήΕντύπουToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΔιαγραφήΕντύπουToolStripButton.Name = "ΔιαγραφήΕντύπουToolStripButton"
        Me.ΔιαγραφήΕντύπουToolStripButton.Size = New System.Drawing.Size(65, 27)
        Me.ΔιαγραφήΕντύπουToolStripButton.Text = "Διαγραφή"
        '
        'BindingNavigator2
        '
        Me.BindingNavigator2.AddNewItem = Nothing
        Me.BindingNavigator2.AutoSize = False
        Me.BindingNavigator2.CountItem = Nothing
        Me.BindingNavigator2.DeleteItem = Nothing
        Me.BindingNavigator2.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΑκύρωσηΚαταχωρησηςΕκτΛεπToolStripButton, Me.ΑποθήκευσηΕκτΛεπτToolStripButton})
        Me.BindingNavigator2.Location = New System.Drawing.Point(36, 199)
        Me.BindingNavigator2.MoveFirstItem = Nothing
        Me.BindingNavigator2.MoveLastItem = Nothing
        Me.BindingNavigator2.MoveNextItem = Nothing
        Me.BindingNavigator2.MovePreviousItem = Nothing
        Me.BindingNavigator2.Name = "BindingNavigator2"
        Me.BindingNavigator2.PositionItem = Nothing
    End Sub

End Class
