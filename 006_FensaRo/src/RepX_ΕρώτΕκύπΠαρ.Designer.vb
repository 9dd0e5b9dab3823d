<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RepX_ΕρώτΕκύπΠαρ
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.παραστατικόTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.emailΕμφανισηSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.μηνυμαRichEditControl = New DevExpress.XtraRichEdit.RichEditControl()
        Me.συναλλασσόμενοςTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ημερομηνίαDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.emailSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.θεμαButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.εξοδοςSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.σεPDFSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.emailsButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.προεπισκόπισηSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ΠαρΠαρΛεπτΕκτGridControl = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ΣχεδίασηΕντύπουToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ΕρώτημαSQLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΆνοιγμαΕρωτηματοςSQLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ΔημιουργίαToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΠαρΠαρΛεπτΕκτBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Evteno2DataSet = New FensaRo.evteno2DataSet()
        Me.AdvBandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colΠεριγραφήΕντύπου = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colΦόρμαΕκτύπωσης = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemComboBoxΦορμα = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colΕκτυπωτής = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemComboBoxΕκτυπωτές = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colΝαΕκτυπωθεί = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colτίτλοςΑντιγράφου = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colΑντίγραφοΛεκτικό = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colΣεΕκτυπωτή = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colΣεEmail = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colΣεPdf = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colpdf_Φάκελος = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colid = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colΠαραστατικάΠαράμετροιGUID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colΣειρά = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.εκτύπωσηSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.παραστατικόLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ημερομηνίαLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.συναλλασσόμενοςLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.επιλογέςLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.emailLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.σεPDFLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.προεπισκόπισηLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.εκτύπωσηLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.emailΕμφάνισηLayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.emailLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.μηνυμαLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter = New FensaRo.evteno2DataSetTableAdapters.ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter()
        Me.TableAdapterManager = New FensaRo.evteno2DataSetTableAdapters.TableAdapterManager()
        CType(Me.παραστατικόTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.συναλλασσόμενοςTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ημερομηνίαDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ημερομηνίαDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.θεμαButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emailsButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠαρΠαρΛεπτΕκτGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.ΠαρΠαρΛεπτΕκτBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxΦορμα, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxΕκτυπωτές, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.παραστατικόLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ημερομηνίαLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.συναλλασσόμενοςLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.επιλογέςLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emailLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.σεPDFLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.προεπισκόπισηLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.εκτύπωσηLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emailΕμφάνισηLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emailLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.μηνυμαLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'παραστατικόTextEdit
        '
        Me.παραστατικόTextEdit.Location = New System.Drawing.Point(12, 28)
        Me.παραστατικόTextEdit.Name = "παραστατικόTextEdit"
        Me.παραστατικόTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.παραστατικόTextEdit.Properties.Appearance.Options.UseFont = True
        Me.παραστατικόTextEdit.Properties.ReadOnly = True
        Me.παραστατικόTextEdit.Size = New System.Drawing.Size(91, 20)
        Me.παραστατικόTextEdit.StyleController = Me.LayoutControl1
        Me.παραστατικόTextEdit.TabIndex = 0
        Me.παραστατικόTextEdit.TabStop = False
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.emailΕμφανισηSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.μηνυμαRichEditControl)
        Me.LayoutControl1.Controls.Add(Me.συναλλασσόμενοςTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ημερομηνίαDateEdit)
        Me.LayoutControl1.Controls.Add(Me.emailSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.θεμαButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.παραστατικόTextEdit)
        Me.LayoutControl1.Controls.Add(Me.εξοδοςSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.σεPDFSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.emailsButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.προεπισκόπισηSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.ΠαρΠαρΛεπτΕκτGridControl)
        Me.LayoutControl1.Controls.Add(Me.εκτύπωσηSimpleButton)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(2772, 84, 353, 660)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(833, 516)
        Me.LayoutControl1.TabIndex = 15
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'emailΕμφανισηSimpleButton
        '
        Me.emailΕμφανισηSimpleButton.Appearance.Options.UseTextOptions = True
        Me.emailΕμφανισηSimpleButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.emailΕμφανισηSimpleButton.Location = New System.Drawing.Point(658, 244)
        Me.emailΕμφανισηSimpleButton.Name = "emailΕμφανισηSimpleButton"
        Me.emailΕμφανισηSimpleButton.Size = New System.Drawing.Size(151, 56)
        Me.emailΕμφανισηSimpleButton.StyleController = Me.LayoutControl1
        Me.emailΕμφανισηSimpleButton.TabIndex = 16
        Me.emailΕμφανισηSimpleButton.Text = "Αποστολή με e-mail >>"
        '
        'μηνυμαRichEditControl
        '
        Me.μηνυμαRichEditControl.Location = New System.Drawing.Point(24, 338)
        Me.μηνυμαRichEditControl.Name = "μηνυμαRichEditControl"
        Me.μηνυμαRichEditControl.Options.MailMerge.KeepLastParagraph = False
        Me.μηνυμαRichEditControl.Size = New System.Drawing.Size(606, 154)
        Me.μηνυμαRichEditControl.TabIndex = 14
        '
        'συναλλασσόμενοςTextEdit
        '
        Me.συναλλασσόμενοςTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.συναλλασσόμενοςTextEdit.Location = New System.Drawing.Point(220, 28)
        Me.συναλλασσόμενοςTextEdit.Name = "συναλλασσόμενοςTextEdit"
        Me.συναλλασσόμενοςTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.συναλλασσόμενοςTextEdit.Properties.Appearance.Options.UseFont = True
        Me.συναλλασσόμενοςTextEdit.Properties.ReadOnly = True
        Me.συναλλασσόμενοςTextEdit.Size = New System.Drawing.Size(422, 20)
        Me.συναλλασσόμενοςTextEdit.StyleController = Me.LayoutControl1
        Me.συναλλασσόμενοςTextEdit.TabIndex = 6
        Me.συναλλασσόμενοςTextEdit.TabStop = False
        '
        'ημερομηνίαDateEdit
        '
        Me.ημερομηνίαDateEdit.EditValue = Nothing
        Me.ημερομηνίαDateEdit.Location = New System.Drawing.Point(107, 28)
        Me.ημερομηνίαDateEdit.Name = "ημερομηνίαDateEdit"
        Me.ημερομηνίαDateEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ημερομηνίαDateEdit.Properties.Appearance.Options.UseFont = True
        Me.ημερομηνίαDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.ημερομηνίαDateEdit.Properties.ReadOnly = True
        Me.ημερομηνίαDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ημερομηνίαDateEdit.Size = New System.Drawing.Size(109, 20)
        Me.ημερομηνίαDateEdit.StyleController = Me.LayoutControl1
        Me.ημερομηνίαDateEdit.TabIndex = 7
        Me.ημερομηνίαDateEdit.TabStop = False
        '
        'emailSimpleButton
        '
        Me.emailSimpleButton.Appearance.Options.UseTextOptions = True
        Me.emailSimpleButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.emailSimpleButton.Location = New System.Drawing.Point(658, 304)
        Me.emailSimpleButton.Name = "emailSimpleButton"
        Me.emailSimpleButton.Size = New System.Drawing.Size(151, 56)
        Me.emailSimpleButton.StyleController = Me.LayoutControl1
        Me.emailSimpleButton.TabIndex = 9
        Me.emailSimpleButton.Text = "Αποστολή με e-mail"
        Me.emailSimpleButton.Visible = False
        '
        'θεμαButtonEdit
        '
        Me.θεμαButtonEdit.Location = New System.Drawing.Point(115, 298)
        Me.θεμαButtonEdit.Name = "θεμαButtonEdit"
        Me.θεμαButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.θεμαButtonEdit.Size = New System.Drawing.Size(515, 20)
        Me.θεμαButtonEdit.StyleController = Me.LayoutControl1
        Me.θεμαButtonEdit.TabIndex = 12
        '
        'εξοδοςSimpleButton
        '
        Me.εξοδοςSimpleButton.Appearance.Options.UseTextOptions = True
        Me.εξοδοςSimpleButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.εξοδοςSimpleButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.εξοδοςSimpleButton.Location = New System.Drawing.Point(658, 436)
        Me.εξοδοςSimpleButton.Name = "εξοδοςSimpleButton"
        Me.εξοδοςSimpleButton.Size = New System.Drawing.Size(151, 56)
        Me.εξοδοςSimpleButton.StyleController = Me.LayoutControl1
        Me.εξοδοςSimpleButton.TabIndex = 5
        Me.εξοδοςSimpleButton.Text = "Έξοδος"
        '
        'σεPDFSimpleButton
        '
        Me.σεPDFSimpleButton.Appearance.Options.UseTextOptions = True
        Me.σεPDFSimpleButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.σεPDFSimpleButton.Location = New System.Drawing.Point(658, 184)
        Me.σεPDFSimpleButton.Name = "σεPDFSimpleButton"
        Me.σεPDFSimpleButton.Size = New System.Drawing.Size(151, 56)
        Me.σεPDFSimpleButton.StyleController = Me.LayoutControl1
        Me.σεPDFSimpleButton.TabIndex = 8
        Me.σεPDFSimpleButton.Text = "Εξαγωγή σε PDF"
        '
        'emailsButtonEdit
        '
        Me.emailsButtonEdit.Location = New System.Drawing.Point(115, 274)
        Me.emailsButtonEdit.Name = "emailsButtonEdit"
        Me.emailsButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.emailsButtonEdit.Size = New System.Drawing.Size(515, 20)
        Me.emailsButtonEdit.StyleController = Me.LayoutControl1
        Me.emailsButtonEdit.TabIndex = 10
        '
        'προεπισκόπισηSimpleButton
        '
        Me.προεπισκόπισηSimpleButton.Appearance.Options.UseTextOptions = True
        Me.προεπισκόπισηSimpleButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.προεπισκόπισηSimpleButton.Location = New System.Drawing.Point(658, 104)
        Me.προεπισκόπισηSimpleButton.Name = "προεπισκόπισηSimpleButton"
        Me.προεπισκόπισηSimpleButton.Size = New System.Drawing.Size(151, 76)
        Me.προεπισκόπισηSimpleButton.StyleController = Me.LayoutControl1
        Me.προεπισκόπισηSimpleButton.TabIndex = 4
        Me.προεπισκόπισηSimpleButton.Text = "Προεπισκόπιση στην οθόνη"
        '
        'ΠαρΠαρΛεπτΕκτGridControl
        '
        Me.ΠαρΠαρΛεπτΕκτGridControl.ContextMenuStrip = Me.ContextMenuStrip2
        Me.ΠαρΠαρΛεπτΕκτGridControl.DataSource = Me.ΠαρΠαρΛεπτΕκτBindingSource
        Me.ΠαρΠαρΛεπτΕκτGridControl.Location = New System.Drawing.Point(12, 52)
        Me.ΠαρΠαρΛεπτΕκτGridControl.MainView = Me.AdvBandedGridView1
        Me.ΠαρΠαρΛεπτΕκτGridControl.Name = "ΠαρΠαρΛεπτΕκτGridControl"
        Me.ΠαρΠαρΛεπτΕκτGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxΕκτυπωτές, Me.RepositoryItemComboBoxΦορμα})
        Me.ΠαρΠαρΛεπτΕκτGridControl.Size = New System.Drawing.Size(630, 161)
        Me.ΠαρΠαρΛεπτΕκτGridControl.TabIndex = 7
        Me.ΠαρΠαρΛεπτΕκτGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView1})
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΣχεδίασηΕντύπουToolStripMenuItem, Me.ToolStripMenuItem1, Me.ΕρώτημαSQLToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(172, 54)
        '
        'ΣχεδίασηΕντύπουToolStripMenuItem
        '
        Me.ΣχεδίασηΕντύπουToolStripMenuItem.Name = "ΣχεδίασηΕντύπουToolStripMenuItem"
        Me.ΣχεδίασηΕντύπουToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ΣχεδίασηΕντύπουToolStripMenuItem.Text = "Σχεδίαση εντύπου"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(168, 6)
        '
        'ΕρώτημαSQLToolStripMenuItem
        '
        Me.ΕρώτημαSQLToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΆνοιγμαΕρωτηματοςSQLToolStripMenuItem, Me.ToolStripMenuItem2, Me.ΔημιουργίαToolStripMenuItem})
        Me.ΕρώτημαSQLToolStripMenuItem.Name = "ΕρώτημαSQLToolStripMenuItem"
        Me.ΕρώτημαSQLToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ΕρώτημαSQLToolStripMenuItem.Text = "Ερώτημα SQL"
        '
        'ΆνοιγμαΕρωτηματοςSQLToolStripMenuItem
        '
        Me.ΆνοιγμαΕρωτηματοςSQLToolStripMenuItem.Name = "ΆνοιγμαΕρωτηματοςSQLToolStripMenuItem"
        Me.ΆνοιγμαΕρωτηματοςSQLToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.ΆνοιγμαΕρωτηματοςSQLToolStripMenuItem.Text = "Άνοιγμα"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(133, 6)
        '
        'ΔημιουργίαToolStripMenuItem
        '
        Me.ΔημιουργίαToolStripMenuItem.Name = "ΔημιουργίαToolStripMenuItem"
        Me.ΔημιουργίαToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.ΔημιουργίαToolStripMenuItem.Text = "Δημιουργία"
        '
        'ΠαρΠαρΛεπτΕκτBindingSource
        '
        Me.ΠαρΠαρΛεπτΕκτBindingSource.DataMember = "ΠαρΠαρΛεπτΕκτ"
        Me.ΠαρΠαρΛεπτΕκτBindingSource.DataSource = Me.Evteno2DataSet
        '
        'Evteno2DataSet
        '
        Me.Evteno2DataSet.DataSetName = "evteno2DataSet"
        Me.Evteno2DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AdvBandedGridView1
        '
        Me.AdvBandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.AdvBandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colτίτλοςΑντιγράφου, Me.colΑντίγραφοΛεκτικό, Me.colΦόρμαΕκτύπωσης, Me.colΕκτυπωτής, Me.colΝαΕκτυπωθεί, Me.colΣεΕκτυπωτή, Me.colΣεEmail, Me.colΣεPdf, Me.colpdf_Φάκελος, Me.colid, Me.colΠαραστατικάΠαράμετροιGUID, Me.colΣειρά, Me.colΠεριγραφήΕντύπου})
        Me.AdvBandedGridView1.GridControl = Me.ΠαρΠαρΛεπτΕκτGridControl
        Me.AdvBandedGridView1.Name = "AdvBandedGridView1"
        Me.AdvBandedGridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.AdvBandedGridView1.OptionsView.ColumnAutoWidth = True
        Me.AdvBandedGridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.AdvBandedGridView1.OptionsView.ShowGroupPanel = False
        Me.AdvBandedGridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colΣειρά, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Columns.Add(Me.colΠεριγραφήΕντύπου)
        Me.GridBand1.Columns.Add(Me.colΦόρμαΕκτύπωσης)
        Me.GridBand1.Columns.Add(Me.colΕκτυπωτής)
        Me.GridBand1.Columns.Add(Me.colΝαΕκτυπωθεί)
        Me.GridBand1.Columns.Add(Me.colτίτλοςΑντιγράφου)
        Me.GridBand1.Columns.Add(Me.colΑντίγραφοΛεκτικό)
        Me.GridBand1.Columns.Add(Me.colΣεΕκτυπωτή)
        Me.GridBand1.Columns.Add(Me.colΣεEmail)
        Me.GridBand1.Columns.Add(Me.colΣεPdf)
        Me.GridBand1.Columns.Add(Me.colpdf_Φάκελος)
        Me.GridBand1.Columns.Add(Me.colid)
        Me.GridBand1.Columns.Add(Me.colΠαραστατικάΠαράμετροιGUID)
        Me.GridBand1.Columns.Add(Me.colΣειρά)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.OptionsBand.ShowCaption = False
        Me.GridBand1.Width = 1414
        '
        'colΠεριγραφήΕντύπου
        '
        Me.colΠεριγραφήΕντύπου.FieldName = "ΠεριγραφήΕντύπου"
        Me.colΠεριγραφήΕντύπου.Name = "colΠεριγραφήΕντύπου"
        Me.colΠεριγραφήΕντύπου.Visible = True
        Me.colΠεριγραφήΕντύπου.Width = 616
        '
        'colΦόρμαΕκτύπωσης
        '
        Me.colΦόρμαΕκτύπωσης.ColumnEdit = Me.RepositoryItemComboBoxΦορμα
        Me.colΦόρμαΕκτύπωσης.FieldName = "ΦόρμαΕκτύπωσης"
        Me.colΦόρμαΕκτύπωσης.Name = "colΦόρμαΕκτύπωσης"
        Me.colΦόρμαΕκτύπωσης.Visible = True
        Me.colΦόρμαΕκτύπωσης.Width = 321
        '
        'RepositoryItemComboBoxΦορμα
        '
        Me.RepositoryItemComboBoxΦορμα.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RepositoryItemComboBoxΦορμα.Appearance.Options.UseBackColor = True
        Me.RepositoryItemComboBoxΦορμα.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemComboBoxΦορμα.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemComboBoxΦορμα.AutoHeight = False
        Me.RepositoryItemComboBoxΦορμα.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxΦορμα.Name = "RepositoryItemComboBoxΦορμα"
        Me.RepositoryItemComboBoxΦορμα.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.RepositoryItemComboBoxΦορμα.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colΕκτυπωτής
        '
        Me.colΕκτυπωτής.ColumnEdit = Me.RepositoryItemComboBoxΕκτυπωτές
        Me.colΕκτυπωτής.FieldName = "Εκτυπωτής"
        Me.colΕκτυπωτής.Name = "colΕκτυπωτής"
        Me.colΕκτυπωτής.Visible = True
        Me.colΕκτυπωτής.Width = 314
        '
        'RepositoryItemComboBoxΕκτυπωτές
        '
        Me.RepositoryItemComboBoxΕκτυπωτές.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RepositoryItemComboBoxΕκτυπωτές.Appearance.Options.UseBackColor = True
        Me.RepositoryItemComboBoxΕκτυπωτές.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemComboBoxΕκτυπωτές.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemComboBoxΕκτυπωτές.AutoHeight = False
        Me.RepositoryItemComboBoxΕκτυπωτές.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxΕκτυπωτές.Name = "RepositoryItemComboBoxΕκτυπωτές"
        Me.RepositoryItemComboBoxΕκτυπωτές.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.RepositoryItemComboBoxΕκτυπωτές.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colΝαΕκτυπωθεί
        '
        Me.colΝαΕκτυπωθεί.FieldName = "ΝαΕκτυπωθεί"
        Me.colΝαΕκτυπωθεί.Name = "colΝαΕκτυπωθεί"
        Me.colΝαΕκτυπωθεί.Visible = True
        Me.colΝαΕκτυπωθεί.Width = 163
        '
        'colτίτλοςΑντιγράφου
        '
        Me.colτίτλοςΑντιγράφου.FieldName = "τίτλοςΑντιγράφου"
        Me.colτίτλοςΑντιγράφου.Name = "colτίτλοςΑντιγράφου"
        Me.colτίτλοςΑντιγράφου.Width = 931
        '
        'colΑντίγραφοΛεκτικό
        '
        Me.colΑντίγραφοΛεκτικό.FieldName = "ΑντίγραφοΛεκτικό"
        Me.colΑντίγραφοΛεκτικό.Name = "colΑντίγραφοΛεκτικό"
        Me.colΑντίγραφοΛεκτικό.Width = 483
        '
        'colΣεΕκτυπωτή
        '
        Me.colΣεΕκτυπωτή.FieldName = "ΣεΕκτυπωτή"
        Me.colΣεΕκτυπωτή.Name = "colΣεΕκτυπωτή"
        '
        'colΣεEmail
        '
        Me.colΣεEmail.FieldName = "ΣεEmail"
        Me.colΣεEmail.Name = "colΣεEmail"
        '
        'colΣεPdf
        '
        Me.colΣεPdf.FieldName = "ΣεPdf"
        Me.colΣεPdf.Name = "colΣεPdf"
        '
        'colpdf_Φάκελος
        '
        Me.colpdf_Φάκελος.FieldName = "pdf_Φάκελος"
        Me.colpdf_Φάκελος.Name = "colpdf_Φάκελος"
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colΠαραστατικάΠαράμετροιGUID
        '
        Me.colΠαραστατικάΠαράμετροιGUID.FieldName = "ΠαραστατικάΠαράμετροιGUID"
        Me.colΠαραστατικάΠαράμετροιGUID.Name = "colΠαραστατικάΠαράμετροιGUID"
        '
        'colΣειρά
        '
        Me.colΣειρά.FieldName = "Σειρά"
        Me.colΣειρά.Name = "colΣειρά"
        '
        'εκτύπωσηSimpleButton
        '
        Me.εκτύπωσηSimpleButton.Appearance.Options.UseTextOptions = True
        Me.εκτύπωσηSimpleButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.εκτύπωσηSimpleButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.εκτύπωσηSimpleButton.Location = New System.Drawing.Point(658, 24)
        Me.εκτύπωσηSimpleButton.Name = "εκτύπωσηSimpleButton"
        Me.εκτύπωσηSimpleButton.Size = New System.Drawing.Size(151, 76)
        Me.εκτύπωσηSimpleButton.StyleController = Me.LayoutControl1
        Me.εκτύπωσηSimpleButton.TabIndex = 3
        Me.εκτύπωσηSimpleButton.Text = "Συνέχεια - εκτύπωση"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.παραστατικόLayoutControlItem, Me.ημερομηνίαLayoutControlItem, Me.συναλλασσόμενοςLayoutControlItem, Me.επιλογέςLayoutControlGroup, Me.EmptySpaceItem2, Me.emailLayoutControlGroup})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(833, 516)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ΠαρΠαρΛεπτΕκτGridControl
        Me.LayoutControlItem1.CustomizationFormText = "Φόρμες"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 165)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(196, 165)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(634, 165)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Φόρμες:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'παραστατικόLayoutControlItem
        '
        Me.παραστατικόLayoutControlItem.Control = Me.παραστατικόTextEdit
        Me.παραστατικόLayoutControlItem.CustomizationFormText = "Παραστατικό"
        Me.παραστατικόLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.παραστατικόLayoutControlItem.Name = "παραστατικόLayoutControlItem"
        Me.παραστατικόLayoutControlItem.Size = New System.Drawing.Size(95, 40)
        Me.παραστατικόLayoutControlItem.Text = "Παραστατικό"
        Me.παραστατικόLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.παραστατικόLayoutControlItem.TextSize = New System.Drawing.Size(88, 13)
        '
        'ημερομηνίαLayoutControlItem
        '
        Me.ημερομηνίαLayoutControlItem.Control = Me.ημερομηνίαDateEdit
        Me.ημερομηνίαLayoutControlItem.CustomizationFormText = "Ημερομηνία"
        Me.ημερομηνίαLayoutControlItem.Location = New System.Drawing.Point(95, 0)
        Me.ημερομηνίαLayoutControlItem.Name = "ημερομηνίαLayoutControlItem"
        Me.ημερομηνίαLayoutControlItem.Size = New System.Drawing.Size(113, 40)
        Me.ημερομηνίαLayoutControlItem.Text = "Ημερομηνία"
        Me.ημερομηνίαLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.ημερομηνίαLayoutControlItem.TextSize = New System.Drawing.Size(88, 13)
        '
        'συναλλασσόμενοςLayoutControlItem
        '
        Me.συναλλασσόμενοςLayoutControlItem.Control = Me.συναλλασσόμενοςTextEdit
        Me.συναλλασσόμενοςLayoutControlItem.CustomizationFormText = "Συναλλασσόμενος"
        Me.συναλλασσόμενοςLayoutControlItem.Location = New System.Drawing.Point(208, 0)
        Me.συναλλασσόμενοςLayoutControlItem.Name = "συναλλασσόμενοςLayoutControlItem"
        Me.συναλλασσόμενοςLayoutControlItem.Size = New System.Drawing.Size(426, 40)
        Me.συναλλασσόμενοςLayoutControlItem.Text = "Συναλλασσόμενος"
        Me.συναλλασσόμενοςLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.συναλλασσόμενοςLayoutControlItem.TextSize = New System.Drawing.Size(88, 13)
        '
        'επιλογέςLayoutControlGroup
        '
        Me.επιλογέςLayoutControlGroup.CustomizationFormText = "Επιλογές"
        Me.επιλογέςLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.emailLayoutControlItem, Me.σεPDFLayoutControlItem, Me.προεπισκόπισηLayoutControlItem, Me.εκτύπωσηLayoutControlItem, Me.EmptySpaceItem1, Me.emailΕμφάνισηLayoutControlItem4})
        Me.επιλογέςLayoutControlGroup.Location = New System.Drawing.Point(634, 0)
        Me.επιλογέςLayoutControlGroup.Name = "επιλογέςLayoutControlGroup"
        Me.επιλογέςLayoutControlGroup.Size = New System.Drawing.Size(179, 496)
        Me.επιλογέςLayoutControlGroup.Text = "Επιλογές"
        Me.επιλογέςLayoutControlGroup.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.εξοδοςSimpleButton
        Me.LayoutControlItem9.CustomizationFormText = "εξοδος"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 412)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(155, 60)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(155, 60)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(155, 60)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Εξοδος"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'emailLayoutControlItem
        '
        Me.emailLayoutControlItem.Control = Me.emailSimpleButton
        Me.emailLayoutControlItem.CustomizationFormText = "email"
        Me.emailLayoutControlItem.Location = New System.Drawing.Point(0, 280)
        Me.emailLayoutControlItem.MaxSize = New System.Drawing.Size(155, 60)
        Me.emailLayoutControlItem.MinSize = New System.Drawing.Size(155, 60)
        Me.emailLayoutControlItem.Name = "emailLayoutControlItem"
        Me.emailLayoutControlItem.Size = New System.Drawing.Size(155, 60)
        Me.emailLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.emailLayoutControlItem.Text = "email"
        Me.emailLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.emailLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.emailLayoutControlItem.TextToControlDistance = 0
        Me.emailLayoutControlItem.TextVisible = False
        Me.emailLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'σεPDFLayoutControlItem
        '
        Me.σεPDFLayoutControlItem.Control = Me.σεPDFSimpleButton
        Me.σεPDFLayoutControlItem.CustomizationFormText = "σεPDF"
        Me.σεPDFLayoutControlItem.Location = New System.Drawing.Point(0, 160)
        Me.σεPDFLayoutControlItem.MaxSize = New System.Drawing.Size(155, 60)
        Me.σεPDFLayoutControlItem.MinSize = New System.Drawing.Size(155, 60)
        Me.σεPDFLayoutControlItem.Name = "σεPDFLayoutControlItem"
        Me.σεPDFLayoutControlItem.Size = New System.Drawing.Size(155, 60)
        Me.σεPDFLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.σεPDFLayoutControlItem.Text = "σεPDF"
        Me.σεPDFLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.σεPDFLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.σεPDFLayoutControlItem.TextToControlDistance = 0
        Me.σεPDFLayoutControlItem.TextVisible = False
        '
        'προεπισκόπισηLayoutControlItem
        '
        Me.προεπισκόπισηLayoutControlItem.Control = Me.προεπισκόπισηSimpleButton
        Me.προεπισκόπισηLayoutControlItem.CustomizationFormText = "προεπισκόπιση"
        Me.προεπισκόπισηLayoutControlItem.Location = New System.Drawing.Point(0, 80)
        Me.προεπισκόπισηLayoutControlItem.MaxSize = New System.Drawing.Size(155, 80)
        Me.προεπισκόπισηLayoutControlItem.MinSize = New System.Drawing.Size(155, 80)
        Me.προεπισκόπισηLayoutControlItem.Name = "προεπισκόπισηLayoutControlItem"
        Me.προεπισκόπισηLayoutControlItem.Size = New System.Drawing.Size(155, 80)
        Me.προεπισκόπισηLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.προεπισκόπισηLayoutControlItem.Text = "προεπισκόπιση"
        Me.προεπισκόπισηLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.προεπισκόπισηLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.προεπισκόπισηLayoutControlItem.TextToControlDistance = 0
        Me.προεπισκόπισηLayoutControlItem.TextVisible = False
        '
        'εκτύπωσηLayoutControlItem
        '
        Me.εκτύπωσηLayoutControlItem.Control = Me.εκτύπωσηSimpleButton
        Me.εκτύπωσηLayoutControlItem.CustomizationFormText = "εκτύπωση"
        Me.εκτύπωσηLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.εκτύπωσηLayoutControlItem.MaxSize = New System.Drawing.Size(155, 80)
        Me.εκτύπωσηLayoutControlItem.MinSize = New System.Drawing.Size(155, 80)
        Me.εκτύπωσηLayoutControlItem.Name = "εκτύπωσηLayoutControlItem"
        Me.εκτύπωσηLayoutControlItem.Size = New System.Drawing.Size(155, 80)
        Me.εκτύπωσηLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.εκτύπωσηLayoutControlItem.Text = "εκτύπωση"
        Me.εκτύπωσηLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.εκτύπωσηLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.εκτύπωσηLayoutControlItem.TextToControlDistance = 0
        Me.εκτύπωσηLayoutControlItem.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 340)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(155, 72)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'emailΕμφάνισηLayoutControlItem4
        '
        Me.emailΕμφάνισηLayoutControlItem4.Control = Me.emailΕμφανισηSimpleButton
        Me.emailΕμφάνισηLayoutControlItem4.CustomizationFormText = "emailΕμφάνιση"
        Me.emailΕμφάνισηLayoutControlItem4.Location = New System.Drawing.Point(0, 220)
        Me.emailΕμφάνισηLayoutControlItem4.MaxSize = New System.Drawing.Size(155, 60)
        Me.emailΕμφάνισηLayoutControlItem4.MinSize = New System.Drawing.Size(155, 60)
        Me.emailΕμφάνισηLayoutControlItem4.Name = "emailΕμφάνισηLayoutControlItem4"
        Me.emailΕμφάνισηLayoutControlItem4.Size = New System.Drawing.Size(155, 60)
        Me.emailΕμφάνισηLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.emailΕμφάνισηLayoutControlItem4.Text = "emailΕμφάνιση"
        Me.emailΕμφάνισηLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.emailΕμφάνισηLayoutControlItem4.TextToControlDistance = 0
        Me.emailΕμφάνισηLayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 205)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(634, 26)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'emailLayoutControlGroup
        '
        Me.emailLayoutControlGroup.CustomizationFormText = "emailGroup"
        Me.emailLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.μηνυμαLayoutControlItem})
        Me.emailLayoutControlGroup.Location = New System.Drawing.Point(0, 231)
        Me.emailLayoutControlGroup.Name = "emailLayoutControlGroup"
        Me.emailLayoutControlGroup.Size = New System.Drawing.Size(634, 265)
        Me.emailLayoutControlGroup.Text = "e-mail"
        Me.emailLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.emailsButtonEdit
        Me.LayoutControlItem2.CustomizationFormText = "Παραλήπτες"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(610, 24)
        Me.LayoutControlItem2.Text = "Παραλήπτες:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.θεμαButtonEdit
        Me.LayoutControlItem3.CustomizationFormText = "Θέμα"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(610, 24)
        Me.LayoutControlItem3.Text = "Θέμα:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(88, 13)
        '
        'μηνυμαLayoutControlItem
        '
        Me.μηνυμαLayoutControlItem.Control = Me.μηνυμαRichEditControl
        Me.μηνυμαLayoutControlItem.CustomizationFormText = "Μήνυμα"
        Me.μηνυμαLayoutControlItem.Location = New System.Drawing.Point(0, 48)
        Me.μηνυμαLayoutControlItem.Name = "μηνυμαLayoutControlItem"
        Me.μηνυμαLayoutControlItem.Size = New System.Drawing.Size(610, 174)
        Me.μηνυμαLayoutControlItem.Text = "Μήνυμα"
        Me.μηνυμαLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.μηνυμαLayoutControlItem.TextSize = New System.Drawing.Size(88, 13)
        '
        'ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource
        '
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.DataMember = "ΠαραστατικάΠαράμετροιΛεπτΕκτ"
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter
        '
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = FensaRo.evteno2DataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter = Me.ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter
        '
        'RepX_ΕρώτΕκύπΠαρ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 516)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "RepX_ΕρώτΕκύπΠαρ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Προετοιμασία εκτύπωσης"
        CType(Me.παραστατικόTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.συναλλασσόμενοςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ημερομηνίαDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ημερομηνίαDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.θεμαButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailsButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαρΠαρΛεπτΕκτGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.ΠαρΠαρΛεπτΕκτBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxΦορμα, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxΕκτυπωτές, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.παραστατικόLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ημερομηνίαLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.συναλλασσόμενοςLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.επιλογέςLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.σεPDFLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.προεπισκόπισηLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.εκτύπωσηLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailΕμφάνισηLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.μηνυμαLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents παραστατικόTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents εκτύπωσηSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents προεπισκόπισηSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents εξοδοςSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents συναλλασσόμενοςTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ημερομηνίαDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Evteno2DataSet As FensaRo.evteno2DataSet
    Friend WithEvents ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter As FensaRo.evteno2DataSetTableAdapters.ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter
    Friend WithEvents TableAdapterManager As FensaRo.evteno2DataSetTableAdapters.TableAdapterManager
    Friend WithEvents ΠαρΠαρΛεπτΕκτBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΠαρΠαρΛεπτΕκτGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemComboBoxΕκτυπωτές As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemComboBoxΦορμα As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents AdvBandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colτίτλοςΑντιγράφου As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colΑντίγραφοΛεκτικό As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colΣεΕκτυπωτή As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colΣεEmail As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colΣεPdf As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colpdf_Φάκελος As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colΠαραστατικάΠαράμετροιGUID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colΣειρά As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colΦόρμαΕκτύπωσης As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colΕκτυπωτής As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colΝαΕκτυπωθεί As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colΠεριγραφήΕντύπου As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents σεPDFSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents emailSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents emailsButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents θεμαButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents μηνυμαRichEditControl As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents μηνυμαLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents παραστατικόLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ημερομηνίαLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents συναλλασσόμενοςLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents επιλογέςLayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents emailLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents σεPDFLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents προεπισκόπισηLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents εκτύπωσηLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ΣχεδίασηΕντύπουToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ΕρώτημαSQLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ΆνοιγμαΕρωτηματοςSQLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ΔημιουργίαToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents emailLayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents emailΕμφανισηSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents emailΕμφάνισηLayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
End Class
