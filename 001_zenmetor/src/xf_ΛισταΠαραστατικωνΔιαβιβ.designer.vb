Partial Class xf_ΛισταΠαραστατικωνΔιαβιβ
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xf_ΛισταΠαραστατικωνΔιαβιβ))
        Me.ΛισταΠαραστατικώνDataSet = New zenmetor.ΛισταΠαραστατικώνDataSet()
        Me.ΛισταΠαραστατικωνBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΛισταΠαραστατικωνTableAdapter = New zenmetor.ΛισταΠαραστατικώνDataSetTableAdapters.ΛισταΠαραστατικωνTableAdapter()
        Me.TableAdapterManager = New zenmetor.ΛισταΠαραστατικώνDataSetTableAdapters.TableAdapterManager()
        Me.ΛισταΠαραστατικωνGridControl = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ΠροβολήΠαραστατικούToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΑκυρωτικόToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΑποστολήΑκύρωσηςToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.POSTCancelXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResponseCancelXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.POSTXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResponseXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.GETRequestTarnsmitedDocsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MARKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΕλεγχοςΑκυρωμένωνToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΑλλαγήΜΑΡΚToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.λισταΠαραστατικώνGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colπαραστατικούGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΗμερομηνίαΠαραστατικού = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕπωνυμία = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠαραστατικό = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚαθαρήΑξία = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑξίαΦΠΑ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΤελικήΑξία = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠεριγραφήΠαραστατικού = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑποτέλεσμαΑποστολής = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastUpdate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceMark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceUid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpostXML = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colresponseXML = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colεντολή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕίναιΑκυρωμένο = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcancellationMark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgetXML = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmyDATAcancellationDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmyDATACancellationMARK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmyDATALastMARK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑιτιολογία = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕπάγγελμα = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.εκτυπωσηSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.συγκρισηΜεInvoiceReportSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.διαγραφηSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.διπλαMARKSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.ελεγχοςΓιαΕλλειψειςSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.αποστοληΕπιλεγμένωνSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.ΑΑΔΕΠαραστατικώνΧαρακτηρισμοίBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastUpdate1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠαραστατικόGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colειδώνΛογιστικήΟμάδαGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ΕιδώνΛογιστικήΟμάδαBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΑΑΔΕ_πινακεςDataSet = New zenmetor.ΑΑΔΕ_πινακεςDataSet()
        Me.colκατηγορίαΦορολογίαςGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditΚατηγοριαΦΠΑ = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ΣυναλΚατΦΠΑBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colμοντέλοςΣύνδεσηςGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colΑΑΔΕΚωδικόςΕίδουςΠαραστατικού_κωδικος = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων_κωδικος = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ειδηΠαρασταικουXtraTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.postXMLXtraTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.PostXMLMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.responseXMLXtraTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ResponseXMLMemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.ΕίδηΠαραστατικούBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.ΕίδηΠαραστατικούTableAdapter = New zenmetor.ΛισταΠαραστατικώνDataSetTableAdapters.ΕίδηΠαραστατικούTableAdapter()
        Me.ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνTableAdapter()
        Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνTableAdapter()
        Me.ΕιδώνΛογιστικήΟμάδαTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΕιδώνΛογιστικήΟμάδαTableAdapter()
        Me.ΣυναλΚατΦΠΑTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΣυναλΚατΦΠΑTableAdapter()
        Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter()
        Me.ΑΑΔΕΕίδηΠαραστατικώνTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΕίδηΠαραστατικώνTableAdapter()
        Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter()
        Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter()
        Me.ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter = New zenmetor.ΛισταΠαραστατικώνDataSetTableAdapters.ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter()
        Me.SplashScreenManager3 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(zenmetor.WaitForm1), True, True)
        Me.colΑΦΜ = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.ΛισταΠαραστατικώνDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΛισταΠαραστατικωνBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΛισταΠαραστατικωνGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.λισταΠαραστατικώνGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DateEdit2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΠαραστατικώνΧαρακτηρισμοίBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕιδώνΛογιστικήΟμάδαBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕ_πινακεςDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΚατηγοριαΦΠΑ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣυναλΚατΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ειδηΠαρασταικουXtraTabPage.SuspendLayout()
        Me.postXMLXtraTabPage.SuspendLayout()
        CType(Me.PostXMLMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.responseXMLXtraTabPage.SuspendLayout()
        CType(Me.ResponseXMLMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηΠαραστατικούBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ΛισταΠαραστατικώνDataSet
        '
        Me.ΛισταΠαραστατικώνDataSet.DataSetName = "ΛισταΠαραστατικώνDataSet"
        Me.ΛισταΠαραστατικώνDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΛισταΠαραστατικωνBindingSource
        '
        Me.ΛισταΠαραστατικωνBindingSource.DataMember = "ΛισταΠαραστατικων"
        Me.ΛισταΠαραστατικωνBindingSource.DataSource = Me.ΛισταΠαραστατικώνDataSet
        '
        'ΛισταΠαραστατικωνTableAdapter
        '
        Me.ΛισταΠαραστατικωνTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.Connection = Nothing
        Me.TableAdapterManager.UpdateOrder = zenmetor.ΛισταΠαραστατικώνDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter = Nothing
        '
        'ΛισταΠαραστατικωνGridControl
        '
        Me.ΛισταΠαραστατικωνGridControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ΛισταΠαραστατικωνGridControl.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ΛισταΠαραστατικωνGridControl.DataSource = Me.ΛισταΠαραστατικωνBindingSource
        Me.ΛισταΠαραστατικωνGridControl.Location = New System.Drawing.Point(0, 62)
        Me.ΛισταΠαραστατικωνGridControl.MainView = Me.λισταΠαραστατικώνGridView
        Me.ΛισταΠαραστατικωνGridControl.Name = "ΛισταΠαραστατικωνGridControl"
        Me.ΛισταΠαραστατικωνGridControl.Size = New System.Drawing.Size(1219, 482)
        Me.ΛισταΠαραστατικωνGridControl.TabIndex = 2
        Me.ΛισταΠαραστατικωνGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.λισταΠαραστατικώνGridView})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΠροβολήΠαραστατικούToolStripMenuItem, Me.ΑκυρωτικόToolStripMenuItem, Me.ToolStripMenuItem1, Me.POSTXMLToolStripMenuItem, Me.ResponseXMLToolStripMenuItem, Me.ToolStripMenuItem2, Me.GETRequestTarnsmitedDocsToolStripMenuItem, Me.ToolStripMenuItem3, Me.CopyToolStripMenuItem, Me.ΕλεγχοςΑκυρωμένωνToolStripMenuItem, Me.ΑλλαγήΜΑΡΚToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(227, 198)
        '
        'ΠροβολήΠαραστατικούToolStripMenuItem
        '
        Me.ΠροβολήΠαραστατικούToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ΠροβολήΠαραστατικούToolStripMenuItem.Name = "ΠροβολήΠαραστατικούToolStripMenuItem"
        Me.ΠροβολήΠαραστατικούToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.ΠροβολήΠαραστατικούToolStripMenuItem.Text = "Προβολή παραστατικού"
        '
        'ΑκυρωτικόToolStripMenuItem
        '
        Me.ΑκυρωτικόToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΑποστολήΑκύρωσηςToolStripMenuItem, Me.ToolStripMenuItem4, Me.POSTCancelXMLToolStripMenuItem, Me.ResponseCancelXMLToolStripMenuItem})
        Me.ΑκυρωτικόToolStripMenuItem.Name = "ΑκυρωτικόToolStripMenuItem"
        Me.ΑκυρωτικόToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.ΑκυρωτικόToolStripMenuItem.Text = "Ακυρωτικό"
        '
        'ΑποστολήΑκύρωσηςToolStripMenuItem
        '
        Me.ΑποστολήΑκύρωσηςToolStripMenuItem.Name = "ΑποστολήΑκύρωσηςToolStripMenuItem"
        Me.ΑποστολήΑκύρωσηςToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ΑποστολήΑκύρωσηςToolStripMenuItem.Text = "Αποστολή ακύρωσης"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(188, 6)
        '
        'POSTCancelXMLToolStripMenuItem
        '
        Me.POSTCancelXMLToolStripMenuItem.Name = "POSTCancelXMLToolStripMenuItem"
        Me.POSTCancelXMLToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.POSTCancelXMLToolStripMenuItem.Text = "POST cancelXML"
        '
        'ResponseCancelXMLToolStripMenuItem
        '
        Me.ResponseCancelXMLToolStripMenuItem.Name = "ResponseCancelXMLToolStripMenuItem"
        Me.ResponseCancelXMLToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ResponseCancelXMLToolStripMenuItem.Text = "Response cancelXML"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(223, 6)
        '
        'POSTXMLToolStripMenuItem
        '
        Me.POSTXMLToolStripMenuItem.Name = "POSTXMLToolStripMenuItem"
        Me.POSTXMLToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.POSTXMLToolStripMenuItem.Text = "POST XML"
        '
        'ResponseXMLToolStripMenuItem
        '
        Me.ResponseXMLToolStripMenuItem.Name = "ResponseXMLToolStripMenuItem"
        Me.ResponseXMLToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.ResponseXMLToolStripMenuItem.Text = "Response XML"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(223, 6)
        '
        'GETRequestTarnsmitedDocsToolStripMenuItem
        '
        Me.GETRequestTarnsmitedDocsToolStripMenuItem.Name = "GETRequestTarnsmitedDocsToolStripMenuItem"
        Me.GETRequestTarnsmitedDocsToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.GETRequestTarnsmitedDocsToolStripMenuItem.Text = "GET RequestTarnsmitedDocs"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(223, 6)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MARKToolStripMenuItem, Me.UIDToolStripMenuItem})
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'MARKToolStripMenuItem
        '
        Me.MARKToolStripMenuItem.Name = "MARKToolStripMenuItem"
        Me.MARKToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.MARKToolStripMenuItem.Text = "MARK"
        '
        'UIDToolStripMenuItem
        '
        Me.UIDToolStripMenuItem.Name = "UIDToolStripMenuItem"
        Me.UIDToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.UIDToolStripMenuItem.Text = "UID"
        '
        'ΕλεγχοςΑκυρωμένωνToolStripMenuItem
        '
        Me.ΕλεγχοςΑκυρωμένωνToolStripMenuItem.Name = "ΕλεγχοςΑκυρωμένωνToolStripMenuItem"
        Me.ΕλεγχοςΑκυρωμένωνToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.ΕλεγχοςΑκυρωμένωνToolStripMenuItem.Text = "Ελεγχος ακυρωμένων"
        Me.ΕλεγχοςΑκυρωμένωνToolStripMenuItem.Visible = False
        '
        'ΑλλαγήΜΑΡΚToolStripMenuItem
        '
        Me.ΑλλαγήΜΑΡΚToolStripMenuItem.Name = "ΑλλαγήΜΑΡΚToolStripMenuItem"
        Me.ΑλλαγήΜΑΡΚToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.ΑλλαγήΜΑΡΚToolStripMenuItem.Text = "Αλλαγή ΜΑΡΚ"
        '
        'λισταΠαραστατικώνGridView
        '
        Me.λισταΠαραστατικώνGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.λισταΠαραστατικώνGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.λισταΠαραστατικώνGridView.ColumnPanelRowHeight = 50
        Me.λισταΠαραστατικώνGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colπαραστατικούGUID, Me.colΗμερομηνίαΠαραστατικού, Me.colΕπωνυμία, Me.colΠαραστατικό, Me.colΚαθαρήΑξία, Me.colΑξίαΦΠΑ, Me.colΤελικήΑξία, Me.colΠεριγραφήΠαραστατικού, Me.colΑποτέλεσμαΑποστολής, Me.colLastUpdate, Me.colInvoiceMark, Me.colInvoiceUid, Me.colpostXML, Me.colresponseXML, Me.colεντολή, Me.colΕίναιΑκυρωμένο, Me.colcancellationMark, Me.colgetXML, Me.colmyDATAcancellationDate, Me.colmyDATACancellationMARK, Me.colmyDATALastMARK, Me.colΑιτιολογία, Me.colΕπάγγελμα, Me.colΑΦΜ})
        Me.λισταΠαραστατικώνGridView.CustomizationFormBounds = New System.Drawing.Rectangle(2632, 357, 216, 388)
        Me.λισταΠαραστατικώνGridView.GridControl = Me.ΛισταΠαραστατικωνGridControl
        Me.λισταΠαραστατικώνGridView.Name = "λισταΠαραστατικώνGridView"
        Me.λισταΠαραστατικώνGridView.OptionsBehavior.Editable = False
        Me.λισταΠαραστατικώνGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.λισταΠαραστατικώνGridView.OptionsSelection.MultiSelect = True
        Me.λισταΠαραστατικώνGridView.OptionsView.ColumnAutoWidth = False
        Me.λισταΠαραστατικώνGridView.OptionsView.ShowAutoFilterRow = True
        Me.λισταΠαραστατικώνGridView.OptionsView.ShowDetailButtons = False
        Me.λισταΠαραστατικώνGridView.OptionsView.ShowFooter = True
        Me.λισταΠαραστατικώνGridView.OptionsView.ShowGroupPanel = False
        Me.λισταΠαραστατικώνGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colΗμερομηνίαΠαραστατικού, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colΠαραστατικό, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colInvoiceMark, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colπαραστατικούGUID
        '
        Me.colπαραστατικούGUID.FieldName = "παραστατικούGUID"
        Me.colπαραστατικούGUID.Name = "colπαραστατικούGUID"
        '
        'colΗμερομηνίαΠαραστατικού
        '
        Me.colΗμερομηνίαΠαραστατικού.FieldName = "ΗμερομηνίαΠαραστατικού"
        Me.colΗμερομηνίαΠαραστατικού.Name = "colΗμερομηνίαΠαραστατικού"
        Me.colΗμερομηνίαΠαραστατικού.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "ΗμερομηνίαΠαραστατικού", "{0:n0}")})
        Me.colΗμερομηνίαΠαραστατικού.Visible = True
        Me.colΗμερομηνίαΠαραστατικού.VisibleIndex = 0
        Me.colΗμερομηνίαΠαραστατικού.Width = 92
        '
        'colΕπωνυμία
        '
        Me.colΕπωνυμία.FieldName = "Επωνυμία"
        Me.colΕπωνυμία.Name = "colΕπωνυμία"
        Me.colΕπωνυμία.Visible = True
        Me.colΕπωνυμία.VisibleIndex = 1
        Me.colΕπωνυμία.Width = 92
        '
        'colΠαραστατικό
        '
        Me.colΠαραστατικό.FieldName = "Παραστατικό"
        Me.colΠαραστατικό.Name = "colΠαραστατικό"
        Me.colΠαραστατικό.Visible = True
        Me.colΠαραστατικό.VisibleIndex = 2
        Me.colΠαραστατικό.Width = 92
        '
        'colΚαθαρήΑξία
        '
        Me.colΚαθαρήΑξία.FieldName = "ΚαθαρήΑξία"
        Me.colΚαθαρήΑξία.Name = "colΚαθαρήΑξία"
        Me.colΚαθαρήΑξία.OptionsColumn.ReadOnly = True
        Me.colΚαθαρήΑξία.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ΚαθαρήΑξία", "{0:n2}")})
        Me.colΚαθαρήΑξία.Visible = True
        Me.colΚαθαρήΑξία.VisibleIndex = 4
        Me.colΚαθαρήΑξία.Width = 92
        '
        'colΑξίαΦΠΑ
        '
        Me.colΑξίαΦΠΑ.FieldName = "ΑξίαΦΠΑ"
        Me.colΑξίαΦΠΑ.Name = "colΑξίαΦΠΑ"
        Me.colΑξίαΦΠΑ.OptionsColumn.ReadOnly = True
        Me.colΑξίαΦΠΑ.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ΑξίαΦΠΑ", "{0:n2}")})
        Me.colΑξίαΦΠΑ.Visible = True
        Me.colΑξίαΦΠΑ.VisibleIndex = 5
        Me.colΑξίαΦΠΑ.Width = 92
        '
        'colΤελικήΑξία
        '
        Me.colΤελικήΑξία.FieldName = "ΤελικήΑξία"
        Me.colΤελικήΑξία.Name = "colΤελικήΑξία"
        Me.colΤελικήΑξία.OptionsColumn.ReadOnly = True
        Me.colΤελικήΑξία.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ΤελικήΑξία", "{0:n2}")})
        Me.colΤελικήΑξία.Visible = True
        Me.colΤελικήΑξία.VisibleIndex = 6
        Me.colΤελικήΑξία.Width = 92
        '
        'colΠεριγραφήΠαραστατικού
        '
        Me.colΠεριγραφήΠαραστατικού.FieldName = "ΠεριγραφήΠαραστατικού"
        Me.colΠεριγραφήΠαραστατικού.Name = "colΠεριγραφήΠαραστατικού"
        Me.colΠεριγραφήΠαραστατικού.Visible = True
        Me.colΠεριγραφήΠαραστατικού.VisibleIndex = 7
        Me.colΠεριγραφήΠαραστατικού.Width = 92
        '
        'colΑποτέλεσμαΑποστολής
        '
        Me.colΑποτέλεσμαΑποστολής.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colΑποτέλεσμαΑποστολής.AppearanceCell.Options.UseFont = True
        Me.colΑποτέλεσμαΑποστολής.FieldName = "ΑποτέλεσμαΑποστολής"
        Me.colΑποτέλεσμαΑποστολής.Name = "colΑποτέλεσμαΑποστολής"
        Me.colΑποτέλεσμαΑποστολής.OptionsColumn.ReadOnly = True
        Me.colΑποτέλεσμαΑποστολής.Visible = True
        Me.colΑποτέλεσμαΑποστολής.VisibleIndex = 8
        Me.colΑποτέλεσμαΑποστολής.Width = 99
        '
        'colLastUpdate
        '
        Me.colLastUpdate.Caption = "Ενημέρωση"
        Me.colLastUpdate.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.colLastUpdate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colLastUpdate.FieldName = "LastUpdate"
        Me.colLastUpdate.Name = "colLastUpdate"
        Me.colLastUpdate.Visible = True
        Me.colLastUpdate.VisibleIndex = 10
        Me.colLastUpdate.Width = 99
        '
        'colInvoiceMark
        '
        Me.colInvoiceMark.FieldName = "InvoiceMark"
        Me.colInvoiceMark.Name = "colInvoiceMark"
        Me.colInvoiceMark.Visible = True
        Me.colInvoiceMark.VisibleIndex = 9
        Me.colInvoiceMark.Width = 99
        '
        'colInvoiceUid
        '
        Me.colInvoiceUid.FieldName = "InvoiceUid"
        Me.colInvoiceUid.Name = "colInvoiceUid"
        Me.colInvoiceUid.Width = 99
        '
        'colpostXML
        '
        Me.colpostXML.FieldName = "postXML"
        Me.colpostXML.Name = "colpostXML"
        '
        'colresponseXML
        '
        Me.colresponseXML.FieldName = "responseXML"
        Me.colresponseXML.Name = "colresponseXML"
        '
        'colεντολή
        '
        Me.colεντολή.FieldName = "εντολή"
        Me.colεντολή.Name = "colεντολή"
        Me.colεντολή.Width = 109
        '
        'colΕίναιΑκυρωμένο
        '
        Me.colΕίναιΑκυρωμένο.FieldName = "ΕίναιΑκυρωμένο"
        Me.colΕίναιΑκυρωμένο.Name = "colΕίναιΑκυρωμένο"
        Me.colΕίναιΑκυρωμένο.Visible = True
        Me.colΕίναιΑκυρωμένο.VisibleIndex = 13
        Me.colΕίναιΑκυρωμένο.Width = 91
        '
        'colcancellationMark
        '
        Me.colcancellationMark.FieldName = "cancellationMark"
        Me.colcancellationMark.Name = "colcancellationMark"
        Me.colcancellationMark.Visible = True
        Me.colcancellationMark.VisibleIndex = 11
        Me.colcancellationMark.Width = 108
        '
        'colgetXML
        '
        Me.colgetXML.FieldName = "getXML"
        Me.colgetXML.Name = "colgetXML"
        '
        'colmyDATAcancellationDate
        '
        Me.colmyDATAcancellationDate.Caption = "myDATA cancellationDate"
        Me.colmyDATAcancellationDate.FieldName = "myDATAcancellationDate"
        Me.colmyDATAcancellationDate.Name = "colmyDATAcancellationDate"
        Me.colmyDATAcancellationDate.Visible = True
        Me.colmyDATAcancellationDate.VisibleIndex = 12
        Me.colmyDATAcancellationDate.Width = 98
        '
        'colmyDATACancellationMARK
        '
        Me.colmyDATACancellationMARK.FieldName = "myDATACancellationMARK"
        Me.colmyDATACancellationMARK.Name = "colmyDATACancellationMARK"
        '
        'colmyDATALastMARK
        '
        Me.colmyDATALastMARK.FieldName = "myDATALastMARK"
        Me.colmyDATALastMARK.Name = "colmyDATALastMARK"
        Me.colmyDATALastMARK.Visible = True
        Me.colmyDATALastMARK.VisibleIndex = 14
        Me.colmyDATALastMARK.Width = 135
        '
        'colΑιτιολογία
        '
        Me.colΑιτιολογία.FieldName = "Αιτιολογία"
        Me.colΑιτιολογία.Name = "colΑιτιολογία"
        Me.colΑιτιολογία.Visible = True
        Me.colΑιτιολογία.VisibleIndex = 3
        Me.colΑιτιολογία.Width = 84
        '
        'colΕπάγγελμα
        '
        Me.colΕπάγγελμα.FieldName = "Επάγγελμα"
        Me.colΕπάγγελμα.Name = "colΕπάγγελμα"
        Me.colΕπάγγελμα.Width = 200
        '
        'εκτυπωσηSimpleButton
        '
        Me.εκτυπωσηSimpleButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.εκτυπωσηSimpleButton.Image = CType(resources.GetObject("εκτυπωσηSimpleButton.Image"), System.Drawing.Image)
        Me.εκτυπωσηSimpleButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.εκτυπωσηSimpleButton.Location = New System.Drawing.Point(1159, 9)
        Me.εκτυπωσηSimpleButton.Name = "εκτυπωσηSimpleButton"
        Me.εκτυπωσηSimpleButton.Size = New System.Drawing.Size(48, 47)
        Me.εκτυπωσηSimpleButton.TabIndex = 5
        Me.εκτυπωσηSimpleButton.ToolTip = "Εκτύπωση"
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(34, 9)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit1.Size = New System.Drawing.Size(100, 20)
        Me.DateEdit1.TabIndex = 6
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(5, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl1.TabIndex = 8
        Me.LabelControl1.Text = "Από:"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SimpleButton3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelControl2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DateEdit2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.συγκρισηΜεInvoiceReportSimpleButton)
        Me.SplitContainer1.Panel1.Controls.Add(Me.διαγραφηSimpleButton)
        Me.SplitContainer1.Panel1.Controls.Add(Me.διπλαMARKSimpleButton)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SimpleButton1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ελεγχοςΓιαΕλλειψειςSimpleButton)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ΛισταΠαραστατικωνGridControl)
        Me.SplitContainer1.Panel1.Controls.Add(Me.αποστοληΕπιλεγμένωνSimpleButton)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelControl1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DateEdit1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.εκτυπωσηSimpleButton)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.GridControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1219, 667)
        Me.SplitContainer1.SplitterDistance = 546
        Me.SplitContainer1.TabIndex = 12
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.Appearance.Options.UseTextOptions = True
        Me.SimpleButton3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SimpleButton3.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton3.Location = New System.Drawing.Point(140, 9)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(36, 47)
        Me.SimpleButton3.TabIndex = 24
        Me.SimpleButton3.Text = ">"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(5, 38)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl2.TabIndex = 23
        Me.LabelControl2.Text = "Εώς:"
        '
        'DateEdit2
        '
        Me.DateEdit2.EditValue = Nothing
        Me.DateEdit2.Location = New System.Drawing.Point(34, 35)
        Me.DateEdit2.Name = "DateEdit2"
        Me.DateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit2.Size = New System.Drawing.Size(100, 20)
        Me.DateEdit2.TabIndex = 22
        '
        'συγκρισηΜεInvoiceReportSimpleButton
        '
        Me.συγκρισηΜεInvoiceReportSimpleButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.συγκρισηΜεInvoiceReportSimpleButton.Appearance.Options.UseFont = True
        Me.συγκρισηΜεInvoiceReportSimpleButton.Appearance.Options.UseTextOptions = True
        Me.συγκρισηΜεInvoiceReportSimpleButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.συγκρισηΜεInvoiceReportSimpleButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.συγκρισηΜεInvoiceReportSimpleButton.Location = New System.Drawing.Point(728, 9)
        Me.συγκρισηΜεInvoiceReportSimpleButton.Name = "συγκρισηΜεInvoiceReportSimpleButton"
        Me.συγκρισηΜεInvoiceReportSimpleButton.Size = New System.Drawing.Size(114, 47)
        Me.συγκρισηΜεInvoiceReportSimpleButton.TabIndex = 21
        Me.συγκρισηΜεInvoiceReportSimpleButton.Text = "Σύγκριση με InvoiceReport"
        Me.συγκρισηΜεInvoiceReportSimpleButton.Visible = False
        '
        'διαγραφηSimpleButton
        '
        Me.διαγραφηSimpleButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.διαγραφηSimpleButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.διαγραφηSimpleButton.Appearance.Options.UseFont = True
        Me.διαγραφηSimpleButton.Appearance.Options.UseTextOptions = True
        Me.διαγραφηSimpleButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.διαγραφηSimpleButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.διαγραφηSimpleButton.Location = New System.Drawing.Point(1074, 9)
        Me.διαγραφηSimpleButton.Name = "διαγραφηSimpleButton"
        Me.διαγραφηSimpleButton.Size = New System.Drawing.Size(79, 47)
        Me.διαγραφηSimpleButton.TabIndex = 20
        Me.διαγραφηSimpleButton.Text = "Διαγραφή"
        '
        'διπλαMARKSimpleButton
        '
        Me.διπλαMARKSimpleButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.διπλαMARKSimpleButton.Appearance.Options.UseFont = True
        Me.διπλαMARKSimpleButton.Appearance.Options.UseTextOptions = True
        Me.διπλαMARKSimpleButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.διπλαMARKSimpleButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.διπλαMARKSimpleButton.Location = New System.Drawing.Point(479, 9)
        Me.διπλαMARKSimpleButton.Name = "διπλαMARKSimpleButton"
        Me.διπλαMARKSimpleButton.Size = New System.Drawing.Size(114, 47)
        Me.διπλαMARKSimpleButton.TabIndex = 19
        Me.διπλαMARKSimpleButton.Text = "Έλεγχος"
        Me.διπλαMARKSimpleButton.Visible = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Appearance.Options.UseTextOptions = True
        Me.SimpleButton1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton1.Location = New System.Drawing.Point(608, 9)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(114, 47)
        Me.SimpleButton1.TabIndex = 18
        Me.SimpleButton1.Text = "Ολα"
        Me.SimpleButton1.Visible = False
        '
        'ελεγχοςΓιαΕλλειψειςSimpleButton
        '
        Me.ελεγχοςΓιαΕλλειψειςSimpleButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ελεγχοςΓιαΕλλειψειςSimpleButton.Appearance.Options.UseFont = True
        Me.ελεγχοςΓιαΕλλειψειςSimpleButton.Appearance.Options.UseTextOptions = True
        Me.ελεγχοςΓιαΕλλειψειςSimpleButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ελεγχοςΓιαΕλλειψειςSimpleButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ελεγχοςΓιαΕλλειψειςSimpleButton.Location = New System.Drawing.Point(234, 9)
        Me.ελεγχοςΓιαΕλλειψειςSimpleButton.Name = "ελεγχοςΓιαΕλλειψειςSimpleButton"
        Me.ελεγχοςΓιαΕλλειψειςSimpleButton.Size = New System.Drawing.Size(114, 47)
        Me.ελεγχοςΓιαΕλλειψειςSimpleButton.TabIndex = 17
        Me.ελεγχοςΓιαΕλλειψειςSimpleButton.Text = "Έλεγχος"
        '
        'αποστοληΕπιλεγμένωνSimpleButton
        '
        Me.αποστοληΕπιλεγμένωνSimpleButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.αποστοληΕπιλεγμένωνSimpleButton.Appearance.Options.UseFont = True
        Me.αποστοληΕπιλεγμένωνSimpleButton.Appearance.Options.UseTextOptions = True
        Me.αποστοληΕπιλεγμένωνSimpleButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.αποστοληΕπιλεγμένωνSimpleButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.αποστοληΕπιλεγμένωνSimpleButton.Location = New System.Drawing.Point(354, 9)
        Me.αποστοληΕπιλεγμένωνSimpleButton.Name = "αποστοληΕπιλεγμένωνSimpleButton"
        Me.αποστοληΕπιλεγμένωνSimpleButton.Size = New System.Drawing.Size(114, 47)
        Me.αποστοληΕπιλεγμένωνSimpleButton.TabIndex = 16
        Me.αποστοληΕπιλεγμένωνSimpleButton.Text = "Αποστολή επιλεγμένων"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.ΑΑΔΕΠαραστατικώνΧαρακτηρισμοίBindingSource
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα, Me.RepositoryItemLookUpEditΚατηγοριαΦΠΑ, Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης})
        Me.GridControl1.Size = New System.Drawing.Size(1219, 117)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ΑΑΔΕΠαραστατικώνΧαρακτηρισμοίBindingSource
        '
        Me.ΑΑΔΕΠαραστατικώνΧαρακτηρισμοίBindingSource.DataMember = "ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί"
        Me.ΑΑΔΕΠαραστατικώνΧαρακτηρισμοίBindingSource.DataSource = Me.ΛισταΠαραστατικώνDataSet
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colLastUpdate1, Me.colΠαραστατικόGUID, Me.colειδώνΛογιστικήΟμάδαGUID, Me.colκατηγορίαΦορολογίαςGUID, Me.colμοντέλοςΣύνδεσηςGUID, Me.colΑΑΔΕΚωδικόςΕίδουςΠαραστατικού_κωδικος, Me.colΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων_κωδικος, Me.colΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colLastUpdate1
        '
        Me.colLastUpdate1.FieldName = "LastUpdate"
        Me.colLastUpdate1.Name = "colLastUpdate1"
        '
        'colΠαραστατικόGUID
        '
        Me.colΠαραστατικόGUID.FieldName = "ΠαραστατικόGUID"
        Me.colΠαραστατικόGUID.Name = "colΠαραστατικόGUID"
        '
        'colειδώνΛογιστικήΟμάδαGUID
        '
        Me.colειδώνΛογιστικήΟμάδαGUID.ColumnEdit = Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα
        Me.colειδώνΛογιστικήΟμάδαGUID.FieldName = "ειδώνΛογιστικήΟμάδαGUID"
        Me.colειδώνΛογιστικήΟμάδαGUID.Name = "colειδώνΛογιστικήΟμάδαGUID"
        Me.colειδώνΛογιστικήΟμάδαGUID.Visible = True
        Me.colειδώνΛογιστικήΟμάδαGUID.VisibleIndex = 4
        '
        'RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα
        '
        Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα.AutoHeight = False
        Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα.DataSource = Me.ΕιδώνΛογιστικήΟμάδαBindingSource
        Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα.DisplayMember = "Περιγραφή"
        Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα.Name = "RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα"
        Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα.NullText = ""
        Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα.ValueMember = "id"
        '
        'ΕιδώνΛογιστικήΟμάδαBindingSource
        '
        Me.ΕιδώνΛογιστικήΟμάδαBindingSource.DataMember = "ΕιδώνΛογιστικήΟμάδα"
        Me.ΕιδώνΛογιστικήΟμάδαBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'ΑΑΔΕ_πινακεςDataSet
        '
        Me.ΑΑΔΕ_πινακεςDataSet.DataSetName = "ΑΑΔΕ_πινακεςDataSet"
        Me.ΑΑΔΕ_πινακεςDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'colκατηγορίαΦορολογίαςGUID
        '
        Me.colκατηγορίαΦορολογίαςGUID.ColumnEdit = Me.RepositoryItemLookUpEditΚατηγοριαΦΠΑ
        Me.colκατηγορίαΦορολογίαςGUID.FieldName = "κατηγορίαΦορολογίαςGUID"
        Me.colκατηγορίαΦορολογίαςGUID.Name = "colκατηγορίαΦορολογίαςGUID"
        Me.colκατηγορίαΦορολογίαςGUID.Visible = True
        Me.colκατηγορίαΦορολογίαςGUID.VisibleIndex = 5
        '
        'RepositoryItemLookUpEditΚατηγοριαΦΠΑ
        '
        Me.RepositoryItemLookUpEditΚατηγοριαΦΠΑ.AutoHeight = False
        Me.RepositoryItemLookUpEditΚατηγοριαΦΠΑ.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditΚατηγοριαΦΠΑ.DataSource = Me.ΣυναλΚατΦΠΑBindingSource
        Me.RepositoryItemLookUpEditΚατηγοριαΦΠΑ.DisplayMember = "Περιγραφή"
        Me.RepositoryItemLookUpEditΚατηγοριαΦΠΑ.Name = "RepositoryItemLookUpEditΚατηγοριαΦΠΑ"
        Me.RepositoryItemLookUpEditΚατηγοριαΦΠΑ.ValueMember = "id"
        '
        'ΣυναλΚατΦΠΑBindingSource
        '
        Me.ΣυναλΚατΦΠΑBindingSource.DataMember = "ΣυναλΚατΦΠΑ"
        Me.ΣυναλΚατΦΠΑBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'colμοντέλοςΣύνδεσηςGUID
        '
        Me.colμοντέλοςΣύνδεσηςGUID.ColumnEdit = Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης
        Me.colμοντέλοςΣύνδεσηςGUID.FieldName = "μοντέλοςΣύνδεσηςGUID"
        Me.colμοντέλοςΣύνδεσηςGUID.Name = "colμοντέλοςΣύνδεσηςGUID"
        Me.colμοντέλοςΣύνδεσηςGUID.Visible = True
        Me.colμοντέλοςΣύνδεσηςGUID.VisibleIndex = 3
        '
        'RepositoryItemLookUpEditΜοντελοΣυνδεσης
        '
        Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης.AutoHeight = False
        Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης.DataSource = Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource
        Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης.DisplayMember = "Περιγραφή"
        Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης.Name = "RepositoryItemLookUpEditΜοντελοΣυνδεσης"
        Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης.ValueMember = "id"
        '
        'ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource
        '
        Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource.DataMember = "ΜοντέλοΣύνδεσηςΜεΛογιστική"
        Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'colΑΑΔΕΚωδικόςΕίδουςΠαραστατικού_κωδικος
        '
        Me.colΑΑΔΕΚωδικόςΕίδουςΠαραστατικού_κωδικος.FieldName = "ΑΑΔΕΚωδικόςΕίδουςΠαραστατικού"
        Me.colΑΑΔΕΚωδικόςΕίδουςΠαραστατικού_κωδικος.Name = "colΑΑΔΕΚωδικόςΕίδουςΠαραστατικού_κωδικος"
        Me.colΑΑΔΕΚωδικόςΕίδουςΠαραστατικού_κωδικος.Visible = True
        Me.colΑΑΔΕΚωδικόςΕίδουςΠαραστατικού_κωδικος.VisibleIndex = 0
        '
        'colΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων_κωδικος
        '
        Me.colΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων_κωδικος.FieldName = "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων"
        Me.colΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων_κωδικος.Name = "colΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων_κωδικος"
        Me.colΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων_κωδικος.Visible = True
        Me.colΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων_κωδικος.VisibleIndex = 1
        '
        'colΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID
        '
        Me.colΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID.FieldName = "ΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID"
        Me.colΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID.Name = "colΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID"
        Me.colΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID.Visible = True
        Me.colΑΑΔΕΤύποςΧαρακτηρισμούΕσόδωνΕξόδωνGUID.VisibleIndex = 2
        '
        'ΑΑΔΕΕίδηΠαραστατικώνBindingSource
        '
        Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource.DataMember = "ΑΑΔΕΕίδηΠαραστατικών"
        Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource
        '
        Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource.DataMember = "ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων"
        Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource
        '
        Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource.DataMember = "ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων"
        Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'ειδηΠαρασταικουXtraTabPage
        '
        Me.ειδηΠαρασταικουXtraTabPage.AutoScroll = True
        Me.ειδηΠαρασταικουXtraTabPage.Controls.Add(Me.SimpleButton2)
        Me.ειδηΠαρασταικουXtraTabPage.Name = "ειδηΠαρασταικουXtraTabPage"
        Me.ειδηΠαρασταικουXtraTabPage.Size = New System.Drawing.Size(928, 518)
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Options.UseTextOptions = True
        Me.SimpleButton2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SimpleButton2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton2.Location = New System.Drawing.Point(10, 16)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(79, 47)
        Me.SimpleButton2.TabIndex = 14
        '
        'postXMLXtraTabPage
        '
        Me.postXMLXtraTabPage.Controls.Add(Me.PostXMLMemoEdit)
        Me.postXMLXtraTabPage.Name = "postXMLXtraTabPage"
        Me.postXMLXtraTabPage.Size = New System.Drawing.Size(928, 518)
        '
        'PostXMLMemoEdit
        '
        Me.PostXMLMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΛισταΠαραστατικωνBindingSource, "postXML", True))
        Me.PostXMLMemoEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PostXMLMemoEdit.Location = New System.Drawing.Point(0, 0)
        Me.PostXMLMemoEdit.Name = "PostXMLMemoEdit"
        Me.PostXMLMemoEdit.Properties.Appearance.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PostXMLMemoEdit.Properties.Appearance.Options.UseFont = True
        Me.PostXMLMemoEdit.Properties.ReadOnly = True
        Me.PostXMLMemoEdit.Size = New System.Drawing.Size(928, 518)
        Me.PostXMLMemoEdit.TabIndex = 1
        '
        'responseXMLXtraTabPage
        '
        Me.responseXMLXtraTabPage.Controls.Add(Me.ResponseXMLMemoEdit1)
        Me.responseXMLXtraTabPage.Name = "responseXMLXtraTabPage"
        Me.responseXMLXtraTabPage.Size = New System.Drawing.Size(928, 518)
        '
        'ResponseXMLMemoEdit1
        '
        Me.ResponseXMLMemoEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΛισταΠαραστατικωνBindingSource, "responseXML", True))
        Me.ResponseXMLMemoEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResponseXMLMemoEdit1.Location = New System.Drawing.Point(0, 0)
        Me.ResponseXMLMemoEdit1.Name = "ResponseXMLMemoEdit1"
        Me.ResponseXMLMemoEdit1.Properties.Appearance.Font = New System.Drawing.Font("Lucida Console", 9.0!)
        Me.ResponseXMLMemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.ResponseXMLMemoEdit1.Properties.ReadOnly = True
        Me.ResponseXMLMemoEdit1.Size = New System.Drawing.Size(928, 518)
        Me.ResponseXMLMemoEdit1.TabIndex = 1
        '
        'ΕίδηΠαραστατικούBindingSource
        '
        Me.ΕίδηΠαραστατικούBindingSource.DataMember = "ΛισταΠαραστατικων_ΕίδηΠαραστατικού"
        Me.ΕίδηΠαραστατικούBindingSource.DataSource = Me.ΛισταΠαραστατικωνBindingSource
        '
        'ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνBindingSource
        '
        Me.ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνBindingSource.DataMember = "ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδων"
        Me.ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνBindingSource
        '
        Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνBindingSource.DataMember = "ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδων"
        Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(393, 102)
        '
        'ΕίδηΠαραστατικούTableAdapter
        '
        Me.ΕίδηΠαραστατικούTableAdapter.ClearBeforeFill = True
        '
        'ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνTableAdapter
        '
        Me.ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνTableAdapter.ClearBeforeFill = True
        '
        'ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνTableAdapter
        '
        Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνTableAdapter.ClearBeforeFill = True
        '
        'ΕιδώνΛογιστικήΟμάδαTableAdapter
        '
        Me.ΕιδώνΛογιστικήΟμάδαTableAdapter.ClearBeforeFill = True
        '
        'ΣυναλΚατΦΠΑTableAdapter
        '
        Me.ΣυναλΚατΦΠΑTableAdapter.ClearBeforeFill = True
        '
        'ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter
        '
        Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter.ClearBeforeFill = True
        '
        'ΑΑΔΕΕίδηΠαραστατικώνTableAdapter
        '
        Me.ΑΑΔΕΕίδηΠαραστατικώνTableAdapter.ClearBeforeFill = True
        '
        'ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter
        '
        Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter.ClearBeforeFill = True
        '
        'ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter
        '
        Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter.ClearBeforeFill = True
        '
        'ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter
        '
        Me.ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter.ClearBeforeFill = True
        '
        'colΑΦΜ
        '
        Me.colΑΦΜ.FieldName = "ΑΦΜ"
        Me.colΑΦΜ.Name = "colΑΦΜ"
        Me.colΑΦΜ.Visible = True
        Me.colΑΦΜ.VisibleIndex = 15
        '
        'xf_ΛισταΠαραστατικωνΔιαβιβ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1219, 667)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "xf_ΛισταΠαραστατικωνΔιαβιβ"
        Me.Text = "xf_ΛισταΠαραστατικων"
        CType(Me.ΛισταΠαραστατικώνDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΛισταΠαραστατικωνBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΛισταΠαραστατικωνGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.λισταΠαραστατικώνGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DateEdit2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΠαραστατικώνΧαρακτηρισμοίBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕιδώνΛογιστικήΟμάδαBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕ_πινακεςDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΚατηγοριαΦΠΑ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλΚατΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ειδηΠαρασταικουXtraTabPage.ResumeLayout(False)
        Me.postXMLXtraTabPage.ResumeLayout(False)
        CType(Me.PostXMLMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.responseXMLXtraTabPage.ResumeLayout(False)
        CType(Me.ResponseXMLMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηΠαραστατικούBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
