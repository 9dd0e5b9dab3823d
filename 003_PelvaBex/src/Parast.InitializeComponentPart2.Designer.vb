Partial Class Parast
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Parast))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl1.Controls.Add(Me.ΚατηγορίαΦΠΑGUIDLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.ΣκοπόςΔιακίνησηςButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.ΣεΕκκρεμότηταCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.ΑριθμημένοCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.ΕίναιΑκυρωμένοCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.ΚλειδωμένοCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.ΚινήσειςΕιδώνGridControl)
        Me.LayoutControl1.Controls.Add(Me.ΗμερομηνίαΠαραστατικούDateEdit)
        Me.LayoutControl1.Controls.Add(Me.ΠαραστατικόTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΠαραλαβώνTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΕκδότηςTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΑρΚυκλΣυναλλTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΠαρατήρησηTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΠοσότηταTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΤιμήTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΠοσοστόΕκπτωσηςTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΑξίαΕκπτωσηςTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΑξίαTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΑξίαΦΠΑTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΤελικήΑξίαTextEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ΥπόλοιποLayoutControlGroup, Me.LayoutControlItem19, Me.ΜηδενισμόςLayoutControlItem, Me.ΣυναλλασσόμενοςLayoutControlGroup})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 25)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(609, 73, 412, 593)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1088, 568)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'ΥπόλοιποTextEdit
        '
        Me.ΥπόλοιποTextEdit.Location = New System.Drawing.Point(637, 58)
        Me.ΥπόλοιποTextEdit.Name = "ΥπόλοιποTextEdit"
        Me.ΥπόλοιποTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ΥπόλοιποTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ΥπόλοιποTextEdit.Properties.Mask.EditMask = "n2"
        Me.ΥπόλοιποTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΥπόλοιποTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ΥπόλοιποTextEdit.Properties.ReadOnly = True
        Me.ΥπόλοιποTextEdit.Size = New System.Drawing.Size(140, 20)
        Me.ΥπόλοιποTextEdit.StyleController = Me.LayoutControl1
        Me.ΥπόλοιποTextEdit.TabIndex = 17
        Me.ΥπόλοιποTextEdit.TabStop = False
        '
        'Flag3CheckEdit
        '
        Me.Flag3CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "flag3", True))
        Me.Flag3CheckEdit.Location = New System.Drawing.Point(580, 82)
        Me.Flag3CheckEdit.Name = "Flag3CheckEdit"
        Me.Flag3CheckEdit.Properties.Caption = "Μηδενισμός ποσοτήτων ειδών που δεν μετρήθηκαν"
        Me.Flag3CheckEdit.Size = New System.Drawing.Size(472, 19)
        Me.Flag3CheckEdit.StyleController = Me.LayoutControl1
        Me.Flag3CheckEdit.TabIndex = 78
        '
        'ΠαραστατικάBindingSource
        '
        Me.ΠαραστατικάBindingSource.DataMember = "Παραστατικά"
        Me.ΠαραστατικάBindingSource.DataSource = Me.evteno2DataSetΠαραστ
        '
        'evteno2DataSetΠαραστ
        '
        Me.evteno2DataSetΠαραστ.DataSetName = "evteno2DataSetΠαραστ"
        Me.evteno2DataSetΠαραστ.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΣχόλιαMemoEdit
        '
        Me.ΣχόλιαMemoEdit.Location = New System.Drawing.Point(843, 58)
        Me.ΣχόλιαMemoEdit.Name = "ΣχόλιαMemoEdit"
        Me.ΣχόλιαMemoEdit.Properties.ReadOnly = True
        Me.ΣχόλιαMemoEdit.Size = New System.Drawing.Size(192, 116)
        Me.ΣχόλιαMemoEdit.StyleController = Me.LayoutControl1
        ToolTipTitleItem9.Text = "Σχόλια:"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Σχόλια από τα γενικά στοιχεία του συναλλασσόμενου"
        SuperToolTip1.Items.Add(ToolTipTitleItem9)
        SuperToolTip1.Items.Add(ToolTipItem9)
        Me.ΣχόλιαMemoEdit.SuperTip = SuperToolTip1
        Me.ΣχόλιαMemoEdit.TabIndex = 74
        Me.ΣχόλιαMemoEdit.TabStop = False
        '
        'ΟικονομικάΣτοιχείαPictureEdit
        '
        Me.ΟικονομικάΣτοιχείαPictureEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ΟικονομικάΣτοιχείαPictureEdit.EditValue = resources.GetObject("ΟικονομικάΣτοιχείαPictureEdit.EditValue")
        Me.ΟικονομικάΣτοιχείαPictureEdit.Location = New System.Drawing.Point(308, 142)
        Me.ΟικονομικάΣτοιχείαPictureEdit.Name = "ΟικονομικάΣτοιχείαPictureEdit"
        Me.ΟικονομικάΣτοιχείαPictureEdit.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.ΟικονομικάΣτοιχείαPictureEdit.Size = New System.Drawing.Size(20, 20)
        Me.ΟικονομικάΣτοιχείαPictureEdit.StyleController = Me.LayoutControl1
        ToolTipItem10.Text = "Αναλυτική κίνηση, οικονομικά στοιχεία"
        SuperToolTip2.Items.Add(ToolTipItem10)
        Me.ΟικονομικάΣτοιχείαPictureEdit.SuperTip = SuperToolTip2
        Me.ΟικονομικάΣτοιχείαPictureEdit.TabIndex = 72
        '
        'ΓενικάΣτοιχείαPictureEdit
        '
        Me.ΓενικάΣτοιχείαPictureEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ΓενικάΣτοιχείαPictureEdit.EditValue = resources.GetObject("ΓενικάΣτοιχείαPictureEdit.EditValue")
        Me.ΓενικάΣτοιχείαPictureEdit.Location = New System.Drawing.Point(284, 142)
        Me.ΓενικάΣτοιχείαPictureEdit.Name = "ΓενικάΣτοιχείαPictureEdit"
        Me.ΓενικάΣτοιχείαPictureEdit.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.ΓενικάΣτοιχείαPictureEdit.Size = New System.Drawing.Size(20, 20)
        Me.ΓενικάΣτοιχείαPictureEdit.StyleController = Me.LayoutControl1
        ToolTipItem11.Text = "Γενικά στοιχεία"
        SuperToolTip3.Items.Add(ToolTipItem11)
        Me.ΓενικάΣτοιχείαPictureEdit.SuperTip = SuperToolTip3
        Me.ΓενικάΣτοιχείαPictureEdit.TabIndex = 71
        '
        'ΤρόποςΠληρωμήςGUIDLookUpEdit
        '
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΤρόποςΠληρωμήςGUID", True))
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Location = New System.Drawing.Point(593, 58)
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Name = "ΤρόποςΠληρωμήςGUIDLookUpEdit"
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Properties.DataSource = Me.ΤρόποιΠληρωμήςBindingSource
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Properties.NullText = ""
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Size = New System.Drawing.Size(125, 20)
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.TabIndex = 21
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.TabStop = False
        '
        'ΤρόποιΠληρωμήςBindingSource
        '
        Me.ΤρόποιΠληρωμήςBindingSource.DataMember = "ΤρόποιΠληρωμής"
        Me.ΤρόποιΠληρωμήςBindingSource.DataSource = Me.evteno2DataSetΠαραστ
        '
        'ΕπωνυμιαButtonEdit
        '
        Me.ΕπωνυμιαButtonEdit.EnterMoveNextControl = True
        Me.ΕπωνυμιαButtonEdit.Location = New System.Drawing.Point(389, 118)
        Me.ΕπωνυμιαButtonEdit.Name = "ΕπωνυμιαButtonEdit"
        Me.ΕπωνυμιαButtonEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ΕπωνυμιαButtonEdit.Properties.Appearance.Options.UseFont = True
        Me.ΕπωνυμιαButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "Αναζήτηση", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "Νέος", Nothing, Nothing, True)})
        Me.ΕπωνυμιαButtonEdit.Size = New System.Drawing.Size(103, 20)
        Me.ΕπωνυμιαButtonEdit.StyleController = Me.LayoutControl1
        Me.ΕπωνυμιαButtonEdit.TabIndex = 8
        '
        'ΑιτιολογίαTextEdit
        '
        Me.ΑιτιολογίαTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "Αιτιολογία", True))
        Me.ΑιτιολογίαTextEdit.Location = New System.Drawing.Point(141, 221)
        Me.ΑιτιολογίαTextEdit.Name = "ΑιτιολογίαTextEdit"
        Me.ΑιτιολογίαTextEdit.Size = New System.Drawing.Size(355, 20)
        Me.ΑιτιολογίαTextEdit.StyleController = Me.LayoutControl1
        Me.ΑιτιολογίαTextEdit.TabIndex = 23
        '
        'διευθυνσηΠαραδButtonEdit
        '
        Me.διευθυνσηΠαραδButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΔιεύθυνσηΠαράδοσης", True))
        Me.διευθυνσηΠαραδButtonEdit.Location = New System.Drawing.Point(141, 245)
        Me.διευθυνσηΠαραδButtonEdit.Name = "διευθυνσηΠαραδButtonEdit"
        Me.διευθυνσηΠαραδButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, True)})
        Me.διευθυνσηΠαραδButtonEdit.Size = New System.Drawing.Size(355, 20)
        Me.διευθυνσηΠαραδButtonEdit.StyleController = Me.LayoutControl1
        Me.διευθυνσηΠαραδButtonEdit.TabIndex = 22
        '
        'ΤιμοκατάλογοςGUIDLookUpEdit
        '
        Me.ΤιμοκατάλογοςGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΤιμοκατάλογοςGUID", True))
        Me.ΤιμοκατάλογοςGUIDLookUpEdit.Enabled = False
        Me.ΤιμοκατάλογοςGUIDLookUpEdit.Location = New System.Drawing.Point(629, 242)
        Me.ΤιμοκατάλογοςGUIDLookUpEdit.Name = "ΤιμοκατάλογοςGUIDLookUpEdit"
        Me.ΤιμοκατάλογοςGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΤιμοκατάλογοςGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΤιμοκατάλογοςGUIDLookUpEdit.Properties.DataSource = Me.ΣυναλλΕίδηΤιμοκΕπικBindingSource
        Me.ΤιμοκατάλογοςGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΤιμοκατάλογοςGUIDLookUpEdit.Properties.NullText = ""
        Me.ΤιμοκατάλογοςGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΤιμοκατάλογοςGUIDLookUpEdit.Size = New System.Drawing.Size(423, 20)
        Me.ΤιμοκατάλογοςGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΤιμοκατάλογοςGUIDLookUpEdit.TabIndex = 67
        '
        'ΣυναλλΕίδηΤιμοκΕπικBindingSource
        '
        Me.ΣυναλλΕίδηΤιμοκΕπικBindingSource.DataMember = "ΣυναλλΕίδηΤιμοκΕπικ"
        Me.ΣυναλλΕίδηΤιμοκΕπικBindingSource.DataSource = Me.evteno2DataSetΠαραστ
        '
        'ΣυσκευασίαPickingTextEdit
        '
        Me.ΣυσκευασίαPickingTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΣυσκευασίαPicking", True))
        Me.ΣυσκευασίαPickingTextEdit.Enabled = False
        Me.ΣυσκευασίαPickingTextEdit.Location = New System.Drawing.Point(629, 388)
        Me.ΣυσκευασίαPickingTextEdit.Name = "ΣυσκευασίαPickingTextEdit"
        Me.ΣυσκευασίαPickingTextEdit.Size = New System.Drawing.Size(115, 20)
        Me.ΣυσκευασίαPickingTextEdit.StyleController = Me.LayoutControl1
        Me.ΣυσκευασίαPickingTextEdit.TabIndex = 63
        '
        'ΣυσκευασίαΠεριεχόμενοTextEdit
        '
        Me.ΣυσκευασίαΠεριεχόμενοTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΣυσκευασίαΠεριεχόμενο", True))
        Me.ΣυσκευασίαΠεριεχόμενοTextEdit.Enabled = False
        Me.ΣυσκευασίαΠεριεχόμενοTextEdit.Location = New System.Drawing.Point(629, 363)
        Me.ΣυσκευασίαΠεριεχόμενοTextEdit.Name = "ΣυσκευασίαΠεριεχόμενοTextEdit"
        Me.ΣυσκευασίαΠεριεχόμενοTextEdit.Size = New System.Drawing.Size(115, 20)
        Me.ΣυσκευασίαΠεριεχόμενοTextEdit.StyleController = Me.LayoutControl1
        Me.ΣυσκευασίαΠεριεχόμενοTextEdit.TabIndex = 62
        '
        'ΣυσκευασίαΕίδοςTextEdit
        '
        Me.ΣυσκευασίαΕίδοςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΣυσκευασίαΕίδος", True))
        Me.ΣυσκευασίαΕίδοςTextEdit.Enabled = False
        Me.ΣυσκευασίαΕίδοςTextEdit.Location = New System.Drawing.Point(629, 336)
        Me.ΣυσκευασίαΕίδοςTextEdit.Name = "ΣυσκευασίαΕίδοςTextEdit"
        Me.ΣυσκευασίαΕίδοςTextEdit.Size = New System.Drawing.Size(115, 20)
        Me.ΣυσκευασίαΕίδοςTextEdit.StyleController = Me.LayoutControl1
        Me.ΣυσκευασίαΕίδοςTextEdit.TabIndex = 61
        '
        'ΣυσκευασίαKόλαTextEdit
        '
        Me.ΣυσκευασίαKόλαTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΣυσκευασίαKόλα", True))
        Me.ΣυσκευασίαKόλαTextEdit.Enabled = False
        Me.ΣυσκευασίαKόλαTextEdit.Location = New System.Drawing.Point(629, 309)
        Me.ΣυσκευασίαKόλαTextEdit.Name = "ΣυσκευασίαKόλαTextEdit"
        Me.ΣυσκευασίαKόλαTextEdit.Size = New System.Drawing.Size(115, 20)
        Me.ΣυσκευασίαKόλαTextEdit.StyleController = Me.LayoutControl1
        Me.ΣυσκευασίαKόλαTextEdit.TabIndex = 60
        '
        'ΣχετικάTextEdit
        '
        Me.ΣχετικάTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "Σχετικά", True))
        Me.ΣχετικάTextEdit.Location = New System.Drawing.Point(629, 218)
        Me.ΣχετικάTextEdit.Name = "ΣχετικάTextEdit"
        Me.ΣχετικάTextEdit.Size = New System.Drawing.Size(423, 20)
        Me.ΣχετικάTextEdit.StyleController = Me.LayoutControl1
        Me.ΣχετικάTextEdit.TabIndex = 59
        '
        'ΑυτοκίνητοIDLookUpEdit
        '
        Me.ΑυτοκίνητοIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΑυτοκίνητοID", True))
        Me.ΑυτοκίνητοIDLookUpEdit.Location = New System.Drawing.Point(141, 149)
        Me.ΑυτοκίνητοIDLookUpEdit.Name = "ΑυτοκίνητοIDLookUpEdit"
        Me.ΑυτοκίνητοIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΑυτοκίνητοIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΑρΚυκλοφορίας", "Μεταφορικό μέσο", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΑυτοκίνητοIDLookUpEdit.Properties.DataSource = Me.ΑυτοκίνηταBindingSource
        Me.ΑυτοκίνητοIDLookUpEdit.Properties.DisplayMember = "ΑρΚυκλοφορίας"
        Me.ΑυτοκίνητοIDLookUpEdit.Properties.NullText = ""
        Me.ΑυτοκίνητοIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΑυτοκίνητοIDLookUpEdit.Size = New System.Drawing.Size(355, 20)
        Me.ΑυτοκίνητοIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΑυτοκίνητοIDLookUpEdit.TabIndex = 58
        '
        'ΑυτοκίνηταBindingSource
        '
        Me.ΑυτοκίνηταBindingSource.DataMember = "Αυτοκίνητα"
        Me.ΑυτοκίνηταBindingSource.DataSource = Me.evteno2DataSetΠαραστ
        '
        'ΠωλητήςIDLookUpEdit
        '
        Me.ΠωλητήςIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΠωλητήςID", True))
        Me.ΠωλητήςIDLookUpEdit.Enabled = False
        Me.ΠωλητήςIDLookUpEdit.Location = New System.Drawing.Point(629, 194)
        Me.ΠωλητήςIDLookUpEdit.Name = "ΠωλητήςIDLookUpEdit"
        Me.ΠωλητήςIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΠωλητήςIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Όνομα", "Όνομα", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΠωλητήςIDLookUpEdit.Properties.DataSource = Me.ΠωλητέςBindingSource
        Me.ΠωλητήςIDLookUpEdit.Properties.DisplayMember = "Όνομα"
        Me.ΠωλητήςIDLookUpEdit.Properties.NullText = ""
        Me.ΠωλητήςIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΠωλητήςIDLookUpEdit.Size = New System.Drawing.Size(423, 20)
        Me.ΠωλητήςIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΠωλητήςIDLookUpEdit.TabIndex = 57
        '
        'ΠωλητέςBindingSource
        '
        Me.ΠωλητέςBindingSource.DataMember = "Πωλητές"
        Me.ΠωλητέςBindingSource.DataSource = Me.evteno2DataSetΠαραστ
        '
        'ΑΠΧ_GUIDLookUpEdit
        '
        Me.ΑΠΧ_GUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΑΠΧ_GUID", True))
        Me.ΑΠΧ_GUIDLookUpEdit.Location = New System.Drawing.Point(141, 125)
        Me.ΑΠΧ_GUIDLookUpEdit.Name = "ΑΠΧ_GUIDLookUpEdit"
        Me.ΑΠΧ_GUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΑΠΧ_GUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠεριγραφήΑΠΧ", "Περιγραφή ΑΠΧ", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΑΠΧ_GUIDLookUpEdit.Properties.DataSource = Me.ΕίδηΑποθήκεςBindingSource
        Me.ΑΠΧ_GUIDLookUpEdit.Properties.DisplayMember = "ΠεριγραφήΑΠΧ"
        Me.ΑΠΧ_GUIDLookUpEdit.Properties.NullText = ""
        Me.ΑΠΧ_GUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΑΠΧ_GUIDLookUpEdit.Size = New System.Drawing.Size(355, 20)
        Me.ΑΠΧ_GUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΑΠΧ_GUIDLookUpEdit.TabIndex = 56
        '
        'ΕίδηΑποθήκεςBindingSource
        '
        Me.ΕίδηΑποθήκεςBindingSource.DataMember = "ΕίδηΑποθήκες"
        Me.ΕίδηΑποθήκεςBindingSource.DataSource = Me.evteno2DataSetΠαραστ
        '
        'ΗμερομηνίαΕξόφλησηςDateEdit
        '
        Me.ΗμερομηνίαΕξόφλησηςDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΗμερομηνίαΕξόφλησης", True))
        Me.ΗμερομηνίαΕξόφλησηςDateEdit.EditValue = Nothing
        Me.ΗμερομηνίαΕξόφλησηςDateEdit.Enabled = False
        Me.ΗμερομηνίαΕξόφλησηςDateEdit.Location = New System.Drawing.Point(629, 146)
        Me.ΗμερομηνίαΕξόφλησηςDateEdit.Name = "ΗμερομηνίαΕξόφλησηςDateEdit"
        Me.ΗμερομηνίαΕξόφλησηςDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΗμερομηνίαΕξόφλησηςDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ΗμερομηνίαΕξόφλησηςDateEdit.Size = New System.Drawing.Size(423, 20)
        Me.ΗμερομηνίαΕξόφλησηςDateEdit.StyleController = Me.LayoutControl1
        Me.ΗμερομηνίαΕξόφλησηςDateEdit.TabIndex = 52
        '
        'ΩραΑποστολήςDateEdit
        '
        Me.ΩραΑποστολήςDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΩραΑποστολής", True))
        Me.ΩραΑποστολήςDateEdit.EditValue = Nothing
        Me.ΩραΑποστολήςDateEdit.Enabled = False
        Me.ΩραΑποστολήςDateEdit.Location = New System.Drawing.Point(360, 77)
        Me.ΩραΑποστολήςDateEdit.Name = "ΩραΑποστολήςDateEdit"
        Me.ΩραΑποστολήςDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΩραΑποστολήςDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ΩραΑποστολήςDateEdit.Size = New System.Drawing.Size(136, 20)
        Me.ΩραΑποστολήςDateEdit.StyleController = Me.LayoutControl1
        Me.ΩραΑποστολήςDateEdit.TabIndex = 25
        '
        'ΗμερομηνίαΕναρξηςΑποστολήςDateEdit
        '
        Me.ΗμερομηνίαΕναρξηςΑποστολήςDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΗμερομηνίαΕναρξηςΑποστολής", True))
        Me.ΗμερομηνίαΕναρξηςΑποστολήςDateEdit.EditValue = Nothing
        Me.ΗμερομηνίαΕναρξηςΑποστολήςDateEdit.Enabled = False
        Me.ΗμερομηνίαΕναρξηςΑποστολήςDateEdit.Location = New System.Drawing.Point(141, 77)
        Me.ΗμερομηνίαΕναρξηςΑποστολήςDateEdit.Name = "ΗμερομηνίαΕναρξηςΑποστολήςDateEdit"
        Me.ΗμερομηνίαΕναρξηςΑποστολήςDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΗμερομηνίαΕναρξηςΑποστολήςDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ΗμερομηνίαΕναρξηςΑποστολήςDateEdit.Size = New System.Drawing.Size(110, 20)
        Me.ΗμερομηνίαΕναρξηςΑποστολήςDateEdit.StyleController = Me.LayoutControl1
        Me.ΗμερομηνίαΕναρξηςΑποστολήςDateEdit.TabIndex = 24
        '
        'ΑριθμόςSpinEdit
        '
        Me.ΑριθμόςSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "Αριθμός", True))
        Me.ΑριθμόςSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ΑριθμόςSpinEdit.Location = New System.Drawing.Point(141, 431)
        Me.ΑριθμόςSpinEdit.Name = "ΑριθμόςSpinEdit"
        Me.ΑριθμόςSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "", Nothing, Nothing, True)})
        Me.ΑριθμόςSpinEdit.Properties.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ΑριθμόςSpinEdit.Size = New System.Drawing.Size(89, 20)
        Me.ΑριθμόςSpinEdit.StyleController = Me.LayoutControl1
        Me.ΑριθμόςSpinEdit.TabIndex = 77
        '
        'ΠεριγραφήΕίδουςTextEdit
        '
        Me.ΠεριγραφήΕίδουςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΠεριγραφήΕίδους", True))
        Me.ΠεριγραφήΕίδουςTextEdit.Location = New System.Drawing.Point(374, 152)
        Me.ΠεριγραφήΕίδουςTextEdit.Name = "ΠεριγραφήΕίδουςTextEdit"
        Me.ΠεριγραφήΕίδουςTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ΠεριγραφήΕίδουςTextEdit.Properties.Appearance.Options.UseFont = True
        Me.ΠεριγραφήΕίδουςTextEdit.Properties.ReadOnly = True
        Me.ΠεριγραφήΕίδουςTextEdit.Size = New System.Drawing.Size(678, 20)
        Me.ΠεριγραφήΕίδουςTextEdit.StyleController = Me.LayoutControl1
        Me.ΠεριγραφήΕίδουςTextEdit.TabIndex = 76
        '
        'ΚινήσειςΕιδώνBindingSource
        '
        Me.ΚινήσειςΕιδώνBindingSource.DataSource = Me.ΠαραστατικάBindingSource
        Me.ΚινήσειςΕιδώνBindingSource.DataMember = "Παραστατικά_ΚινήσειςΕιδών"
        '
        'ΚωδικόςΕίδουςTextEdit
        '
        Me.ΚωδικόςΕίδουςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΚωδικόςΕίδους", True))
        Me.ΚωδικόςΕίδουςTextEdit.Location = New System.Drawing.Point(141, 152)
        Me.ΚωδικόςΕίδουςTextEdit.Name = "ΚωδικόςΕίδουςTextEdit"
        Me.ΚωδικόςΕίδουςTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ΚωδικόςΕίδουςTextEdit.Properties.Appearance.Options.UseFont = True
        Me.ΚωδικόςΕίδουςTextEdit.Properties.ReadOnly = True
        Me.ΚωδικόςΕίδουςTextEdit.Size = New System.Drawing.Size(124, 20)
        Me.ΚωδικόςΕίδουςTextEdit.StyleController = Me.LayoutControl1
        Me.ΚωδικόςΕίδουςTextEdit.TabIndex = 75
        '
        'ΣχόλιοMemoEdit
        '
        Me.ΣχόλιοMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "Σχόλιο", True))
        Me.ΣχόλιοMemoEdit.Location = New System.Drawing.Point(856, 207)
        Me.ΣχόλιοMemoEdit.Name = "ΣχόλιοMemoEdit"
        Me.ΣχόλιοMemoEdit.Size = New System.Drawing.Size(184, 141)
        Me.ΣχόλιοMemoEdit.StyleController = Me.LayoutControl1
        Me.ΣχόλιοMemoEdit.TabIndex = 73
        '
        'ΑκυρωτικόΠαραστατικόTextEdit
        '
        Me.ΑκυρωτικόΠαραστατικόTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΑκυρωτικόΠαραστατικό", True))
        Me.ΑκυρωτικόΠαραστατικόTextEdit.Location = New System.Drawing.Point(363, 360)
        Me.ΑκυρωτικόΠαραστατικόTextEdit.Name = "ΑκυρωτικόΠαραστατικόTextEdit"
        Me.ΑκυρωτικόΠαραστατικόTextEdit.Size = New System.Drawing.Size(123, 20)
        Me.ΑκυρωτικόΠαραστατικόTextEdit.StyleController = Me.LayoutControl1
        Me.ΑκυρωτικόΠαραστατικόTextEdit.TabIndex = 55
        '
        'ΗμερομηνίαΑκυρωτικούDateEdit
        '
        Me.ΗμερομηνίαΑκυρωτικούDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΗμερομηνίαΑκυρωτικού", True))
        Me.ΗμερομηνίαΑκυρωτικούDateEdit.EditValue = Nothing
        Me.ΗμερομηνίαΑκυρωτικούDateEdit.Location = New System.Drawing.Point(363, 384)
        Me.ΗμερομηνίαΑκυρωτικούDateEdit.Name = "ΗμερομηνίαΑκυρωτικούDateEdit"
        Me.ΗμερομηνίαΑκυρωτικούDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΗμερομηνίαΑκυρωτικούDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ΗμερομηνίαΑκυρωτικούDateEdit.Size = New System.Drawing.Size(123, 20)
        Me.ΗμερομηνίαΑκυρωτικούDateEdit.StyleController = Me.LayoutControl1
        Me.ΗμερομηνίαΑκυρωτικούDateEdit.TabIndex = 54
        '
        'ΑριθμόςΑκυρωτικούSpinEdit
        '
        Me.ΑριθμόςΑκυρωτικούSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΑριθμόςΑκυρωτικού", True))
        Me.ΑριθμόςΑκυρωτικούSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ΑριθμόςΑκυρωτικούSpinEdit.Location = New System.Drawing.Point(363, 408)
        Me.ΑριθμόςΑκυρωτικούSpinEdit.Name = "ΑριθμόςΑκυρωτικούSpinEdit"
        Me.ΑριθμόςΑκυρωτικούSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, "", Nothing, Nothing, True)})
        Me.ΑριθμόςΑκυρωτικούSpinEdit.Size = New System.Drawing.Size(123, 20)
        Me.ΑριθμόςΑκυρωτικούSpinEdit.StyleController = Me.LayoutControl1
        Me.ΑριθμόςΑκυρωτικούSpinEdit.TabIndex = 53
        '
        'ΠεριγραφήΜονΜέτρησηςButtonEdit
        '
        Me.ΠεριγραφήΜονΜέτρησηςButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΠεριγραφήΜονΜέτρησης", True))
        Me.ΠεριγραφήΜονΜέτρησηςButtonEdit.Location = New System.Drawing.Point(153, 298)
        Me.ΠεριγραφήΜονΜέτρησηςButtonEdit.Name = "ΠεριγραφήΜονΜέτρησηςButtonEdit"
        Me.ΠεριγραφήΜονΜέτρησηςButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ΠεριγραφήΜονΜέτρησηςButtonEdit.Properties.ReadOnly = True
        Me.ΠεριγραφήΜονΜέτρησηςButtonEdit.Size = New System.Drawing.Size(139, 20)
        Me.ΠεριγραφήΜονΜέτρησηςButtonEdit.StyleController = Me.LayoutControl1
        Me.ΠεριγραφήΜονΜέτρησηςButtonEdit.TabIndex = 51
        '
        'ΕιδικήΑξία3TextEdit
        '
        Me.ΕιδικήΑξία3TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΕιδικήΑξία3", True))
        Me.ΕιδικήΑξία3TextEdit.Location = New System.Drawing.Point(153, 212)
        Me.ΕιδικήΑξία3TextEdit.Name = "ΕιδικήΑξία3TextEdit"
        Me.ΕιδικήΑξία3TextEdit.Properties.ReadOnly = True
        Me.ΕιδικήΑξία3TextEdit.Size = New System.Drawing.Size(97, 20)
        Me.ΕιδικήΑξία3TextEdit.StyleController = Me.LayoutControl1
        Me.ΕιδικήΑξία3TextEdit.TabIndex = 50
        '
        'ΣυνΜικτόΒάροςΚιβωτίουTextEdit
        '
        Me.ΣυνΜικτόΒάροςΚιβωτίουTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΚινήσειςΕιδώνBindingSource, "ΣυνΜικτόΒάροςΚιβωτίου", True))
        Me.ΣυνΜικτόΒάροςΚιβωτίουTextEdit.Location = New System.Drawing.Point(153, 413)
        Me.ΣυνΜικτόΒάροςΚιβωτίουTextEdit.Name = "ΣυνΜικτόΒάροςΚιβωτίουTextEdit"
        Me.ΣυνΜικτόΒάροςΚιβωτίουTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ΣυνΜικτόΒάροςΚιβωτίουTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ΣυνΜικτόΒάροςΚιβωτίουTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΣυνΜικτόΒάροςΚιβωτίουTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    End Sub

End Class
