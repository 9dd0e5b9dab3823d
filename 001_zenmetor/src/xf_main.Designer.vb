Partial Class xf_main
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xf_main))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.XtraTabbedMdiManager1 = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.επιλογέςDockPanel = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.επιλογεςΑποστοληςΠαραστNavBarGroup = New DevExpress.XtraNavBar.NavBarGroup()
        Me.λισταΝαΑποσταλουνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.λισταΑπορριφθηκανNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.απεσταλμεναNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.ληψηΠαραστατικωνNavBarGroup = New DevExpress.XtraNavBar.NavBarGroup()
        Me.ληψηNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.συνδεσειςNavBarGroup = New DevExpress.XtraNavBar.NavBarGroup()
        Me.συνδεσηΣειρωνΠαραστNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.συνδεσηΤροπωνΠληρωμηςNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.συνδεσηΚατηγοριωνΦΠΑNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.αιτιολογησηΦΠΑΕιδωνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.συνδεσηΕιδωνΠοσοτηταςNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.συνδεσηΠαρακρατουμενωνΦορωνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.συνδυασμοιΛογιστικώνΟμαδωνΕιδωνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.συνδεσηΔηλωσηςΔιενεργειαςNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.συνδεσηΕιδωνΜεΚωδικουςΧαρακτηρισμωνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.πινακεςNavBarGroup = New DevExpress.XtraNavBar.NavBarGroup()
        Me._8_01_ειδηΠαραστατικωνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me._8_02_κατηγοριεςΦΠΑNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me._8_03_αιτιεςΕξαιρεσηςΦΠΑNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me._8_04_παρακρΦοροιNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me._8_05_λοιποιΦοροιNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me._8_06_συντελΧαρτοσημουNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me._8_07_κατηγοριεςΤελωνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me._8_08_κατηγΧαρακτΕσοδωνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me._8_09_τυπουΧαρακΕσοδωνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me._8_10_κατηγΧαρακτΕξοδωνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me._8_11_τυπουΧαρακΕξοδωνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me._8_12_τροποιΠληρωμηςNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me._8_13_ειδηΠοσοτητωνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me._8_14_σκοποιΔιακίνησηςNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me._8_15_επισημανσειςNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me._8_16_ειδηΓραμμώνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.συνδυασμοιΧαρακτηρισμωνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.σύστημαNavBarGroup = New DevExpress.XtraNavBar.NavBarGroup()
        Me.παραμετροιNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.ελεγχοςΠινακωνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.ακυρωσηΒασειΜΑΡΚNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.ελεγχοςΔιαβιβασμενωνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.dailyInvoicesReportNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.συνδέσειςΒάσεωνNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.αποτυχιαΛηψηςΜΑΡΚNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.ληψηΕκδοσηςNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItemlog = New DevExpress.XtraNavBar.NavBarItem()
        Me.συνδεσμοιNavBarGroup = New DevExpress.XtraNavBar.NavBarGroup()
        Me.ηλεκτρονικαΒιβλιαΑΑΔΕNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.τεχνικεςΠροδιαγραφεςNavBarItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.επωνυμιαTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TESTTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ελεγχοςΔιαβιασμενωνSimpleButton = New DevExpress.XtraEditors.ButtonEdit()
        Me.ενδεικτηςΠροοδουSimpleButton = New DevExpress.XtraEditors.ButtonEdit()
        Me.στελνειΟΥπολογιστηςButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.εκδοσηButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.καταγραφηSimpleButton = New DevExpress.XtraEditors.ButtonEdit()
        Me.συνδεσηMyDATANotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.εναρξηΔιαβίβασηςToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.παυσηΔιαβίβασηςToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΕμφάνισηToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ΤερματισμόςToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStripDebug = New System.Windows.Forms.MenuStrip()
        Me.ΕπιλογέςToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UploadΈκδοσηςToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadΈκδοσηςToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ληψηΕκδοσηςTextEdit = New DevExpress.XtraEditors.TextEdit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.επιλογέςDockPanel.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.επωνυμιαTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TESTTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ελεγχοςΔιαβιασμενωνSimpleButton.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ενδεικτηςΠροοδουSimpleButton.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.στελνειΟΥπολογιστηςButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.εκδοσηButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.καταγραφηSimpleButton.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStripDebug.SuspendLayout()
        CType(Me.ληψηΕκδοσηςTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabbedMdiManager1
        '
        Me.XtraTabbedMdiManager1.ClosePageButtonShowMode = DevExpress.XtraTab.ClosePageButtonShowMode.InActiveTabPageHeaderAndOnMouseHover
        Me.XtraTabbedMdiManager1.MdiParent = Me
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.επιλογέςDockPanel})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'επιλογέςDockPanel
        '
        Me.επιλογέςDockPanel.Controls.Add(Me.DockPanel1_Container)
        Me.επιλογέςDockPanel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.επιλογέςDockPanel.ID = New System.Guid("f3cc6b0c-fb10-4ae0-a1be-73fb6581681c")
        Me.επιλογέςDockPanel.Location = New System.Drawing.Point(0, 24)
        Me.επιλογέςDockPanel.Name = "επιλογέςDockPanel"
        Me.επιλογέςDockPanel.Options.ShowCloseButton = False
        Me.επιλογέςDockPanel.OriginalSize = New System.Drawing.Size(250, 200)
        Me.επιλογέςDockPanel.Size = New System.Drawing.Size(250, 700)
        Me.επιλογέςDockPanel.Text = "Επιλογές"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.NavBarControl1)
        Me.DockPanel1_Container.Controls.Add(Me.επωνυμιαTextEdit)
        Me.DockPanel1_Container.Controls.Add(Me.TESTTextEdit)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(4, 23)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(242, 673)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.επιλογεςΑποστοληςΠαραστNavBarGroup
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.επιλογεςΑποστοληςΠαραστNavBarGroup, Me.ληψηΠαραστατικωνNavBarGroup, Me.συνδεσειςNavBarGroup, Me.πινακεςNavBarGroup, Me.σύστημαNavBarGroup, Me.συνδεσμοιNavBarGroup})
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me._8_01_ειδηΠαραστατικωνNavBarItem, Me._8_02_κατηγοριεςΦΠΑNavBarItem, Me._8_03_αιτιεςΕξαιρεσηςΦΠΑNavBarItem, Me._8_04_παρακρΦοροιNavBarItem, Me._8_05_λοιποιΦοροιNavBarItem, Me._8_06_συντελΧαρτοσημουNavBarItem, Me._8_07_κατηγοριεςΤελωνNavBarItem, Me._8_08_κατηγΧαρακτΕσοδωνNavBarItem, Me._8_09_τυπουΧαρακΕσοδωνNavBarItem, Me._8_10_κατηγΧαρακτΕξοδωνNavBarItem, Me._8_11_τυπουΧαρακΕξοδωνNavBarItem, Me._8_12_τροποιΠληρωμηςNavBarItem, Me._8_13_ειδηΠοσοτητωνNavBarItem, Me._8_14_σκοποιΔιακίνησηςNavBarItem, Me._8_15_επισημανσειςNavBarItem, Me._8_16_ειδηΓραμμώνNavBarItem, Me.λισταΝαΑποσταλουνNavBarItem, Me.συνδεσηΣειρωνΠαραστNavBarItem, Me.ελεγχοςΠινακωνNavBarItem, Me.συνδεσηΤροπωνΠληρωμηςNavBarItem, Me.συνδεσηΔηλωσηςΔιενεργειαςNavBarItem, Me.τεχνικεςΠροδιαγραφεςNavBarItem, Me.συνδεσηΚατηγοριωνΦΠΑNavBarItem, Me.συνδεσηΕιδωνΠοσοτηταςNavBarItem, Me.συνδεσηΕιδωνΜεΚωδικουςΧαρακτηρισμωνNavBarItem, Me.συνδυασμοιΛογιστικώνΟμαδωνΕιδωνNavBarItem, Me.συνδυασμοιΧαρακτηρισμωνNavBarItem, Me.λισταΑπορριφθηκανNavBarItem, Me.απεσταλμεναNavBarItem, Me.ληψηNavBarItem, Me.παραμετροιNavBarItem, Me.ελεγχοςΔιαβιβασμενωνNavBarItem, Me.ηλεκτρονικαΒιβλιαΑΑΔΕNavBarItem, Me.ληψηΕκδοσηςNavBarItem, Me.αιτιολογησηΦΠΑΕιδωνNavBarItem, Me.συνδεσηΠαρακρατουμενωνΦορωνNavBarItem, Me.ακυρωσηΒασειΜΑΡΚNavBarItem, Me.dailyInvoicesReportNavBarItem, Me.συνδέσειςΒάσεωνNavBarItem, Me.αποτυχιαΛηψηςΜΑΡΚNavBarItem, Me.NavBarItemlog})
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 0)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 242
        Me.NavBarControl1.Size = New System.Drawing.Size(242, 633)
        Me.NavBarControl1.TabIndex = 0
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'επιλογεςΑποστοληςΠαραστNavBarGroup
        '
        Me.επιλογεςΑποστοληςΠαραστNavBarGroup.Caption = "Αποστολή παραστατικών"
        Me.επιλογεςΑποστοληςΠαραστNavBarGroup.Expanded = True
        Me.επιλογεςΑποστοληςΠαραστNavBarGroup.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.λισταΝαΑποσταλουνNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.λισταΑπορριφθηκανNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.απεσταλμεναNavBarItem)})
        Me.επιλογεςΑποστοληςΠαραστNavBarGroup.Name = "επιλογεςΑποστοληςΠαραστNavBarGroup"
        '
        'λισταΝαΑποσταλουνNavBarItem
        '
        Me.λισταΝαΑποσταλουνNavBarItem.Caption = "Προς αποστολή"
        Me.λισταΝαΑποσταλουνNavBarItem.Name = "λισταΝαΑποσταλουνNavBarItem"
        '
        'λισταΑπορριφθηκανNavBarItem
        '
        Me.λισταΑπορριφθηκανNavBarItem.Caption = "Απορρίφθηκαν"
        Me.λισταΑπορριφθηκανNavBarItem.Name = "λισταΑπορριφθηκανNavBarItem"
        '
        'απεσταλμεναNavBarItem
        '
        Me.απεσταλμεναNavBarItem.Caption = "Απεσταλμένα"
        Me.απεσταλμεναNavBarItem.Name = "απεσταλμεναNavBarItem"
        '
        'ληψηΠαραστατικωνNavBarGroup
        '
        Me.ληψηΠαραστατικωνNavBarGroup.Caption = "Λήψη παραστατικών"
        Me.ληψηΠαραστατικωνNavBarGroup.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.ληψηNavBarItem)})
        Me.ληψηΠαραστατικωνNavBarGroup.Name = "ληψηΠαραστατικωνNavBarGroup"
        Me.ληψηΠαραστατικωνNavBarGroup.Visible = False
        '
        'ληψηNavBarItem
        '
        Me.ληψηNavBarItem.Caption = "Λήψη - χαρακτηρισμοί"
        Me.ληψηNavBarItem.Name = "ληψηNavBarItem"
        '
        'συνδεσειςNavBarGroup
        '
        Me.συνδεσειςNavBarGroup.Caption = "Συνδέσεις"
        Me.συνδεσειςNavBarGroup.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.συνδεσηΣειρωνΠαραστNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.συνδεσηΤροπωνΠληρωμηςNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.συνδεσηΚατηγοριωνΦΠΑNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.αιτιολογησηΦΠΑΕιδωνNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.συνδεσηΕιδωνΠοσοτηταςNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.συνδεσηΠαρακρατουμενωνΦορωνNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.συνδυασμοιΛογιστικώνΟμαδωνΕιδωνNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.συνδεσηΔηλωσηςΔιενεργειαςNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.συνδεσηΕιδωνΜεΚωδικουςΧαρακτηρισμωνNavBarItem)})
        Me.συνδεσειςNavBarGroup.Name = "συνδεσειςNavBarGroup"
        '
        'συνδεσηΣειρωνΠαραστNavBarItem
        '
        Me.συνδεσηΣειρωνΠαραστNavBarItem.Caption = "Σειρών παραστατικών"
        Me.συνδεσηΣειρωνΠαραστNavBarItem.Name = "συνδεσηΣειρωνΠαραστNavBarItem"
        '
        'συνδεσηΤροπωνΠληρωμηςNavBarItem
        '
        Me.συνδεσηΤροπωνΠληρωμηςNavBarItem.Caption = "Τρόπων πληρωμής"
        Me.συνδεσηΤροπωνΠληρωμηςNavBarItem.Name = "συνδεσηΤροπωνΠληρωμηςNavBarItem"
        '
        'συνδεσηΚατηγοριωνΦΠΑNavBarItem
        '
        Me.συνδεσηΚατηγοριωνΦΠΑNavBarItem.Caption = "Κατηγοριών ΦΠΑ"
        Me.συνδεσηΚατηγοριωνΦΠΑNavBarItem.Name = "συνδεσηΚατηγοριωνΦΠΑNavBarItem"
        '
        'αιτιολογησηΦΠΑΕιδωνNavBarItem
        '
        Me.αιτιολογησηΦΠΑΕιδωνNavBarItem.Caption = "Αιτιολόγηση ΦΠΑ ειδών"
        Me.αιτιολογησηΦΠΑΕιδωνNavBarItem.Name = "αιτιολογησηΦΠΑΕιδωνNavBarItem"
        '
        'συνδεσηΕιδωνΠοσοτηταςNavBarItem
        '
        Me.συνδεσηΕιδωνΠοσοτηταςNavBarItem.Caption = "Ειδών ποσότητας"
        Me.συνδεσηΕιδωνΠοσοτηταςNavBarItem.Name = "συνδεσηΕιδωνΠοσοτηταςNavBarItem"
        '
        'συνδεσηΠαρακρατουμενωνΦορωνNavBarItem
        '
        Me.συνδεσηΠαρακρατουμενωνΦορωνNavBarItem.Caption = "Παρακρατούμενοι φόροι"
        Me.συνδεσηΠαρακρατουμενωνΦορωνNavBarItem.Name = "συνδεσηΠαρακρατουμενωνΦορωνNavBarItem"
        '
        'συνδυασμοιΛογιστικώνΟμαδωνΕιδωνNavBarItem
        '
        Me.συνδυασμοιΛογιστικώνΟμαδωνΕιδωνNavBarItem.Caption = "Συνδυασμοί λογιστικών ομάδων ειδών "
        Me.συνδυασμοιΛογιστικώνΟμαδωνΕιδωνNavBarItem.Name = "συνδυασμοιΛογιστικώνΟμαδωνΕιδωνNavBarItem"
        '
        'συνδεσηΔηλωσηςΔιενεργειαςNavBarItem
        '
        Me.συνδεσηΔηλωσηςΔιενεργειαςNavBarItem.Caption = "Δήλωσης διενέργειας"
        Me.συνδεσηΔηλωσηςΔιενεργειαςNavBarItem.Enabled = False
        Me.συνδεσηΔηλωσηςΔιενεργειαςNavBarItem.Name = "συνδεσηΔηλωσηςΔιενεργειαςNavBarItem"
        Me.συνδεσηΔηλωσηςΔιενεργειαςNavBarItem.Visible = False
        '
        'συνδεσηΕιδωνΜεΚωδικουςΧαρακτηρισμωνNavBarItem
        '
        Me.συνδεσηΕιδωνΜεΚωδικουςΧαρακτηρισμωνNavBarItem.Caption = "Ειδών με κωδικούς χαρακτηρισμών"
        Me.συνδεσηΕιδωνΜεΚωδικουςΧαρακτηρισμωνNavBarItem.Enabled = False
        Me.συνδεσηΕιδωνΜεΚωδικουςΧαρακτηρισμωνNavBarItem.Name = "συνδεσηΕιδωνΜεΚωδικουςΧαρακτηρισμωνNavBarItem"
        Me.συνδεσηΕιδωνΜεΚωδικουςΧαρακτηρισμωνNavBarItem.Visible = False
        '
        'πινακεςNavBarGroup
        '
        Me.πινακεςNavBarGroup.Caption = "Πίνακες ΑΑΔΕ"
        Me.πινακεςNavBarGroup.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me._8_01_ειδηΠαραστατικωνNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me._8_02_κατηγοριεςΦΠΑNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me._8_03_αιτιεςΕξαιρεσηςΦΠΑNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me._8_04_παρακρΦοροιNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me._8_05_λοιποιΦοροιNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me._8_06_συντελΧαρτοσημουNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me._8_07_κατηγοριεςΤελωνNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me._8_08_κατηγΧαρακτΕσοδωνNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me._8_09_τυπουΧαρακΕσοδωνNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me._8_10_κατηγΧαρακτΕξοδωνNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me._8_11_τυπουΧαρακΕξοδωνNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me._8_12_τροποιΠληρωμηςNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me._8_13_ειδηΠοσοτητωνNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me._8_14_σκοποιΔιακίνησηςNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me._8_15_επισημανσειςNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me._8_16_ειδηΓραμμώνNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.συνδυασμοιΧαρακτηρισμωνNavBarItem)})
        Me.πινακεςNavBarGroup.Name = "πινακεςNavBarGroup"
        '
        '_8_01_ειδηΠαραστατικωνNavBarItem
        '
        Me._8_01_ειδηΠαραστατικωνNavBarItem.Caption = "8.1. Είδη παραστατικών"
        Me._8_01_ειδηΠαραστατικωνNavBarItem.Name = "_8_01_ειδηΠαραστατικωνNavBarItem"
        '
        '_8_02_κατηγοριεςΦΠΑNavBarItem
        '
        Me._8_02_κατηγοριεςΦΠΑNavBarItem.Caption = "8.2. Κατηγορίες ΦΠΑ"
        Me._8_02_κατηγοριεςΦΠΑNavBarItem.Name = "_8_02_κατηγοριεςΦΠΑNavBarItem"
        '
        '_8_03_αιτιεςΕξαιρεσηςΦΠΑNavBarItem
        '
        Me._8_03_αιτιεςΕξαιρεσηςΦΠΑNavBarItem.Caption = "8.3. Αιτίες εξαίρεσης ΦΠΑ"
        Me._8_03_αιτιεςΕξαιρεσηςΦΠΑNavBarItem.Name = "_8_03_αιτιεςΕξαιρεσηςΦΠΑNavBarItem"
        '
        '_8_04_παρακρΦοροιNavBarItem
        '
        Me._8_04_παρακρΦοροιNavBarItem.Caption = "8.4. Παρακρατούμενοι φόροι"
        Me._8_04_παρακρΦοροιNavBarItem.Name = "_8_04_παρακρΦοροιNavBarItem"
        '
        '_8_05_λοιποιΦοροιNavBarItem
        '
        Me._8_05_λοιποιΦοροιNavBarItem.Caption = "8.5. Λοιποί φόροι"
        Me._8_05_λοιποιΦοροιNavBarItem.Name = "_8_05_λοιποιΦοροιNavBarItem"
        '
        '_8_06_συντελΧαρτοσημουNavBarItem
        '
        Me._8_06_συντελΧαρτοσημουNavBarItem.Caption = "8.6. Συντελεστές χαρτοσήμου"
        Me._8_06_συντελΧαρτοσημουNavBarItem.Name = "_8_06_συντελΧαρτοσημουNavBarItem"
        '
        '_8_07_κατηγοριεςΤελωνNavBarItem
        '
        Me._8_07_κατηγοριεςΤελωνNavBarItem.Caption = "8.7. Κατηγορίες τελών"
        Me._8_07_κατηγοριεςΤελωνNavBarItem.Name = "_8_07_κατηγοριεςΤελωνNavBarItem"
        '
        '_8_08_κατηγΧαρακτΕσοδωνNavBarItem
        '
        Me._8_08_κατηγΧαρακτΕσοδωνNavBarItem.Caption = "8.8. Κατηγορίες χαρακτηρισμών εσόδων"
        Me._8_08_κατηγΧαρακτΕσοδωνNavBarItem.Name = "_8_08_κατηγΧαρακτΕσοδωνNavBarItem"
        '
        '_8_09_τυπουΧαρακΕσοδωνNavBarItem
        '
        Me._8_09_τυπουΧαρακΕσοδωνNavBarItem.Caption = "8.9. Τύποι χαρακτηρισμών εσόδων"
        Me._8_09_τυπουΧαρακΕσοδωνNavBarItem.Name = "_8_09_τυπουΧαρακΕσοδωνNavBarItem"
        '
        '_8_10_κατηγΧαρακτΕξοδωνNavBarItem
        '
        Me._8_10_κατηγΧαρακτΕξοδωνNavBarItem.Caption = "8.10. Κατηγορίες χαρακτηρισμών εξόδων"
        Me._8_10_κατηγΧαρακτΕξοδωνNavBarItem.Name = "_8_10_κατηγΧαρακτΕξοδωνNavBarItem"
        '
        '_8_11_τυπουΧαρακΕξοδωνNavBarItem
        '
        Me._8_11_τυπουΧαρακΕξοδωνNavBarItem.Caption = "8.11. Τύποι χαρακτηρισμών εξόδων"
        Me._8_11_τυπουΧαρακΕξοδωνNavBarItem.Name = "_8_11_τυπουΧαρακΕξοδωνNavBarItem"
        '
        '_8_12_τροποιΠληρωμηςNavBarItem
        '
        Me._8_12_τροποιΠληρωμηςNavBarItem.Caption = "8.12. Τρόποι πληρωμής"
        Me._8_12_τροποιΠληρωμηςNavBarItem.Name = "_8_12_τροποιΠληρωμηςNavBarItem"
        '
        '_8_13_ειδηΠοσοτητωνNavBarItem
        '
        Me._8_13_ειδηΠοσοτητωνNavBarItem.Caption = "8.13. Είδη ποσοτήτων"
        Me._8_13_ειδηΠοσοτητωνNavBarItem.Name = "_8_13_ειδηΠοσοτητωνNavBarItem"
        '
        '_8_14_σκοποιΔιακίνησηςNavBarItem
        '
        Me._8_14_σκοποιΔιακίνησηςNavBarItem.Caption = "8.14. Σκοποί διακίνησης"
        Me._8_14_σκοποιΔιακίνησηςNavBarItem.Name = "_8_14_σκοποιΔιακίνησηςNavBarItem"
        '
        '_8_15_επισημανσειςNavBarItem
        '
        Me._8_15_επισημανσειςNavBarItem.Caption = "8.15. Επισημάνσεις"
        Me._8_15_επισημανσειςNavBarItem.Name = "_8_15_επισημανσειςNavBarItem"
        '
        '_8_16_ειδηΓραμμώνNavBarItem
        '
        Me._8_16_ειδηΓραμμώνNavBarItem.Caption = "8.16. Είδη γραμμών"
        Me._8_16_ειδηΓραμμώνNavBarItem.Name = "_8_16_ειδηΓραμμώνNavBarItem"
        '
        'συνδυασμοιΧαρακτηρισμωνNavBarItem
        '
        Me.συνδυασμοιΧαρακτηρισμωνNavBarItem.Caption = "Συνδυασμοί χαρακτηρισμών"
        Me.συνδυασμοιΧαρακτηρισμωνNavBarItem.Name = "συνδυασμοιΧαρακτηρισμωνNavBarItem"
        '
        'σύστημαNavBarGroup
        '
        Me.σύστημαNavBarGroup.Caption = "Σύστημα"
        Me.σύστημαNavBarGroup.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.παραμετροιNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.ελεγχοςΠινακωνNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.ακυρωσηΒασειΜΑΡΚNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.ελεγχοςΔιαβιβασμενωνNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.dailyInvoicesReportNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.συνδέσειςΒάσεωνNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.αποτυχιαΛηψηςΜΑΡΚNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.ληψηΕκδοσηςNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItemlog)})
        Me.σύστημαNavBarGroup.Name = "σύστημαNavBarGroup"
        '
        'παραμετροιNavBarItem
        '
        Me.παραμετροιNavBarItem.Caption = "Παράμετροι"
        Me.παραμετροιNavBarItem.Name = "παραμετροιNavBarItem"
        '
        'ελεγχοςΠινακωνNavBarItem
        '
        Me.ελεγχοςΠινακωνNavBarItem.Caption = "Ελεγχος βάσης"
        Me.ελεγχοςΠινακωνNavBarItem.Name = "ελεγχοςΠινακωνNavBarItem"
        '
        'ακυρωσηΒασειΜΑΡΚNavBarItem
        '
        Me.ακυρωσηΒασειΜΑΡΚNavBarItem.Caption = "Ακύρωση βάσει ΜΑΡΚ"
        Me.ακυρωσηΒασειΜΑΡΚNavBarItem.Name = "ακυρωσηΒασειΜΑΡΚNavBarItem"
        '
        'ελεγχοςΔιαβιβασμενωνNavBarItem
        '
        Me.ελεγχοςΔιαβιβασμενωνNavBarItem.Caption = "Ελεγχος διαβιβασμένων"
        Me.ελεγχοςΔιαβιβασμενωνNavBarItem.Name = "ελεγχοςΔιαβιβασμενωνNavBarItem"
        '
        'dailyInvoicesReportNavBarItem
        '
        Me.dailyInvoicesReportNavBarItem.Caption = "Daily Invoices Report"
        Me.dailyInvoicesReportNavBarItem.Name = "dailyInvoicesReportNavBarItem"
        '
        'συνδέσειςΒάσεωνNavBarItem
        '
        Me.συνδέσειςΒάσεωνNavBarItem.Caption = "Συνδέσεις βάσεων"
        Me.συνδέσειςΒάσεωνNavBarItem.Name = "συνδέσειςΒάσεωνNavBarItem"
        '
        'αποτυχιαΛηψηςΜΑΡΚNavBarItem
        '
        Me.αποτυχιαΛηψηςΜΑΡΚNavBarItem.Caption = "Αποτυχία λήψης MARK"
        Me.αποτυχιαΛηψηςΜΑΡΚNavBarItem.Name = "αποτυχιαΛηψηςΜΑΡΚNavBarItem"
        '
        'ληψηΕκδοσηςNavBarItem
        '
        Me.ληψηΕκδοσηςNavBarItem.Caption = "Λήψη νέας έκδοσης"
        Me.ληψηΕκδοσηςNavBarItem.Name = "ληψηΕκδοσηςNavBarItem"
        '
        'NavBarItemlog
        '
        Me.NavBarItemlog.Caption = "Αρχείο καταγραφής ενεργειών"
        Me.NavBarItemlog.Name = "NavBarItemlog"
        '
        'συνδεσμοιNavBarGroup
        '
        Me.συνδεσμοιNavBarGroup.Caption = "Σύνδεσμοι"
        Me.συνδεσμοιNavBarGroup.Expanded = True
        Me.συνδεσμοιNavBarGroup.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.ηλεκτρονικαΒιβλιαΑΑΔΕNavBarItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.τεχνικεςΠροδιαγραφεςNavBarItem)})
        Me.συνδεσμοιNavBarGroup.Name = "συνδεσμοιNavBarGroup"
        '
        'ηλεκτρονικαΒιβλιαΑΑΔΕNavBarItem
        '
        Me.ηλεκτρονικαΒιβλιαΑΑΔΕNavBarItem.Caption = "Ηλεκτρονικά βιβλία ΑΑΔΕ"
        Me.ηλεκτρονικαΒιβλιαΑΑΔΕNavBarItem.Name = "ηλεκτρονικαΒιβλιαΑΑΔΕNavBarItem"
        '
        'τεχνικεςΠροδιαγραφεςNavBarItem
        '
        Me.τεχνικεςΠροδιαγραφεςNavBarItem.Caption = "Κείμενα προδιαγραφών της ΑΑΔΕ"
        Me.τεχνικεςΠροδιαγραφεςNavBarItem.Name = "τεχνικεςΠροδιαγραφεςNavBarItem"
        ToolTipTitleItem1.Text = "Ανοίγει την σελίδα προδιαγραφών της ΑΑΔΕ"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.τεχνικεςΠροδιαγραφεςNavBarItem.SuperTip = SuperToolTip1
        '
        'επωνυμιαTextEdit
        '
        Me.επωνυμιαTextEdit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.επωνυμιαTextEdit.Location = New System.Drawing.Point(0, 633)
        Me.επωνυμιαTextEdit.Name = "επωνυμιαTextEdit"
        Me.επωνυμιαTextEdit.Properties.ReadOnly = True
        Me.επωνυμιαTextEdit.Size = New System.Drawing.Size(242, 20)
        Me.επωνυμιαTextEdit.TabIndex = 1
        Me.επωνυμιαTextEdit.TabStop = False
        '
        'TESTTextEdit
        '
        Me.TESTTextEdit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TESTTextEdit.EditValue = " *** ΚΑΤΑΣΤΑΣΗ ΔΟΚΙΜΩΝ ***"
        Me.TESTTextEdit.Location = New System.Drawing.Point(0, 653)
        Me.TESTTextEdit.Name = "TESTTextEdit"
        Me.TESTTextEdit.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Blue
        Me.TESTTextEdit.Properties.AppearanceReadOnly.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TESTTextEdit.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.White
        Me.TESTTextEdit.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.TESTTextEdit.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.TESTTextEdit.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.TESTTextEdit.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TESTTextEdit.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TESTTextEdit.Properties.ReadOnly = True
        Me.TESTTextEdit.Size = New System.Drawing.Size(242, 20)
        Me.TESTTextEdit.TabIndex = 7
        Me.TESTTextEdit.TabStop = False
        Me.TESTTextEdit.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ελεγχοςΔιαβιασμενωνSimpleButton, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ενδεικτηςΠροοδουSimpleButton, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.στελνειΟΥπολογιστηςButtonEdit, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.εκδοσηButtonEdit, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.καταγραφηSimpleButton, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(250, 701)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(713, 23)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'ελεγχοςΔιαβιασμενωνSimpleButton
        '
        Me.ελεγχοςΔιαβιασμενωνSimpleButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ελεγχοςΔιαβιασμενωνSimpleButton.Location = New System.Drawing.Point(536, 6)
        Me.ελεγχοςΔιαβιασμενωνSimpleButton.Name = "ελεγχοςΔιαβιασμενωνSimpleButton"
        Me.ελεγχοςΔιαβιασμενωνSimpleButton.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ελεγχοςΔιαβιασμενωνSimpleButton.Properties.Appearance.Options.UseBackColor = True
        Me.ελεγχοςΔιαβιασμενωνSimpleButton.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ελεγχοςΔιαβιασμενωνSimpleButton.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.ελεγχοςΔιαβιασμενωνSimpleButton.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ελεγχοςΔιαβιασμενωνSimpleButton.Size = New System.Drawing.Size(74, 18)
        Me.ελεγχοςΔιαβιασμενωνSimpleButton.TabIndex = 8
        Me.ελεγχοςΔιαβιασμενωνSimpleButton.TabStop = False
        '
        'ενδεικτηςΠροοδουSimpleButton
        '
        Me.ενδεικτηςΠροοδουSimpleButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ενδεικτηςΠροοδουSimpleButton.Location = New System.Drawing.Point(496, 6)
        Me.ενδεικτηςΠροοδουSimpleButton.Name = "ενδεικτηςΠροοδουSimpleButton"
        Me.ενδεικτηςΠροοδουSimpleButton.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ενδεικτηςΠροοδουSimpleButton.Properties.Appearance.Options.UseBackColor = True
        Me.ενδεικτηςΠροοδουSimpleButton.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ενδεικτηςΠροοδουSimpleButton.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.ενδεικτηςΠροοδουSimpleButton.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ενδεικτηςΠροοδουSimpleButton.Size = New System.Drawing.Size(34, 18)
        Me.ενδεικτηςΠροοδουSimpleButton.TabIndex = 8
        Me.ενδεικτηςΠροοδουSimpleButton.TabStop = False
        '
        'στελνειΟΥπολογιστηςButtonEdit
        '
        Me.στελνειΟΥπολογιστηςButtonEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.στελνειΟΥπολογιστηςButtonEdit.Location = New System.Drawing.Point(3, 6)
        Me.στελνειΟΥπολογιστηςButtonEdit.Name = "στελνειΟΥπολογιστηςButtonEdit"
        Me.στελνειΟΥπολογιστηςButtonEdit.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.στελνειΟΥπολογιστηςButtonEdit.Properties.Appearance.Options.UseBackColor = True
        Me.στελνειΟΥπολογιστηςButtonEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.στελνειΟΥπολογιστηςButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, True)})
        Me.στελνειΟΥπολογιστηςButtonEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.στελνειΟΥπολογιστηςButtonEdit.Size = New System.Drawing.Size(154, 18)
        Me.στελνειΟΥπολογιστηςButtonEdit.TabIndex = 7
        Me.στελνειΟΥπολογιστηςButtonEdit.TabStop = False
        '
        'εκδοσηButtonEdit
        '
        Me.εκδοσηButtonEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.εκδοσηButtonEdit.Location = New System.Drawing.Point(616, 3)
        Me.εκδοσηButtonEdit.Name = "εκδοσηButtonEdit"
        Me.εκδοσηButtonEdit.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.εκδοσηButtonEdit.Properties.Appearance.Options.UseBackColor = True
        Me.εκδοσηButtonEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.εκδοσηButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.εκδοσηButtonEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.εκδοσηButtonEdit.Size = New System.Drawing.Size(94, 18)
        Me.εκδοσηButtonEdit.TabIndex = 3
        '
        'καταγραφηSimpleButton
        '
        Me.καταγραφηSimpleButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.καταγραφηSimpleButton.Location = New System.Drawing.Point(163, 3)
        Me.καταγραφηSimpleButton.Name = "καταγραφηSimpleButton"
        Me.καταγραφηSimpleButton.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.καταγραφηSimpleButton.Properties.Appearance.Options.UseBackColor = True
        Me.καταγραφηSimpleButton.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.καταγραφηSimpleButton.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "", Nothing, Nothing, True)})
        Me.καταγραφηSimpleButton.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.καταγραφηSimpleButton.Size = New System.Drawing.Size(327, 18)
        Me.καταγραφηSimpleButton.TabIndex = 1
        Me.καταγραφηSimpleButton.TabStop = False
        '
        'συνδεσηMyDATANotifyIcon
        '
        Me.συνδεσηMyDATANotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.συνδεσηMyDATANotifyIcon.BalloonTipText = "Σύνδεση με myDATA"
        Me.συνδεσηMyDATANotifyIcon.BalloonTipTitle = "A.D.A."
        Me.συνδεσηMyDATANotifyIcon.ContextMenuStrip = Me.ContextMenuStrip1
        Me.συνδεσηMyDATANotifyIcon.Icon = CType(resources.GetObject("συνδεσηMyDATANotifyIcon.Icon"), System.Drawing.Icon)
        Me.συνδεσηMyDATANotifyIcon.Text = "Σύνδεση με myDATA"
        Me.συνδεσηMyDATANotifyIcon.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.εναρξηΔιαβίβασηςToolStripMenuItem, Me.παυσηΔιαβίβασηςToolStripMenuItem, Me.ΕμφάνισηToolStripMenuItem, Me.ToolStripMenuItem1, Me.ΤερματισμόςToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(218, 98)
        '
        'εναρξηΔιαβίβασηςToolStripMenuItem
        '
        Me.εναρξηΔιαβίβασηςToolStripMenuItem.Name = "εναρξηΔιαβίβασηςToolStripMenuItem"
        Me.εναρξηΔιαβίβασηςToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.εναρξηΔιαβίβασηςToolStripMenuItem.Text = "Εναρξη διαβίβασης"
        Me.εναρξηΔιαβίβασηςToolStripMenuItem.Visible = False
        '
        'παυσηΔιαβίβασηςToolStripMenuItem
        '
        Me.παυσηΔιαβίβασηςToolStripMenuItem.Name = "παυσηΔιαβίβασηςToolStripMenuItem"
        Me.παυσηΔιαβίβασηςToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.παυσηΔιαβίβασηςToolStripMenuItem.Text = "Παύση διαβίβασης"
        Me.παυσηΔιαβίβασηςToolStripMenuItem.Visible = False
        '
        'ΕμφάνισηToolStripMenuItem
        '
        Me.ΕμφάνισηToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ΕμφάνισηToolStripMenuItem.Name = "ΕμφάνισηToolStripMenuItem"
        Me.ΕμφάνισηToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.ΕμφάνισηToolStripMenuItem.Text = "Διαχείριση"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(214, 6)
        '
        'ΤερματισμόςToolStripMenuItem
        '
        Me.ΤερματισμόςToolStripMenuItem.Name = "ΤερματισμόςToolStripMenuItem"
        Me.ΤερματισμόςToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.ΤερματισμόςToolStripMenuItem.Text = "Τερματισμός επικοινωνίας"
        '
        'MenuStripDebug
        '
        Me.MenuStripDebug.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΕπιλογέςToolStripMenuItem})
        Me.MenuStripDebug.Location = New System.Drawing.Point(0, 0)
        Me.MenuStripDebug.Name = "MenuStripDebug"
        Me.MenuStripDebug.Size = New System.Drawing.Size(963, 24)
        Me.MenuStripDebug.TabIndex = 4
        Me.MenuStripDebug.Text = "MenuStrip1"
        '
        'ΕπιλογέςToolStripMenuItem
        '
        Me.ΕπιλογέςToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UploadΈκδοσηςToolStripMenuItem, Me.DownloadΈκδοσηςToolStripMenuItem})
        Me.ΕπιλογέςToolStripMenuItem.Name = "ΕπιλογέςToolStripMenuItem"
        Me.ΕπιλογέςToolStripMenuItem.Size = New System.Drawing.Size(88, 20)
        Me.ΕπιλογέςToolStripMenuItem.Text = "Debug mode"
        '
        'UploadΈκδοσηςToolStripMenuItem
        '
        Me.UploadΈκδοσηςToolStripMenuItem.Name = "UploadΈκδοσηςToolStripMenuItem"
        Me.UploadΈκδοσηςToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.UploadΈκδοσηςToolStripMenuItem.Text = "Upload έκδοσης"
        '
        'DownloadΈκδοσηςToolStripMenuItem
        '
        Me.DownloadΈκδοσηςToolStripMenuItem.Name = "DownloadΈκδοσηςToolStripMenuItem"
        Me.DownloadΈκδοσηςToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.DownloadΈκδοσηςToolStripMenuItem.Text = "Download έκδοσης"
        '
        'ληψηΕκδοσηςTextEdit
        '
        Me.ληψηΕκδοσηςTextEdit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ληψηΕκδοσηςTextEdit.Location = New System.Drawing.Point(250, 681)
        Me.ληψηΕκδοσηςTextEdit.Name = "ληψηΕκδοσηςTextEdit"
        Me.ληψηΕκδοσηςTextEdit.Size = New System.Drawing.Size(713, 20)
        Me.ληψηΕκδοσηςTextEdit.TabIndex = 5
        Me.ληψηΕκδοσηςTextEdit.Visible = False
        '
        'xf_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(963, 724)
        Me.Controls.Add(Me.ληψηΕκδοσηςTextEdit)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.επιλογέςDockPanel)
        Me.Controls.Add(Me.MenuStripDebug)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStripDebug
        Me.Name = "xf_main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Επικοινωνία με ΑΑΔΕ"
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.επιλογέςDockPanel.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.επωνυμιαTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TESTTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.ελεγχοςΔιαβιασμενωνSimpleButton.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ενδεικτηςΠροοδουSimpleButton.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.στελνειΟΥπολογιστηςButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.εκδοσηButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.καταγραφηSimpleButton.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStripDebug.ResumeLayout(False)
        Me.MenuStripDebug.PerformLayout()
        CType(Me.ληψηΕκδοσηςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
