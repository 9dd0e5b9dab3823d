Partial Class Par
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Par))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ΈξοδοςToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.SettingsToolStripButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ΑνανέωσηToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΕκτύπωσηToolStripButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ΑποθήκευσηToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.BindingNavigator2 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ΔιαγραφήΓραμμήςToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΟικονομικάΣτοιχείαPictureEdit = New DevExpress.XtraEditors.PictureEdit()
        Me.ΓενικάΣτοιχείαPictureEdit = New DevExpress.XtraEditors.PictureEdit()
        Me.ΥπόλοιποTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΑιτιολογίαTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΠαραστατικάBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Evteno2DataSet = New QuameFen.evteno2DataSet()
        Me.ΧρήματαΚινήσειςGridControl = New DevExpress.XtraGrid.GridControl()
        Me.ΧρήματαΚινήσειςBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠαραστατικόGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑξία = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit_Αξία = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.colΧρΛογαριασμόςGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit_ΧρΛογ = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ΧρήματαΛογαριασμοίBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colΧρήματαGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit_Αριθμός = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ΧρήματαBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Evteno2DataSetΕπιταγές = New QuameFen.evteno2DataSetΕπιταγές()
        Me.colΛήξη = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditΛήξη = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colΕπωνυμία = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΤράπεζα = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ΣυναλλασσόμενοςΕπωνυμίαButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.ΗμερομηνίαΠαραστατικούDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ΠαραστατικόTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΠαραστατικάΠαράμετροιBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ΥπόλοιποLayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ΣυναλλασσόμενοςLayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ΧρήματαΛογαριασμοίBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΧρήματαΑναλυτικάBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΕπιλογεςΓιαΕπιταγηBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Evteno2DataSet1 = New QuameFen.evteno2DataSet()
        Me.ΠαραστατικάTableAdapter = New QuameFen.evteno2DataSetTableAdapters.ΠαραστατικάTableAdapter()
        Me.TableAdapterManager = New QuameFen.evteno2DataSetTableAdapters.TableAdapterManager()
        Me.ΧρήματαΚινήσειςTableAdapter = New QuameFen.evteno2DataSetTableAdapters.ΧρήματαΚινήσειςTableAdapter()
        Me.AppParamsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AppParamsTableAdapter = New QuameFen.evteno2DataSetTableAdapters.AppParamsTableAdapter()
        Me.ΧρήματαΛογαριασμοίTableAdapter = New QuameFen.evteno2DataSetTableAdapters.ΧρήματαΛογαριασμοίTableAdapter()
        Me.ΧρήματαΑναλυτικάTableAdapter = New QuameFen.evteno2DataSetTableAdapters.ΧρήματαΑναλυτικάTableAdapter()
        Me.ΠαραστατικάΠαράμετροιTableAdapter = New QuameFen.evteno2DataSetTableAdapters.ΠαραστατικάΠαράμετροιTableAdapter()
        Me.ΧρήματαTableAdapter = New QuameFen.evteno2DataSetΕπιταγέςTableAdapters.ΧρήματαTableAdapter()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator2.SuspendLayout()
        CType(Me.ΟικονομικάΣτοιχείαPictureEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΓενικάΣτοιχείαPictureEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΥπόλοιποTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑιτιολογίαTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠαραστατικάBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΧρήματαΚινήσειςGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΧρήματαΚινήσειςBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit_Αξία, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit_ΧρΛογ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΧρήματαΛογαριασμοίBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit_Αριθμός, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΧρήματαBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Evteno2DataSetΕπιταγές, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΛήξη, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣυναλλασσόμενοςΕπωνυμίαButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΗμερομηνίαΠαραστατικούDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΗμερομηνίαΠαραστατικούDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠαραστατικόTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠαραστατικάΠαράμετροιBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΥπόλοιποLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣυναλλασσόμενοςLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΧρήματαΛογαριασμοίBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΧρήματαΑναλυτικάBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕπιλογεςΓιαΕπιταγηBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Evteno2DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppParamsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΈξοδοςToolStripButton1, Me.SettingsToolStripButton2, Me.ΑνανέωσηToolStripButton, Me.ΕκτύπωσηToolStripButton, Me.ΑποθήκευσηToolStripButton})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(831, 25)
        Me.BindingNavigator1.TabIndex = 7
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'ΈξοδοςToolStripButton1
        '
        Me.ΈξοδοςToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΈξοδοςToolStripButton1.Name = "ΈξοδοςToolStripButton1"
        Me.ΈξοδοςToolStripButton1.Size = New System.Drawing.Size(50, 22)
        Me.ΈξοδοςToolStripButton1.Text = "Έξοδος"
        '
        'SettingsToolStripButton2
        '
        Me.SettingsToolStripButton2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.SettingsToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SettingsToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SettingsToolStripButton2.Name = "SettingsToolStripButton2"
        Me.SettingsToolStripButton2.Size = New System.Drawing.Size(13, 22)
        Me.SettingsToolStripButton2.Text = "Settings"
        Me.SettingsToolStripButton2.Visible = False
        '
        'ΑνανέωσηToolStripButton
        '
        Me.ΑνανέωσηToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ΑνανέωσηToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΑνανέωσηToolStripButton.Name = "ΑνανέωσηToolStripButton"
        Me.ΑνανέωσηToolStripButton.Size = New System.Drawing.Size(68, 22)
        Me.ΑνανέωσηToolStripButton.Text = "Ανανέωση"
        '
        'ΕκτύπωσηToolStripButton
        '
        Me.ΕκτύπωσηToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ΕκτύπωσηToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΕκτύπωσηToolStripButton.Name = "ΕκτύπωσηToolStripButton"
        Me.ΕκτύπωσηToolStripButton.Size = New System.Drawing.Size(78, 22)
        Me.ΕκτύπωσηToolStripButton.Text = "Εκτύπωση"
        '
        'ΑποθήκευσηToolStripButton
        '
        Me.ΑποθήκευσηToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΑποθήκευσηToolStripButton.Name = "ΑποθήκευσηToolStripButton"
        Me.ΑποθήκευσηToolStripButton.Size = New System.Drawing.Size(80, 22)
        Me.ΑποθήκευσηToolStripButton.Text = "Αποθήκευση"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.BindingNavigator2)
        Me.LayoutControl1.Controls.Add(Me.ΟικονομικάΣτοιχείαPictureEdit)
        Me.LayoutControl1.Controls.Add(Me.ΓενικάΣτοιχείαPictureEdit)
        Me.LayoutControl1.Controls.Add(Me.ΥπόλοιποTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΑιτιολογίαTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΧρήματαΚινήσειςGridControl)
        Me.LayoutControl1.Controls.Add(Me.ΣυναλλασσόμενοςΕπωνυμίαButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.ΗμερομηνίαΠαραστατικούDateEdit)
        Me.LayoutControl1.Controls.Add(Me.ΠαραστατικόTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 25)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(769, 158, 419, 595)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(831, 414)
        Me.LayoutControl1.TabIndex = 8
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'BindingNavigator2
        '
        Me.BindingNavigator2.AddNewItem = Nothing
        Me.BindingNavigator2.AutoSize = False
        Me.BindingNavigator2.CountItem = Nothing
        Me.BindingNavigator2.DeleteItem = Nothing
        Me.BindingNavigator2.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΔιαγραφήΓραμμήςToolStripButton})
        Me.BindingNavigator2.Location = New System.Drawing.Point(24, 168)
        Me.BindingNavigator2.MoveFirstItem = Nothing
        Me.BindingNavigator2.MoveLastItem = Nothing
        Me.BindingNavigator2.MoveNextItem = Nothing
        Me.BindingNavigator2.MovePreviousItem = Nothing
        Me.BindingNavigator2.Name = "BindingNavigator2"
        Me.BindingNavigator2.PositionItem = Nothing
        Me.BindingNavigator2.Size = New System.Drawing.Size(783, 30)
        Me.BindingNavigator2.TabIndex = 74
        Me.BindingNavigator2.Text = "BindingNavigator2"
        '
        'ΔιαγραφήΓραμμήςToolStripButton
        '
        Me.ΔιαγραφήΓραμμήςToolStripButton.Image = CType(resources.GetObject("ΔιαγραφήΓραμμήςToolStripButton.Image"), System.Drawing.Image)
        Me.ΔιαγραφήΓραμμήςToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΔιαγραφήΓραμμήςToolStripButton.Name = "ΔιαγραφήΓραμμήςToolStripButton"
        Me.ΔιαγραφήΓραμμήςToolStripButton.Size = New System.Drawing.Size(131, 27)
        Me.ΔιαγραφήΓραμμήςToolStripButton.Text = "Διαγραφή γραμμής"
        '
        'ΟικονομικάΣτοιχείαPictureEdit
        '
        Me.ΟικονομικάΣτοιχείαPictureEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ΟικονομικάΣτοιχείαPictureEdit.Location = New System.Drawing.Point(48, 120)
        Me.ΟικονομικάΣτοιχείαPictureEdit.Name = "ΟικονομικάΣτοιχείαPictureEdit"
        Me.ΟικονομικάΣτοιχείαPictureEdit.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.ΟικονομικάΣτοιχείαPictureEdit.Size = New System.Drawing.Size(20, 20)
        Me.ΟικονομικάΣτοιχείαPictureEdit.StyleController = Me.LayoutControl1
        ToolTipItem1.Text = "Αναλυτική κίνηση, οικονομικά στοιχεία"
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ΟικονομικάΣτοιχείαPictureEdit.SuperTip = SuperToolTip1
        Me.ΟικονομικάΣτοιχείαPictureEdit.TabIndex = 73
        '
        'ΓενικάΣτοιχείαPictureEdit
        '
        Me.ΓενικάΣτοιχείαPictureEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ΓενικάΣτοιχείαPictureEdit.Location = New System.Drawing.Point(24, 120)
        Me.ΓενικάΣτοιχείαPictureEdit.Name = "ΓενικάΣτοιχείαPictureEdit"
        Me.ΓενικάΣτοιχείαPictureEdit.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.ΓενικάΣτοιχείαPictureEdit.Size = New System.Drawing.Size(20, 20)
        Me.ΓενικάΣτοιχείαPictureEdit.StyleController = Me.LayoutControl1
        ToolTipItem2.Text = "Γενικά στοιχεία"
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ΓενικάΣτοιχείαPictureEdit.SuperTip = SuperToolTip2
        Me.ΓενικάΣτοιχείαPictureEdit.TabIndex = 72
        '
        'ΥπόλοιποTextEdit
        '
        Me.ΥπόλοιποTextEdit.Location = New System.Drawing.Point(455, 40)
        Me.ΥπόλοιποTextEdit.Name = "ΥπόλοιποTextEdit"
        Me.ΥπόλοιποTextEdit.Properties.Mask.EditMask = "n2"
        Me.ΥπόλοιποTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ΥπόλοιποTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ΥπόλοιποTextEdit.Properties.ReadOnly = True
        Me.ΥπόλοιποTextEdit.Size = New System.Drawing.Size(174, 20)
        Me.ΥπόλοιποTextEdit.StyleController = Me.LayoutControl1
        Me.ΥπόλοιποTextEdit.TabIndex = 12
        Me.ΥπόλοιποTextEdit.TabStop = False
        '
        'ΑιτιολογίαTextEdit
        '
        Me.ΑιτιολογίαTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "Αιτιολογία", True))
        Me.ΑιτιολογίαTextEdit.EnterMoveNextControl = True
        Me.ΑιτιολογίαTextEdit.Location = New System.Drawing.Point(119, 72)
        Me.ΑιτιολογίαTextEdit.Name = "ΑιτιολογίαTextEdit"
        Me.ΑιτιολογίαTextEdit.Size = New System.Drawing.Size(308, 20)
        Me.ΑιτιολογίαTextEdit.StyleController = Me.LayoutControl1
        Me.ΑιτιολογίαTextEdit.TabIndex = 11
        '
        'ΠαραστατικάBindingSource
        '
        Me.ΠαραστατικάBindingSource.DataMember = "Παραστατικά"
        Me.ΠαραστατικάBindingSource.DataSource = Me.Evteno2DataSet
        '
        'Evteno2DataSet
        '
        Me.Evteno2DataSet.DataSetName = "evteno2DataSet"
        Me.Evteno2DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΧρήματαΚινήσειςGridControl
        '
        Me.ΧρήματαΚινήσειςGridControl.DataSource = Me.ΧρήματαΚινήσειςBindingSource
        Me.ΧρήματαΚινήσειςGridControl.Location = New System.Drawing.Point(24, 202)
        Me.ΧρήματαΚινήσειςGridControl.MainView = Me.GridView1
        Me.ΧρήματαΚινήσειςGridControl.Name = "ΧρήματαΚινήσειςGridControl"
        Me.ΧρήματαΚινήσειςGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit_Αξία, Me.RepositoryItemLookUpEdit_ΧρΛογ, Me.RepositoryItemLookUpEdit_Αριθμός, Me.RepositoryItemLookUpEditΛήξη})
        Me.ΧρήματαΚινήσειςGridControl.Size = New System.Drawing.Size(783, 188)
        Me.ΧρήματαΚινήσειςGridControl.TabIndex = 8
        Me.ΧρήματαΚινήσειςGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ΧρήματαΚινήσειςBindingSource
        '
        Me.ΧρήματαΚινήσειςBindingSource.DataSource = Me.ΠαραστατικάBindingSource
        Me.ΧρήματαΚινήσειςBindingSource.DataMember = "Παραστατικά_ΧρήματαΚινήσεις"
        '
        'GridView1
        '
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colΠαραστατικόGUID, Me.colΑξία, Me.colΧρΛογαριασμόςGUID, Me.colΧρήματαGUID, Me.colΛήξη, Me.colΕπωνυμία, Me.colΤράπεζα})
        Me.GridView1.GridControl = Me.ΧρήματαΚινήσειςGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        Me.colid.OptionsColumn.AllowEdit = False
        '
        'colΠαραστατικόGUID
        '
        Me.colΠαραστατικόGUID.FieldName = "ΠαραστατικόGUID"
        Me.colΠαραστατικόGUID.Name = "colΠαραστατικόGUID"
        Me.colΠαραστατικόGUID.OptionsColumn.AllowEdit = False
        '
        'colΑξία
        '
        Me.colΑξία.ColumnEdit = Me.RepositoryItemCalcEdit_Αξία
        Me.colΑξία.FieldName = "Αξία"
        Me.colΑξία.Name = "colΑξία"
        Me.colΑξία.Visible = True
        Me.colΑξία.VisibleIndex = 0
        Me.colΑξία.Width = 148
        '
        'RepositoryItemCalcEdit_Αξία
        '
        Me.RepositoryItemCalcEdit_Αξία.AutoHeight = False
        Me.RepositoryItemCalcEdit_Αξία.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.RepositoryItemCalcEdit_Αξία.Name = "RepositoryItemCalcEdit_Αξία"
        '
        'colΧρΛογαριασμόςGUID
        '
        Me.colΧρΛογαριασμόςGUID.Caption = "Χρημ.Λογαριασμός"
        Me.colΧρΛογαριασμόςGUID.ColumnEdit = Me.RepositoryItemLookUpEdit_ΧρΛογ
        Me.colΧρΛογαριασμόςGUID.FieldName = "ΧρΛογαριασμόςGUID"
        Me.colΧρΛογαριασμόςGUID.Name = "colΧρΛογαριασμόςGUID"
        Me.colΧρΛογαριασμόςGUID.Visible = True
        Me.colΧρΛογαριασμόςGUID.VisibleIndex = 1
        Me.colΧρΛογαριασμόςGUID.Width = 212
        '
        'RepositoryItemLookUpEdit_ΧρΛογ
        '
        Me.RepositoryItemLookUpEdit_ΧρΛογ.AutoHeight = False
        Me.RepositoryItemLookUpEdit_ΧρΛογ.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit_ΧρΛογ.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit_ΧρΛογ.DataSource = Me.ΧρήματαΛογαριασμοίBindingSource
        Me.RepositoryItemLookUpEdit_ΧρΛογ.DisplayMember = "Περιγραφή"
        Me.RepositoryItemLookUpEdit_ΧρΛογ.Name = "RepositoryItemLookUpEdit_ΧρΛογ"
        Me.RepositoryItemLookUpEdit_ΧρΛογ.NullText = ""
        Me.RepositoryItemLookUpEdit_ΧρΛογ.ValueMember = "id"
        '
        'ΧρήματαΛογαριασμοίBindingSource
        '
        Me.ΧρήματαΛογαριασμοίBindingSource.DataMember = "ΧρήματαΛογαριασμοί"
        Me.ΧρήματαΛογαριασμοίBindingSource.DataSource = Me.Evteno2DataSet
        '
        'colΧρήματαGUID
        '
        Me.colΧρήματαGUID.Caption = "Αριθμός"
        Me.colΧρήματαGUID.ColumnEdit = Me.RepositoryItemLookUpEdit_Αριθμός
        Me.colΧρήματαGUID.FieldName = "ΧρήματαGUID"
        Me.colΧρήματαGUID.Name = "colΧρήματαGUID"
        Me.colΧρήματαGUID.Visible = True
        Me.colΧρήματαGUID.VisibleIndex = 2
        Me.colΧρήματαGUID.Width = 210
        '
        'RepositoryItemLookUpEdit_Αριθμός
        '
        Me.RepositoryItemLookUpEdit_Αριθμός.AutoHeight = False
        ToolTipTitleItem1.Text = "Μεταβολή"
        SuperToolTip3.Items.Add(ToolTipTitleItem1)
        ToolTipTitleItem2.Text = "Νέο αξιόγραφο"
        SuperToolTip4.Items.Add(ToolTipTitleItem2)
        ToolTipTitleItem3.Text = "Επιλογή"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Επιλογή από μια λίστα διαθεσίμων αξιογράφων "
        SuperToolTip5.Items.Add(ToolTipTitleItem3)
        SuperToolTip5.Items.Add(ToolTipItem3)
        Me.RepositoryItemLookUpEdit_Αριθμός.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Μεταβολή", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, SuperToolTip3, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Νέο", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "", Nothing, SuperToolTip4, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Λίστα", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, "", Nothing, SuperToolTip5, True)})
        Me.RepositoryItemLookUpEdit_Αριθμός.DataSource = Me.ΧρήματαBindingSource
        Me.RepositoryItemLookUpEdit_Αριθμός.DisplayMember = "Αριθμός"
        Me.RepositoryItemLookUpEdit_Αριθμός.Name = "RepositoryItemLookUpEdit_Αριθμός"
        Me.RepositoryItemLookUpEdit_Αριθμός.NullText = ""
        Me.RepositoryItemLookUpEdit_Αριθμός.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.RepositoryItemLookUpEdit_Αριθμός.ValueMember = "id"
        '
        'ΧρήματαBindingSource
        '
        Me.ΧρήματαBindingSource.DataMember = "Χρήματα"
        Me.ΧρήματαBindingSource.DataSource = Me.Evteno2DataSetΕπιταγές
        '
        'Evteno2DataSetΕπιταγές
        '
        Me.Evteno2DataSetΕπιταγές.DataSetName = "evteno2DataSetΕπιταγές"
        Me.Evteno2DataSetΕπιταγές.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'colΛήξη
        '
        Me.colΛήξη.Caption = "Λήξη"
        Me.colΛήξη.ColumnEdit = Me.RepositoryItemLookUpEditΛήξη
        Me.colΛήξη.DisplayFormat.FormatString = "d"
        Me.colΛήξη.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colΛήξη.FieldName = "ΧρήματαGUID"
        Me.colΛήξη.Name = "colΛήξη"
        Me.colΛήξη.OptionsColumn.AllowEdit = False
        Me.colΛήξη.OptionsColumn.AllowFocus = False
        Me.colΛήξη.Visible = True
        Me.colΛήξη.VisibleIndex = 3
        Me.colΛήξη.Width = 128
        '
        'RepositoryItemLookUpEditΛήξη
        '
        Me.RepositoryItemLookUpEditΛήξη.AutoHeight = False
        Me.RepositoryItemLookUpEditΛήξη.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditΛήξη.DataSource = Me.ΧρήματαBindingSource
        Me.RepositoryItemLookUpEditΛήξη.DisplayFormat.FormatString = "d"
        Me.RepositoryItemLookUpEditΛήξη.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RepositoryItemLookUpEditΛήξη.DisplayMember = "ΗμερομηνίαΛήξης"
        Me.RepositoryItemLookUpEditΛήξη.Name = "RepositoryItemLookUpEditΛήξη"
        Me.RepositoryItemLookUpEditΛήξη.NullText = ""
        Me.RepositoryItemLookUpEditΛήξη.ValueMember = "id"
        '
        'colΕπωνυμία
        '
        Me.colΕπωνυμία.Caption = "Επωνυμία"
        Me.colΕπωνυμία.FieldName = "ΧρήματαGUID"
        Me.colΕπωνυμία.Name = "colΕπωνυμία"
        Me.colΕπωνυμία.OptionsColumn.AllowEdit = False
        Me.colΕπωνυμία.OptionsColumn.AllowFocus = False
        Me.colΕπωνυμία.Width = 181
        '
        'colΤράπεζα
        '
        Me.colΤράπεζα.Caption = "Τράπεζα"
        Me.colΤράπεζα.FieldName = "ΧρήματαGUID"
        Me.colΤράπεζα.Name = "colΤράπεζα"
        Me.colΤράπεζα.OptionsColumn.AllowEdit = False
        Me.colΤράπεζα.OptionsColumn.AllowFocus = False
        Me.colΤράπεζα.Width = 206
        '
        'ΣυναλλασσόμενοςΕπωνυμίαButtonEdit
        '
        Me.ΣυναλλασσόμενοςΕπωνυμίαButtonEdit.Location = New System.Drawing.Point(119, 96)
        Me.ΣυναλλασσόμενοςΕπωνυμίαButtonEdit.Name = "ΣυναλλασσόμενοςΕπωνυμίαButtonEdit"
        Me.ΣυναλλασσόμενοςΕπωνυμίαButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ΣυναλλασσόμενοςΕπωνυμίαButtonEdit.Size = New System.Drawing.Size(308, 20)
        Me.ΣυναλλασσόμενοςΕπωνυμίαButtonEdit.StyleController = Me.LayoutControl1
        Me.ΣυναλλασσόμενοςΕπωνυμίαButtonEdit.TabIndex = 10
        '
        'ΗμερομηνίαΠαραστατικούDateEdit
        '
        Me.ΗμερομηνίαΠαραστατικούDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΗμερομηνίαΠαραστατικού", True))
        Me.ΗμερομηνίαΠαραστατικούDateEdit.EditValue = Nothing
        Me.ΗμερομηνίαΠαραστατικούDateEdit.EnterMoveNextControl = True
        Me.ΗμερομηνίαΠαραστατικούDateEdit.Location = New System.Drawing.Point(330, 48)
        Me.ΗμερομηνίαΠαραστατικούDateEdit.Name = "ΗμερομηνίαΠαραστατικούDateEdit"
        Me.ΗμερομηνίαΠαραστατικούDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΗμερομηνίαΠαραστατικούDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ΗμερομηνίαΠαραστατικούDateEdit.Size = New System.Drawing.Size(97, 20)
        Me.ΗμερομηνίαΠαραστατικούDateEdit.StyleController = Me.LayoutControl1
        Me.ΗμερομηνίαΠαραστατικούDateEdit.TabIndex = 9
        '
        'ΠαραστατικόTextEdit
        '
        Me.ΠαραστατικόTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "Παραστατικό", True))
        Me.ΠαραστατικόTextEdit.EnterMoveNextControl = True
        Me.ΠαραστατικόTextEdit.Location = New System.Drawing.Point(119, 48)
        Me.ΠαραστατικόTextEdit.Name = "ΠαραστατικόTextEdit"
        Me.ΠαραστατικόTextEdit.Size = New System.Drawing.Size(112, 20)
        Me.ΠαραστατικόTextEdit.StyleController = Me.LayoutControl1
        Me.ΠαραστατικόTextEdit.TabIndex = 6
        '
        'ΚωδικόςΠαραστατικούGUIDLookUpEdit
        '
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΠαραστατικάBindingSource, "ΚωδικόςΠαραστατικούGUID", True))
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.EnterMoveNextControl = True
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Location = New System.Drawing.Point(119, 24)
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Name = "ΚωδικόςΠαραστατικούGUIDLookUpEdit"
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 49, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΕναλΠεριγραφή", "Εναλ Περιγραφή", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.DataSource = Me.ΠαραστατικάΠαράμετροιBindingSource
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.NullText = ""
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Size = New System.Drawing.Size(308, 20)
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.TabIndex = 5
        '
        'ΠαραστατικάΠαράμετροιBindingSource
        '
        Me.ΠαραστατικάΠαράμετροιBindingSource.DataMember = "ΠαραστατικάΠαράμετροι"
        Me.ΠαραστατικάΠαράμετροιBindingSource.DataSource = Me.Evteno2DataSet
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(831, 414)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ΥπόλοιποLayoutControlItem4, Me.EmptySpaceItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(431, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(380, 144)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'ΥπόλοιποLayoutControlItem4
        '
        Me.ΥπόλοιποLayoutControlItem4.Control = Me.ΥπόλοιποTextEdit
        Me.ΥπόλοιποLayoutControlItem4.CustomizationFormText = "Υπόλοιπο:"
        Me.ΥπόλοιποLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.ΥπόλοιποLayoutControlItem4.MaxSize = New System.Drawing.Size(178, 40)
        Me.ΥπόλοιποLayoutControlItem4.MinSize = New System.Drawing.Size(178, 40)
        Me.ΥπόλοιποLayoutControlItem4.Name = "ΥπόλοιποLayoutControlItem4"
        Me.ΥπόλοιποLayoutControlItem4.Size = New System.Drawing.Size(178, 120)
        Me.ΥπόλοιποLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ΥπόλοιποLayoutControlItem4.Text = "Υπόλοιπο:"
        Me.ΥπόλοιποLayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.ΥπόλοιποLayoutControlItem4.TextSize = New System.Drawing.Size(92, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(178, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(178, 120)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.ΣυναλλασσόμενοςLayoutControlItem5, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem8, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(431, 144)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit
        Me.LayoutControlItem2.CustomizationFormText = "Κωδικός:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(407, 24)
        Me.LayoutControlItem2.Text = "Κωδικός:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(92, 13)
        '
        'ΣυναλλασσόμενοςLayoutControlItem5
        '
        Me.ΣυναλλασσόμενοςLayoutControlItem5.Control = Me.ΣυναλλασσόμενοςΕπωνυμίαButtonEdit
        Me.ΣυναλλασσόμενοςLayoutControlItem5.CustomizationFormText = "Συναλλασσόμενος:"
        Me.ΣυναλλασσόμενοςLayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.ΣυναλλασσόμενοςLayoutControlItem5.Name = "ΣυναλλασσόμενοςLayoutControlItem5"
        Me.ΣυναλλασσόμενοςLayoutControlItem5.Size = New System.Drawing.Size(407, 24)
        Me.ΣυναλλασσόμενοςLayoutControlItem5.Text = "Συναλλασσόμενος:"
        Me.ΣυναλλασσόμενοςLayoutControlItem5.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ΠαραστατικόTextEdit
        Me.LayoutControlItem3.CustomizationFormText = "Παραστατικό:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Παραστατικό:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ΗμερομηνίαΠαραστατικούDateEdit
        Me.LayoutControlItem1.CustomizationFormText = "Ημερομηνία:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(211, 24)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(196, 24)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(196, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(196, 24)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Ημερομηνία:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ΑιτιολογίαTextEdit
        Me.LayoutControlItem8.CustomizationFormText = "Αιτιολογία:"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(407, 24)
        Me.LayoutControlItem8.Text = "Αιτιολογία:"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ΓενικάΣτοιχείαPictureEdit
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Γενικά στοιχεία:"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ΟικονομικάΣτοιχείαPictureEdit
        Me.LayoutControlItem5.CustomizationFormText = "Οικονομικά στοιχεία:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(24, 96)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Οικονομικά στοιχεία:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(48, 96)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(359, 24)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(811, 250)
        Me.LayoutControlGroup4.Text = "LayoutControlGroup4"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ΧρήματαΚινήσειςGridControl
        Me.LayoutControlItem6.CustomizationFormText = "Λεπτομέριες:"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(787, 192)
        Me.LayoutControlItem6.Text = "Λεπτομέριες:"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BindingNavigator2
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(787, 34)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'ΧρήματαΛογαριασμοίBindingSource1
        '
        Me.ΧρήματαΛογαριασμοίBindingSource1.DataMember = "ΧρήματαΛογαριασμοί"
        Me.ΧρήματαΛογαριασμοίBindingSource1.DataSource = Me.Evteno2DataSet
        '
        'ΧρήματαΑναλυτικάBindingSource
        '
        Me.ΧρήματαΑναλυτικάBindingSource.DataMember = "ΧρήματαΑναλυτικά"
        Me.ΧρήματαΑναλυτικάBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΕπιλογεςΓιαΕπιταγηBindingSource
        '
        Me.ΕπιλογεςΓιαΕπιταγηBindingSource.DataMember = "ΕπιλογεςΓιαΕπιταγη"
        Me.ΕπιλογεςΓιαΕπιταγηBindingSource.DataSource = Me.Evteno2DataSet1
        '
        'Evteno2DataSet1
        '
        Me.Evteno2DataSet1.DataSetName = "evteno2DataSet"
        Me.Evteno2DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΠαραστατικάTableAdapter
        '
        Me.ΠαραστατικάTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.AppParamsTableAdapter = Nothing
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = QuameFen.evteno2DataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.ΠαραστατικάTableAdapter = Me.ΠαραστατικάTableAdapter
        Me.TableAdapterManager.ΧρήματαTableAdapter = Nothing
        Me.TableAdapterManager.ΧρήματαΕίδηTableAdapter = Nothing
        Me.TableAdapterManager.ΧρήματαΚαταστάσειςTableAdapter = Nothing
        Me.TableAdapterManager.ΧρήματαΚινήσειςTableAdapter = Nothing
        Me.TableAdapterManager.ΧρήματαΛογαριασμοίTableAdapter = Nothing
        '
        'ΧρήματαΚινήσειςTableAdapter
        '
        Me.ΧρήματαΚινήσειςTableAdapter.ClearBeforeFill = True
        '
        'AppParamsBindingSource
        '
        Me.AppParamsBindingSource.DataMember = "AppParams"
        Me.AppParamsBindingSource.DataSource = Me.Evteno2DataSet
        '
        'AppParamsTableAdapter
        '
        Me.AppParamsTableAdapter.ClearBeforeFill = True
        '
        'ΧρήματαΛογαριασμοίTableAdapter
        '
        Me.ΧρήματαΛογαριασμοίTableAdapter.ClearBeforeFill = True
        '
        'ΧρήματαΑναλυτικάTableAdapter
        '
        Me.ΧρήματαΑναλυτικάTableAdapter.ClearBeforeFill = True
        '
        'ΠαραστατικάΠαράμετροιTableAdapter
        '
        Me.ΠαραστατικάΠαράμετροιTableAdapter.ClearBeforeFill = True
        '
        'ΧρήματαTableAdapter
        '
        Me.ΧρήματαTableAdapter.ClearBeforeFill = True
        '
        'Par
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(831, 439)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.KeyPreview = True
        Me.Name = "Par"
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator2.ResumeLayout(False)
        Me.BindingNavigator2.PerformLayout()
        CType(Me.ΟικονομικάΣτοιχείαPictureEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΓενικάΣτοιχείαPictureEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΥπόλοιποTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑιτιολογίαTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραστατικάBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΧρήματαΚινήσειςGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΧρήματαΚινήσειςBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit_Αξία, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit_ΧρΛογ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΧρήματαΛογαριασμοίBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit_Αριθμός, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΧρήματαBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Evteno2DataSetΕπιταγές, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΛήξη, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλλασσόμενοςΕπωνυμίαButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΗμερομηνίαΠαραστατικούDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΗμερομηνίαΠαραστατικούDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραστατικόTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚωδικόςΠαραστατικούGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραστατικάΠαράμετροιBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΥπόλοιποLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλλασσόμενοςLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΧρήματαΛογαριασμοίBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΧρήματαΑναλυτικάBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕπιλογεςΓιαΕπιταγηBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Evteno2DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppParamsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
