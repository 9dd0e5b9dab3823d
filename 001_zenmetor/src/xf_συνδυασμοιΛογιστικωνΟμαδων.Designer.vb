Partial Class xf_συνδυασμοιΛογιστικωνΟμαδων
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xf_συνδυασμοιΛογιστικωνΟμαδων))
        Dim StyleFormatCondition12 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition13 As DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition14 As DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition7 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition8 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition9 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition10 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition11 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition15 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition16 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition17 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        StyleFormatCondition13 = New DevExpress.XtraGrid.StyleFormatCondition
        StyleFormatCondition14 = New DevExpress.XtraGrid.StyleFormatCondition
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.colΑΑΔΕΚατηγορία_Κωδικός = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colΑΑΔΕΚατηγορία = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕσοδωΕξοδων = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΑΑΔΕ_πινακεςDataSet = New ΑΑΔΕ_πινακεςDataSet
        Me.colΑΑΔΕΧαρακτηρισμός_Κωδικός = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colΑΑΔΕΧαρακτηρισμός = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΑΑΔΕ_πινακεςDataSet2 = New ΑΑΔΕ_πινακεςDataSet
        Me.colΑΑΔΕΧαρακτηρισμός2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑΚωδικός = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΑΑΔΕ_πινακεςDataSet3 = New ΑΑΔΕ_πινακεςDataSet
        Me.colΑΑΔΕΚρατήσεις = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEditΚρατησεις = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colΑΑΔΕΕπιβαρύνσεις = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEditΕπιβαρυνσεις = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colΑΑΔΕΧαρτόσημο = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEditΧαρτοσημο = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colΑΑΔΕΤέλος = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEditΤελος = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ΑΑΔΕΚατηγορίαΤελώνBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.αποθηκευσηSimpleButton = New DevExpress.XtraEditors.SimpleButton
        Me.εκτυπωσηSimpleButton = New DevExpress.XtraEditors.SimpleButton
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνTableAdapter
        Me.TableAdapterManager = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.TableAdapterManager
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLastUpdate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colΕιδώνΛογιστικήΟμάδαGUID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ΕιδώνΛογιστικήΟμάδαBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colΚατηγορίαΦορολογίαςGUID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEditΚατηγοριαΦορολογιας = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ΣυναλΚατΦΠΑBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colΜοντέλοΣύνδεσηςΓΛGUID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colΑΑΔΕκωδικόςΠαραστατικού = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΑΑΔΕ_πινακεςDataSet1 = New ΑΑΔΕ_πινακεςDataSet
        Me.colΑΑΔΕτύποςΓραμμής = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEditΤύποςΓραμμής = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ΕιδώνΛογιστικήΟμάδαTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΕιδώνΛογιστικήΟμάδαTableAdapter
        Me.ΣυναλΚατΦΠΑTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΣυναλΚατΦΠΑTableAdapter
        Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter
        Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter
        Me.ΑΑΔΕΕίδηΠαραστατικώνTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΕίδηΠαραστατικώνTableAdapter
        Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter
        Me.ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑTableAdapter
        Me.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνTableAdapter
        Me.ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνTableAdapter
        Me.ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουTableAdapter
        Me.ΑΑΔΕΚατηγορίαΤελώνTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚατηγορίαΤελώνTableAdapter
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.idTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.LastUpdateDateEdit = New DevExpress.XtraEditors.DateEdit
        Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit
        Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit
        Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit
        Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit = New DevExpress.XtraEditors.LookUpEdit
        Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit = New DevExpress.XtraEditors.LookUpEdit
        Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit = New DevExpress.XtraEditors.LookUpEdit
        Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit = New DevExpress.XtraEditors.LookUpEdit
        Me.ΑΑΔΕΚρατήσειςLookUpEdit = New DevExpress.XtraEditors.LookUpEdit
        Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit = New DevExpress.XtraEditors.LookUpEdit
        Me.ΑΑΔΕΧαρτόσημοLookUpEdit = New DevExpress.XtraEditors.LookUpEdit
        Me.ΑΑΔΕΤέλοςLookUpEdit = New DevExpress.XtraEditors.LookUpEdit
        Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit = New DevExpress.XtraEditors.LookUpEdit
        Me.ΑΑΔΕτύποςΓραμμήςLookUpEdit = New DevExpress.XtraEditors.LookUpEdit
        Me.ItemForid = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForLastUpdate = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.autoGeneratedGroup0 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.item0 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.ItemForΕιδώνΛογιστικήΟμάδαGUID = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForΚατηγορίαΦορολογίαςGUID = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForΜοντέλοΣύνδεσηςΓΛGUID = New DevExpress.XtraLayout.LayoutControlItem
        Me.item1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.ItemForΑΑΔΕτύποςΓραμμής = New DevExpress.XtraLayout.LayoutControlItem
        Me.item2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.ItemForΑΑΔΕκωδικόςΕίδουςΠαραστατικού = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.item3 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.ItemForΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForΑΑΔΕΚρατήσεις = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForΑΑΔΕΕπιβαρύνσεις = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForΑΑΔΕΧαρτόσημο = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForΑΑΔΕΤέλος = New DevExpress.XtraLayout.LayoutControlItem
        Me.item4 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕσοδωΕξοδων, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕ_πινακεςDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕ_πινακεςDataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕ_πινακεςDataSet3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΚρατησεις, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΕπιβαρυνσεις, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΧαρτοσημο, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΤελος, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΚατηγορίαΤελώνBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕιδώνΛογιστικήΟμάδαBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΚατηγοριαΦορολογιας, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣυναλΚατΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕ_πινακεςDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΤύποςΓραμμής, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.idTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LastUpdateDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LastUpdateDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΚρατήσειςLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΧαρτόσημοLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΤέλοςLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕτύποςΓραμμήςLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForLastUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.autoGeneratedGroup0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForΕιδώνΛογιστικήΟμάδαGUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForΚατηγορίαΦορολογίαςGUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForΜοντέλοΣύνδεσηςΓΛGUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForΑΑΔΕτύποςΓραμμής, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForΑΑΔΕκωδικόςΕίδουςΠαραστατικού, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForΑΑΔΕΚρατήσεις, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForΑΑΔΕΕπιβαρύνσεις, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForΑΑΔΕΧαρτόσημο, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForΑΑΔΕΤέλος, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colΑΑΔΕΚατηγορία_Κωδικός
        '
        Me.colΑΑΔΕΚατηγορία_Κωδικός.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colΑΑΔΕΚατηγορία_Κωδικός.AppearanceCell.Options.UseFont = True
        Me.colΑΑΔΕΚατηγορία_Κωδικός.Caption = "Κωδικός"
        Me.colΑΑΔΕΚατηγορία_Κωδικός.FieldName = "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων"
        Me.colΑΑΔΕΚατηγορία_Κωδικός.Name = "colΑΑΔΕΚατηγορία_Κωδικός"
        Me.colΑΑΔΕΚατηγορία_Κωδικός.OptionsColumn.AllowFocus = False
        Me.colΑΑΔΕΚατηγορία_Κωδικός.OptionsColumn.FixedWidth = True
        Me.colΑΑΔΕΚατηγορία_Κωδικός.Visible = True
        Me.colΑΑΔΕΚατηγορία_Κωδικός.VisibleIndex = 6
        Me.colΑΑΔΕΚατηγορία_Κωδικός.Width = 90
        '
        'colΑΑΔΕΚατηγορία
        '
        Me.colΑΑΔΕΚατηγορία.Caption = "ΑΑΔΕ Κατηγορία"
        Me.colΑΑΔΕΚατηγορία.ColumnEdit = Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕσοδωΕξοδων
        Me.colΑΑΔΕΚατηγορία.FieldName = "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων"
        Me.colΑΑΔΕΚατηγορία.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colΑΑΔΕΚατηγορία.Name = "colΑΑΔΕΚατηγορία"
        Me.colΑΑΔΕΚατηγορία.Visible = True
        Me.colΑΑΔΕΚατηγορία.VisibleIndex = 7
        Me.colΑΑΔΕΚατηγορία.Width = 224
        '
        'RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕσοδωΕξοδων
        '
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕσοδωΕξοδων.AutoHeight = False
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕσοδωΕξοδων.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕσοδωΕξοδων.DataSource = Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕσοδωΕξοδων.DisplayMember = "Περιγραφή"
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕσοδωΕξοδων.Name = "RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕσοδωΕξοδων"
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕσοδωΕξοδων.NullText = ""
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕσοδωΕξοδων.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕσοδωΕξοδων.ValueMember = "Κωδικός"
        '
        'ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource
        '
        Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource.DataMember = "ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων"
        Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'ΑΑΔΕ_πινακεςDataSet
        '
        Me.ΑΑΔΕ_πινακεςDataSet.DataSetName = "ΑΑΔΕ_πινακεςDataSet"
        Me.ΑΑΔΕ_πινακεςDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'colΑΑΔΕΧαρακτηρισμός_Κωδικός
        '
        Me.colΑΑΔΕΧαρακτηρισμός_Κωδικός.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colΑΑΔΕΧαρακτηρισμός_Κωδικός.AppearanceCell.Options.UseFont = True
        Me.colΑΑΔΕΧαρακτηρισμός_Κωδικός.Caption = "Κωδικός"
        Me.colΑΑΔΕΧαρακτηρισμός_Κωδικός.FieldName = "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων"
        Me.colΑΑΔΕΧαρακτηρισμός_Κωδικός.Name = "colΑΑΔΕΧαρακτηρισμός_Κωδικός"
        Me.colΑΑΔΕΧαρακτηρισμός_Κωδικός.OptionsColumn.AllowFocus = False
        Me.colΑΑΔΕΧαρακτηρισμός_Κωδικός.OptionsColumn.FixedWidth = True
        Me.colΑΑΔΕΧαρακτηρισμός_Κωδικός.Visible = True
        Me.colΑΑΔΕΧαρακτηρισμός_Κωδικός.VisibleIndex = 8
        Me.colΑΑΔΕΧαρακτηρισμός_Κωδικός.Width = 80
        '
        'colΑΑΔΕΧαρακτηρισμός
        '
        Me.colΑΑΔΕΧαρακτηρισμός.Caption = "ΑΑΔΕ Χαρακτηρισμός (Ε3)"
        Me.colΑΑΔΕΧαρακτηρισμός.ColumnEdit = Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων
        Me.colΑΑΔΕΧαρακτηρισμός.FieldName = "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων"
        Me.colΑΑΔΕΧαρακτηρισμός.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colΑΑΔΕΧαρακτηρισμός.Name = "colΑΑΔΕΧαρακτηρισμός"
        Me.colΑΑΔΕΧαρακτηρισμός.Visible = True
        Me.colΑΑΔΕΧαρακτηρισμός.VisibleIndex = 9
        Me.colΑΑΔΕΧαρακτηρισμός.Width = 335
        '
        'RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων
        '
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων.AutoHeight = False
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, "", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων.DataSource = Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων.DisplayMember = "Περιγραφή"
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων.Name = "RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων"
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων.NullText = ""
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων.ValueMember = "Κωδικός"
        '
        'ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource
        '
        Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource.DataMember = "ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων"
        Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet2
        '
        'ΑΑΔΕ_πινακεςDataSet2
        '
        Me.ΑΑΔΕ_πινακεςDataSet2.DataSetName = "ΑΑΔΕ_πινακεςDataSet"
        Me.ΑΑΔΕ_πινακεςDataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'colΑΑΔΕΧαρακτηρισμός2
        '
        Me.colΑΑΔΕΧαρακτηρισμός2.Caption = "Χαρακτηρισμός 2 (Ε3)"
        Me.colΑΑΔΕΧαρακτηρισμός2.ColumnEdit = Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων
        Me.colΑΑΔΕΧαρακτηρισμός2.FieldName = "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2"
        Me.colΑΑΔΕΧαρακτηρισμός2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colΑΑΔΕΧαρακτηρισμός2.Name = "colΑΑΔΕΧαρακτηρισμός2"
        Me.colΑΑΔΕΧαρακτηρισμός2.Visible = True
        Me.colΑΑΔΕΧαρακτηρισμός2.VisibleIndex = 10
        Me.colΑΑΔΕΧαρακτηρισμός2.Width = 129
        '
        'colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑΚωδικός
        '
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑΚωδικός.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑΚωδικός.AppearanceCell.Options.UseFont = True
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑΚωδικός.Caption = "Κωδικός Αιτίας εξαίρεσης ΦΠΑ"
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑΚωδικός.FieldName = "ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ"
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑΚωδικός.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑΚωδικός.Name = "colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑΚωδικός"
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑΚωδικός.OptionsColumn.AllowFocus = False
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑΚωδικός.OptionsColumn.FixedWidth = True
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑΚωδικός.Visible = True
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑΚωδικός.VisibleIndex = 11
        '
        'colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ
        '
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ.Caption = "Αιτία εξαίρεσης ΦΠΑ"
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ.ColumnEdit = Me.RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ.FieldName = "ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ"
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ.Name = "colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ"
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ.Visible = True
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ.VisibleIndex = 12
        Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ.Width = 359
        '
        'RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ
        '
        Me.RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ.AutoHeight = False
        Me.RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject6, "", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφη", "Περιγραφη", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ.DataSource = Me.ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑBindingSource
        Me.RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ.DisplayMember = "Περιγραφη"
        Me.RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ.DropDownRows = 15
        Me.RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ.Name = "RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ"
        Me.RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ.NullText = ""
        Me.RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ.PopupWidth = 500
        Me.RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ.ValueMember = "Κωδικός"
        '
        'ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑBindingSource
        '
        Me.ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑBindingSource.DataMember = "ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ"
        Me.ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet3
        '
        'ΑΑΔΕ_πινακεςDataSet3
        '
        Me.ΑΑΔΕ_πινακεςDataSet3.DataSetName = "ΑΑΔΕ_πινακεςDataSet"
        Me.ΑΑΔΕ_πινακεςDataSet3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'colΑΑΔΕΚρατήσεις
        '
        Me.colΑΑΔΕΚρατήσεις.ColumnEdit = Me.RepositoryItemLookUpEditΚρατησεις
        Me.colΑΑΔΕΚρατήσεις.FieldName = "ΑΑΔΕΚρατήσεις"
        Me.colΑΑΔΕΚρατήσεις.Name = "colΑΑΔΕΚρατήσεις"
        Me.colΑΑΔΕΚρατήσεις.Visible = True
        Me.colΑΑΔΕΚρατήσεις.VisibleIndex = 13
        '
        'RepositoryItemLookUpEditΚρατησεις
        '
        Me.RepositoryItemLookUpEditΚρατησεις.AutoHeight = False
        Me.RepositoryItemLookUpEditΚρατησεις.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEditΚρατησεις.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 49, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠεριπτώσειςΠοσοστούΠαρακράτησηςΦόρου", "Περιπτώσεις Ποσοστού Παρακράτησης Φόρου", 227, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠοσοστόΠαρακράτησηςΦόρου", "Ποσοστό Παρακράτησης Φόρου", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEditΚρατησεις.DataSource = Me.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνBindingSource
        Me.RepositoryItemLookUpEditΚρατησεις.DisplayMember = "Κωδικός"
        Me.RepositoryItemLookUpEditΚρατησεις.Name = "RepositoryItemLookUpEditΚρατησεις"
        Me.RepositoryItemLookUpEditΚρατησεις.NullText = ""
        Me.RepositoryItemLookUpEditΚρατησεις.PopupWidth = 500
        Me.RepositoryItemLookUpEditΚρατησεις.ValueMember = "Κωδικός"
        '
        'ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνBindingSource
        '
        Me.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνBindingSource.DataMember = "ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων"
        Me.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'colΑΑΔΕΕπιβαρύνσεις
        '
        Me.colΑΑΔΕΕπιβαρύνσεις.ColumnEdit = Me.RepositoryItemLookUpEditΕπιβαρυνσεις
        Me.colΑΑΔΕΕπιβαρύνσεις.FieldName = "ΑΑΔΕΕπιβαρύνσεις"
        Me.colΑΑΔΕΕπιβαρύνσεις.Name = "colΑΑΔΕΕπιβαρύνσεις"
        Me.colΑΑΔΕΕπιβαρύνσεις.Visible = True
        Me.colΑΑΔΕΕπιβαρύνσεις.VisibleIndex = 14
        '
        'RepositoryItemLookUpEditΕπιβαρυνσεις
        '
        Me.RepositoryItemLookUpEditΕπιβαρυνσεις.AutoHeight = False
        Me.RepositoryItemLookUpEditΕπιβαρυνσεις.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEditΕπιβαρυνσεις.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 49, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠεριπτώσειςΛοιπώνΦόρων", "Περιπτώσεις Λοιπών Φόρων", 142, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠοσοστόΛοιπώνΦόρων", "Ποσοστό Λοιπών Φόρων", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEditΕπιβαρυνσεις.DataSource = Me.ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνBindingSource
        Me.RepositoryItemLookUpEditΕπιβαρυνσεις.DisplayMember = "Κωδικός"
        Me.RepositoryItemLookUpEditΕπιβαρυνσεις.Name = "RepositoryItemLookUpEditΕπιβαρυνσεις"
        Me.RepositoryItemLookUpEditΕπιβαρυνσεις.NullText = ""
        Me.RepositoryItemLookUpEditΕπιβαρυνσεις.PopupWidth = 500
        Me.RepositoryItemLookUpEditΕπιβαρυνσεις.ValueMember = "Κωδικός"
        '
        'ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνBindingSource
        '
        Me.ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνBindingSource.DataMember = "ΑΑΔΕΚατηγορίαΛοιπώνΦόρων"
        Me.ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'colΑΑΔΕΧαρτόσημο
        '
        Me.colΑΑΔΕΧαρτόσημο.ColumnEdit = Me.RepositoryItemLookUpEditΧαρτοσημο
        Me.colΑΑΔΕΧαρτόσημο.FieldName = "ΑΑΔΕΧαρτόσημο"
        Me.colΑΑΔΕΧαρτόσημο.Name = "colΑΑΔΕΧαρτόσημο"
        Me.colΑΑΔΕΧαρτόσημο.Visible = True
        Me.colΑΑΔΕΧαρτόσημο.VisibleIndex = 15
        '
        'RepositoryItemLookUpEditΧαρτοσημο
        '
        Me.RepositoryItemLookUpEditΧαρτοσημο.AutoHeight = False
        Me.RepositoryItemLookUpEditΧαρτοσημο.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEditΧαρτοσημο.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 49, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠεριπτώσειςΠοσοστώνΧαρτοσήμων", "Περιπτώσεις Ποσοστών Χαρτοσήμων", 184, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠοσοστόΧαρτ", "Ποσοστό Χαρτ", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEditΧαρτοσημο.DataSource = Me.ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουBindingSource
        Me.RepositoryItemLookUpEditΧαρτοσημο.DisplayMember = "Κωδικός"
        Me.RepositoryItemLookUpEditΧαρτοσημο.Name = "RepositoryItemLookUpEditΧαρτοσημο"
        Me.RepositoryItemLookUpEditΧαρτοσημο.NullText = ""
        Me.RepositoryItemLookUpEditΧαρτοσημο.PopupWidth = 500
        Me.RepositoryItemLookUpEditΧαρτοσημο.ValueMember = "Κωδικός"
        '
        'ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουBindingSource
        '
        Me.ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουBindingSource.DataMember = "ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου"
        Me.ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'colΑΑΔΕΤέλος
        '
        Me.colΑΑΔΕΤέλος.ColumnEdit = Me.RepositoryItemLookUpEditΤελος
        Me.colΑΑΔΕΤέλος.FieldName = "ΑΑΔΕΤέλος"
        Me.colΑΑΔΕΤέλος.Name = "colΑΑΔΕΤέλος"
        Me.colΑΑΔΕΤέλος.Visible = True
        Me.colΑΑΔΕΤέλος.VisibleIndex = 16
        '
        'RepositoryItemLookUpEditΤελος
        '
        Me.RepositoryItemLookUpEditΤελος.AutoHeight = False
        Me.RepositoryItemLookUpEditΤελος.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEditΤελος.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 49, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠεριπτώσειςΠοσοστώνΤελών", "Περιπτώσεις Ποσοστών Τελών", 154, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠοσοστόΤελών", "Ποσοστό Τελών", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEditΤελος.DataSource = Me.ΑΑΔΕΚατηγορίαΤελώνBindingSource
        Me.RepositoryItemLookUpEditΤελος.DisplayMember = "Κωδικός"
        Me.RepositoryItemLookUpEditΤελος.Name = "RepositoryItemLookUpEditΤελος"
        Me.RepositoryItemLookUpEditΤελος.NullText = ""
        Me.RepositoryItemLookUpEditΤελος.PopupWidth = 500
        Me.RepositoryItemLookUpEditΤελος.ValueMember = "Κωδικός"
        '
        'ΑΑΔΕΚατηγορίαΤελώνBindingSource
        '
        Me.ΑΑΔΕΚατηγορίαΤελώνBindingSource.DataMember = "ΑΑΔΕΚατηγορίαΤελών"
        Me.ΑΑΔΕΚατηγορίαΤελώνBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'αποθηκευσηSimpleButton
        '
        Me.αποθηκευσηSimpleButton.Image = CType(resources.GetObject("αποθηκευσηSimpleButton.Image"), System.Drawing.Image)
        Me.αποθηκευσηSimpleButton.Location = New System.Drawing.Point(19, 16)
        Me.αποθηκευσηSimpleButton.Name = "αποθηκευσηSimpleButton"
        Me.αποθηκευσηSimpleButton.Size = New System.Drawing.Size(100, 35)
        Me.αποθηκευσηSimpleButton.TabIndex = 7
        Me.αποθηκευσηSimpleButton.Text = "Αποθήκευση"
        '
        'εκτυπωσηSimpleButton
        '
        Me.εκτυπωσηSimpleButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.εκτυπωσηSimpleButton.Image = CType(resources.GetObject("εκτυπωσηSimpleButton.Image"), System.Drawing.Image)
        Me.εκτυπωσηSimpleButton.Location = New System.Drawing.Point(1224, 16)
        Me.εκτυπωσηSimpleButton.Name = "εκτυπωσηSimpleButton"
        Me.εκτυπωσηSimpleButton.Size = New System.Drawing.Size(35, 35)
        Me.εκτυπωσηSimpleButton.TabIndex = 6
        Me.εκτυπωσηSimpleButton.ToolTip = "Εκτύπωση"
        '
        'ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource
        '
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource.DataMember = "ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων"
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνTableAdapter
        '
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνTableAdapter = Nothing
        Me.TableAdapterManager.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνTableAdapter = Nothing
        Me.TableAdapterManager.ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουTableAdapter = Nothing
        Me.TableAdapterManager.ΑΑΔΕΚατηγορίαΤελώνTableAdapter = Nothing
        Me.TableAdapterManager.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνTableAdapter = Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνTableAdapter
        Me.TableAdapterManager.ΕίδηΚατΦΠΑTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΚλάσηΦΠΑTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΜονΜέτρTableAdapter = Nothing
        Me.TableAdapterManager.ΚρατήσειςTableAdapter = Nothing
        Me.TableAdapterManager.ΠαραστατικάΠαράμετροιTableAdapter = Nothing
        Me.TableAdapterManager.ΤρόποιΠληρωμήςTableAdapter = Nothing
        '
        'ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl
        '
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl.DataSource = Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource
        GridLevelNode1.RelationName = "Level1"
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl.Location = New System.Drawing.Point(0, 57)
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl.MainView = Me.GridView1
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl.Name = "ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl"
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα, Me.RepositoryItemLookUpEditΚατηγοριαΦορολογιας, Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης, Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου, Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕσοδωΕξοδων, Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων, Me.RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ, Me.RepositoryItemLookUpEditΚρατησεις, Me.RepositoryItemLookUpEditΕπιβαρυνσεις, Me.RepositoryItemLookUpEditΧαρτοσημο, Me.RepositoryItemLookUpEditΤελος, Me.RepositoryItemLookUpEditΤύποςΓραμμής})
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl.Size = New System.Drawing.Size(1278, 456)
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl.TabIndex = 8
        Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 50
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colLastUpdate, Me.colΕιδώνΛογιστικήΟμάδαGUID, Me.colΚατηγορίαΦορολογίαςGUID, Me.colΜοντέλοΣύνδεσηςΓΛGUID, Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός, Me.colΑΑΔΕκωδικόςΠαραστατικού, Me.colΑΑΔΕΚατηγορία_Κωδικός, Me.colΑΑΔΕΚατηγορία, Me.colΑΑΔΕΧαρακτηρισμός_Κωδικός, Me.colΑΑΔΕΧαρακτηρισμός, Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑΚωδικός, Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ, Me.colΑΑΔΕΚρατήσεις, Me.colΑΑΔΕΕπιβαρύνσεις, Me.colΑΑΔΕΧαρτόσημο, Me.colΑΑΔΕΤέλος, Me.colΑΑΔΕΧαρακτηρισμός2, Me.colΑΑΔΕτύποςΓραμμής})
        StyleFormatCondition12.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        StyleFormatCondition12.Appearance.Options.UseBackColor = True
        StyleFormatCondition12.Column = Me.colΑΑΔΕΚατηγορία_Κωδικός
        StyleFormatCondition12.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition12.Expression = "[ΑΑΔΕτύποςΓραμμής]"
        StyleFormatCondition12.Value1 = ""
        StyleFormatCondition13.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        StyleFormatCondition13.Appearance.Options.UseBackColor = True
        StyleFormatCondition13.Column = Me.colΑΑΔΕΚατηγορία
        StyleFormatCondition13.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition13.Expression = "[ΑΑΔΕτύποςΓραμμής]"
        StyleFormatCondition13.Value1 = ""
        StyleFormatCondition14.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        StyleFormatCondition14.Appearance.Options.UseBackColor = True
        StyleFormatCondition14.Column = Me.colΑΑΔΕΧαρακτηρισμός_Κωδικός
        StyleFormatCondition14.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition14.Value1 = ""
        StyleFormatCondition7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        StyleFormatCondition7.Appearance.Options.UseBackColor = True
        StyleFormatCondition7.Column = Me.colΑΑΔΕΧαρακτηρισμός
        StyleFormatCondition7.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition7.Expression = "[ΑΑΔΕτύποςΓραμμής]"
        StyleFormatCondition7.Value1 = ""
        StyleFormatCondition8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        StyleFormatCondition8.Appearance.Options.UseBackColor = True
        StyleFormatCondition8.Column = Me.colΑΑΔΕΧαρακτηρισμός2
        StyleFormatCondition8.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition8.Expression = "[ΑΑΔΕτύποςΓραμμής]"
        StyleFormatCondition8.Value1 = ""
        StyleFormatCondition9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        StyleFormatCondition9.Appearance.Options.UseBackColor = True
        StyleFormatCondition9.Column = Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑΚωδικός
        StyleFormatCondition9.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition9.Value1 = ""
        StyleFormatCondition10.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        StyleFormatCondition10.Appearance.Options.UseBackColor = True
        StyleFormatCondition10.Column = Me.colΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ
        StyleFormatCondition10.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition10.Expression = "[ΑΑΔΕτύποςΓραμμής]"
        StyleFormatCondition10.Value1 = ""
        StyleFormatCondition11.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        StyleFormatCondition11.Appearance.Options.UseBackColor = True
        StyleFormatCondition11.Column = Me.colΑΑΔΕΚρατήσεις
        StyleFormatCondition11.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition11.Expression = "[ΑΑΔΕτύποςΓραμμής]"
        StyleFormatCondition11.Value1 = ""
        StyleFormatCondition15.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        StyleFormatCondition15.Appearance.Options.UseBackColor = True
        StyleFormatCondition15.Column = Me.colΑΑΔΕΕπιβαρύνσεις
        StyleFormatCondition15.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition15.Expression = "[ΑΑΔΕτύποςΓραμμής]"
        StyleFormatCondition15.Value1 = "2"
        StyleFormatCondition16.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        StyleFormatCondition16.Appearance.Options.UseBackColor = True
        StyleFormatCondition16.Column = Me.colΑΑΔΕΧαρτόσημο
        StyleFormatCondition16.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition16.Expression = "[ΑΑΔΕτύποςΓραμμής]"
        StyleFormatCondition16.Value1 = ""
        StyleFormatCondition17.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        StyleFormatCondition17.Appearance.Options.UseBackColor = True
        StyleFormatCondition17.Column = Me.colΑΑΔΕΤέλος
        StyleFormatCondition17.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition17.Expression = "[ΑΑΔΕτύποςΓραμμής]"
        StyleFormatCondition17.Value1 = "3"
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition12, StyleFormatCondition13, StyleFormatCondition14, StyleFormatCondition7, StyleFormatCondition8, StyleFormatCondition9, StyleFormatCondition10, StyleFormatCondition11, StyleFormatCondition15, StyleFormatCondition16, StyleFormatCondition17})
        Me.GridView1.GridControl = Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowRowSizing = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colid
        '
        Me.colid.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colid.AppearanceCell.Options.UseBackColor = True
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        Me.colid.OptionsColumn.AllowFocus = False
        '
        'colLastUpdate
        '
        Me.colLastUpdate.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colLastUpdate.AppearanceCell.Options.UseBackColor = True
        Me.colLastUpdate.FieldName = "LastUpdate"
        Me.colLastUpdate.Name = "colLastUpdate"
        Me.colLastUpdate.OptionsColumn.AllowFocus = False
        '
        'colΕιδώνΛογιστικήΟμάδαGUID
        '
        Me.colΕιδώνΛογιστικήΟμάδαGUID.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colΕιδώνΛογιστικήΟμάδαGUID.AppearanceCell.Options.UseBackColor = True
        Me.colΕιδώνΛογιστικήΟμάδαGUID.Caption = "Λογιστική ομάδα"
        Me.colΕιδώνΛογιστικήΟμάδαGUID.ColumnEdit = Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα
        Me.colΕιδώνΛογιστικήΟμάδαGUID.FieldName = "ΕιδώνΛογιστικήΟμάδαGUID"
        Me.colΕιδώνΛογιστικήΟμάδαGUID.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colΕιδώνΛογιστικήΟμάδαGUID.Name = "colΕιδώνΛογιστικήΟμάδαGUID"
        Me.colΕιδώνΛογιστικήΟμάδαGUID.OptionsColumn.AllowEdit = False
        Me.colΕιδώνΛογιστικήΟμάδαGUID.ToolTip = "Αφορά το είδος"
        Me.colΕιδώνΛογιστικήΟμάδαGUID.Visible = True
        Me.colΕιδώνΛογιστικήΟμάδαGUID.VisibleIndex = 2
        Me.colΕιδώνΛογιστικήΟμάδαGUID.Width = 172
        '
        'RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα
        '
        Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα.AutoHeight = False
        Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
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
        'colΚατηγορίαΦορολογίαςGUID
        '
        Me.colΚατηγορίαΦορολογίαςGUID.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colΚατηγορίαΦορολογίαςGUID.AppearanceCell.Options.UseBackColor = True
        Me.colΚατηγορίαΦορολογίαςGUID.Caption = "Κατηγορία φορολογίας"
        Me.colΚατηγορίαΦορολογίαςGUID.ColumnEdit = Me.RepositoryItemLookUpEditΚατηγοριαΦορολογιας
        Me.colΚατηγορίαΦορολογίαςGUID.FieldName = "ΚατηγορίαΦορολογίαςGUID"
        Me.colΚατηγορίαΦορολογίαςGUID.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colΚατηγορίαΦορολογίαςGUID.Name = "colΚατηγορίαΦορολογίαςGUID"
        Me.colΚατηγορίαΦορολογίαςGUID.OptionsColumn.AllowEdit = False
        Me.colΚατηγορίαΦορολογίαςGUID.ToolTip = "Είναι στην επικεφαλίδα κάθε παραστατικού"
        Me.colΚατηγορίαΦορολογίαςGUID.Visible = True
        Me.colΚατηγορίαΦορολογίαςGUID.VisibleIndex = 0
        Me.colΚατηγορίαΦορολογίαςGUID.Width = 173
        '
        'RepositoryItemLookUpEditΚατηγοριαΦορολογιας
        '
        Me.RepositoryItemLookUpEditΚατηγοριαΦορολογιας.AutoHeight = False
        Me.RepositoryItemLookUpEditΚατηγοριαΦορολογιας.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditΚατηγοριαΦορολογιας.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEditΚατηγοριαΦορολογιας.DataSource = Me.ΣυναλΚατΦΠΑBindingSource
        Me.RepositoryItemLookUpEditΚατηγοριαΦορολογιας.DisplayMember = "Περιγραφή"
        Me.RepositoryItemLookUpEditΚατηγοριαΦορολογιας.Name = "RepositoryItemLookUpEditΚατηγοριαΦορολογιας"
        Me.RepositoryItemLookUpEditΚατηγοριαΦορολογιας.NullText = ""
        Me.RepositoryItemLookUpEditΚατηγοριαΦορολογιας.ValueMember = "id"
        '
        'ΣυναλΚατΦΠΑBindingSource
        '
        Me.ΣυναλΚατΦΠΑBindingSource.DataMember = "ΣυναλΚατΦΠΑ"
        Me.ΣυναλΚατΦΠΑBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'colΜοντέλοΣύνδεσηςΓΛGUID
        '
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.AppearanceCell.Options.UseBackColor = True
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.Caption = "Μοντέλο σύνδεσης"
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.ColumnEdit = Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.FieldName = "ΜοντέλοΣύνδεσηςΓΛGUID"
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.Name = "colΜοντέλοΣύνδεσηςΓΛGUID"
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.OptionsColumn.AllowEdit = False
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.ToolTip = "Αφορά ρύθμιση παραστατικού"
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.Visible = True
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.VisibleIndex = 1
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.Width = 179
        '
        'RepositoryItemLookUpEditΜοντελοΣυνδεσης
        '
        Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης.AutoHeight = False
        Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης.DataSource = Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource
        Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης.DisplayMember = "Περιγραφή"
        Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης.Name = "RepositoryItemLookUpEditΜοντελοΣυνδεσης"
        Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης.NullText = ""
        Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης.ValueMember = "id"
        '
        'ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource
        '
        Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource.DataMember = "ΜοντέλοΣύνδεσηςΜεΛογιστική"
        Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός
        '
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός.AppearanceCell.Options.UseFont = True
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός.Caption = "Κωδικός"
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός.FieldName = "ΑΑΔΕκωδικόςΕίδουςΠαραστατικού"
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός.MaxWidth = 50
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός.Name = "colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός"
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός.OptionsColumn.AllowFocus = False
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός.OptionsColumn.FixedWidth = True
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός.Visible = True
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός.VisibleIndex = 3
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού_Κωδικός.Width = 30
        '
        'colΑΑΔΕκωδικόςΠαραστατικού
        '
        Me.colΑΑΔΕκωδικόςΠαραστατικού.Caption = "ΑΑΔΕ Κωδικός παραστατικού"
        Me.colΑΑΔΕκωδικόςΠαραστατικού.ColumnEdit = Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου
        Me.colΑΑΔΕκωδικόςΠαραστατικού.FieldName = "ΑΑΔΕκωδικόςΕίδουςΠαραστατικού"
        Me.colΑΑΔΕκωδικόςΠαραστατικού.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colΑΑΔΕκωδικόςΠαραστατικού.Name = "colΑΑΔΕκωδικόςΠαραστατικού"
        Me.colΑΑΔΕκωδικόςΠαραστατικού.OptionsColumn.FixedWidth = True
        Me.colΑΑΔΕκωδικόςΠαραστατικού.Visible = True
        Me.colΑΑΔΕκωδικόςΠαραστατικού.VisibleIndex = 4
        Me.colΑΑΔΕκωδικόςΠαραστατικού.Width = 212
        '
        'RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου
        '
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου.AutoHeight = False
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject7, "", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΟμάδαΠαραστατικών", "Ομάδα Παραστατικών", 114, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΣυνοπτικήΠεριγραφή", "Συνοπτική Περιγραφή", 114, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου.DataSource = Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου.DisplayMember = "Περιγραφή"
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου.Name = "RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου"
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου.NullText = ""
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου.ValueMember = "Κωδικός"
        '
        'ΑΑΔΕΕίδηΠαραστατικώνBindingSource
        '
        Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource.DataMember = "ΑΑΔΕΕίδηΠαραστατικών"
        Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet1
        '
        'ΑΑΔΕ_πινακεςDataSet1
        '
        Me.ΑΑΔΕ_πινακεςDataSet1.DataSetName = "ΑΑΔΕ_πινακεςDataSet"
        Me.ΑΑΔΕ_πινακεςDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'colΑΑΔΕτύποςΓραμμής
        '
        Me.colΑΑΔΕτύποςΓραμμής.Caption = "ΑΑΔΕ Τύπος γραμμής"
        Me.colΑΑΔΕτύποςΓραμμής.ColumnEdit = Me.RepositoryItemLookUpEditΤύποςΓραμμής
        Me.colΑΑΔΕτύποςΓραμμής.FieldName = "ΑΑΔΕτύποςΓραμμής"
        Me.colΑΑΔΕτύποςΓραμμής.Name = "colΑΑΔΕτύποςΓραμμής"
        Me.colΑΑΔΕτύποςΓραμμής.Visible = True
        Me.colΑΑΔΕτύποςΓραμμής.VisibleIndex = 5
        '
        'RepositoryItemLookUpEditΤύποςΓραμμής
        '
        Me.RepositoryItemLookUpEditΤύποςΓραμμής.AutoHeight = False
        Me.RepositoryItemLookUpEditΤύποςΓραμμής.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditΤύποςΓραμμής.Name = "RepositoryItemLookUpEditΤύποςΓραμμής"
        Me.RepositoryItemLookUpEditΤύποςΓραμμής.NullText = ""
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
        'ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter
        '
        Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter.ClearBeforeFill = True
        '
        'ΑΑΔΕΕίδηΠαραστατικώνTableAdapter
        '
        Me.ΑΑΔΕΕίδηΠαραστατικώνTableAdapter.ClearBeforeFill = True
        '
        'ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter
        '
        Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνTableAdapter.ClearBeforeFill = True
        '
        'ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑTableAdapter
        '
        Me.ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑTableAdapter.ClearBeforeFill = True
        '
        'ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνTableAdapter
        '
        Me.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνTableAdapter.ClearBeforeFill = True
        '
        'ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνTableAdapter
        '
        Me.ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνTableAdapter.ClearBeforeFill = True
        '
        'ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουTableAdapter
        '
        Me.ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουTableAdapter.ClearBeforeFill = True
        '
        'ΑΑΔΕΚατηγορίαΤελώνTableAdapter
        '
        Me.ΑΑΔΕΚατηγορίαΤελώνTableAdapter.ClearBeforeFill = True
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.MultiLine = DevExpress.Utils.DefaultBoolean.[False]
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1284, 541)
        Me.XtraTabControl1.TabIndex = 9
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl)
        Me.XtraTabPage1.Controls.Add(Me.εκτυπωσηSimpleButton)
        Me.XtraTabPage1.Controls.Add(Me.αποθηκευσηSimpleButton)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1278, 513)
        Me.XtraTabPage1.Text = "XtraTabPage1"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.DataLayoutControl1)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1278, 513)
        Me.XtraTabPage2.Text = "XtraTabPage2"
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.PanelControl1)
        Me.DataLayoutControl1.Controls.Add(Me.idTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.LastUpdateDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ΑΑΔΕΚρατήσειςLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ΑΑΔΕΧαρτόσημοLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ΑΑΔΕΤέλοςLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ΑΑΔΕτύποςΓραμμήςLookUpEdit)
        Me.DataLayoutControl1.DataSource = Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForid, Me.ItemForLastUpdate})
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(2242, 306, 250, 350)
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(1278, 513)
        Me.DataLayoutControl1.TabIndex = 0
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SimpleButton2)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 12)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(791, 71)
        Me.PanelControl1.TabIndex = 19
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton2.Location = New System.Drawing.Point(685, 5)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(94, 35)
        Me.SimpleButton2.TabIndex = 9
        Me.SimpleButton2.Text = "Διαγραφή"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(5, 5)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(100, 35)
        Me.SimpleButton1.TabIndex = 8
        Me.SimpleButton1.Text = "Πίσω στην λίστα"
        '
        'idTextEdit
        '
        Me.idTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, "id", True))
        Me.idTextEdit.Location = New System.Drawing.Point(242, 12)
        Me.idTextEdit.Name = "idTextEdit"
        Me.idTextEdit.Size = New System.Drawing.Size(1000, 20)
        Me.idTextEdit.StyleController = Me.DataLayoutControl1
        Me.idTextEdit.TabIndex = 4
        '
        'LastUpdateDateEdit
        '
        Me.LastUpdateDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, "LastUpdate", True))
        Me.LastUpdateDateEdit.EditValue = Nothing
        Me.LastUpdateDateEdit.Location = New System.Drawing.Point(242, 12)
        Me.LastUpdateDateEdit.Name = "LastUpdateDateEdit"
        Me.LastUpdateDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LastUpdateDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.LastUpdateDateEdit.Size = New System.Drawing.Size(1000, 20)
        Me.LastUpdateDateEdit.StyleController = Me.DataLayoutControl1
        Me.LastUpdateDateEdit.TabIndex = 5
        '
        'ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit
        '
        Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, "ΕιδώνΛογιστικήΟμάδαGUID", True))
        Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit.Enabled = False
        Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit.Location = New System.Drawing.Point(197, 147)
        Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit.Name = "ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit"
        Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit.Properties.DataSource = Me.ΕιδώνΛογιστικήΟμάδαBindingSource
        Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit.Properties.NullText = ""
        Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit.Size = New System.Drawing.Size(594, 20)
        Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit.TabIndex = 6
        '
        'ΚατηγορίαΦορολογίαςGUIDLookUpEdit
        '
        Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, "ΚατηγορίαΦορολογίαςGUID", True))
        Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit.Enabled = False
        Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit.Location = New System.Drawing.Point(197, 171)
        Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit.Name = "ΚατηγορίαΦορολογίαςGUIDLookUpEdit"
        Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit.Properties.DataSource = Me.ΣυναλΚατΦΠΑBindingSource
        Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit.Properties.NullText = ""
        Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit.Size = New System.Drawing.Size(594, 20)
        Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit.TabIndex = 7
        '
        'ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit
        '
        Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, "ΜοντέλοΣύνδεσηςΓΛGUID", True))
        Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit.Enabled = False
        Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit.Location = New System.Drawing.Point(197, 195)
        Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit.Name = "ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit"
        Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit.Properties.DataSource = Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource
        Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit.Properties.NullText = ""
        Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit.Size = New System.Drawing.Size(594, 20)
        Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit.TabIndex = 8
        '
        'ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit
        '
        Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, "ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", True))
        Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Enabled = False
        Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Location = New System.Drawing.Point(197, 243)
        Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Name = "ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit"
        Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΟμάδαΠαραστατικών", "Ομάδα Παραστατικών", 114, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΣυνοπτικήΠεριγραφή", "Συνοπτική Περιγραφή", 114, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Properties.DataSource = Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource
        Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Properties.DropDownRows = 20
        Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Properties.NullText = ""
        Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Properties.ValueMember = "Κωδικός"
        Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Size = New System.Drawing.Size(594, 20)
        Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.TabIndex = 9
        '
        'ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit
        '
        Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, "ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", True))
        Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.Enabled = False
        Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.Location = New System.Drawing.Point(197, 267)
        Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.Name = "ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit"
        Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Εσοδο_Εξοδο", "Εσοδο_Εξοδο", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.Properties.DataSource = Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource
        Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.Properties.NullText = ""
        Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.Properties.ValueMember = "Κωδικός"
        Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.Size = New System.Drawing.Size(594, 20)
        Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.TabIndex = 10
        '
        'ΑΑΔΕΧαρακτηρισμόςLookUpEdit
        '
        Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων", True))
        Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit.Enabled = False
        Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit.Location = New System.Drawing.Point(197, 291)
        Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit.Name = "ΑΑΔΕΧαρακτηρισμόςLookUpEdit"
        Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit.Properties.DataSource = Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource
        Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit.Properties.NullText = ""
        Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit.Properties.ValueMember = "Κωδικός"
        Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit.Size = New System.Drawing.Size(594, 20)
        Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit.TabIndex = 11
        '
        'ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit
        '
        Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, "ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ", True))
        Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.Enabled = False
        Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.Location = New System.Drawing.Point(197, 363)
        Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.Name = "ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit"
        Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφη", "Περιγραφη", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.Properties.DataSource = Me.ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑBindingSource
        Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.Properties.DisplayMember = "Περιγραφη"
        Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.Properties.NullText = ""
        Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.Properties.ValueMember = "Κωδικός"
        Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.Size = New System.Drawing.Size(594, 20)
        Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.TabIndex = 12
        '
        'ΑΑΔΕΚρατήσειςLookUpEdit
        '
        Me.ΑΑΔΕΚρατήσειςLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, "ΑΑΔΕΚρατήσεις", True))
        Me.ΑΑΔΕΚρατήσειςLookUpEdit.Enabled = False
        Me.ΑΑΔΕΚρατήσειςLookUpEdit.Location = New System.Drawing.Point(197, 387)
        Me.ΑΑΔΕΚρατήσειςLookUpEdit.Name = "ΑΑΔΕΚρατήσειςLookUpEdit"
        Me.ΑΑΔΕΚρατήσειςLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ΑΑΔΕΚρατήσειςLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠεριπτώσειςΠοσοστούΠαρακράτησηςΦόρου", "Περιπτώσεις Ποσοστού Παρακράτησης Φόρου", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠοσοστόΠαρακράτησηςΦόρου", "Ποσοστό Παρακράτησης Φόρου", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΑΑΔΕΚρατήσειςLookUpEdit.Properties.DataSource = Me.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνBindingSource
        Me.ΑΑΔΕΚρατήσειςLookUpEdit.Properties.DisplayMember = "ΠεριπτώσειςΠοσοστούΠαρακράτησηςΦόρου"
        Me.ΑΑΔΕΚρατήσειςLookUpEdit.Properties.NullText = ""
        Me.ΑΑΔΕΚρατήσειςLookUpEdit.Properties.ValueMember = "Κωδικός"
        Me.ΑΑΔΕΚρατήσειςLookUpEdit.Size = New System.Drawing.Size(594, 20)
        Me.ΑΑΔΕΚρατήσειςLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ΑΑΔΕΚρατήσειςLookUpEdit.TabIndex = 13
        '
        'ΑΑΔΕΕπιβαρύνσειςLookUpEdit
        '
        Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, "ΑΑΔΕΕπιβαρύνσεις", True))
        Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit.Enabled = False
        Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit.Location = New System.Drawing.Point(197, 411)
        Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit.Name = "ΑΑΔΕΕπιβαρύνσειςLookUpEdit"
        Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠεριπτώσειςΛοιπώνΦόρων", "Περιπτώσεις Λοιπών Φόρων", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠοσοστόΛοιπώνΦόρων", "Ποσοστό Λοιπών Φόρων", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit.Properties.DataSource = Me.ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνBindingSource
        Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit.Properties.DisplayMember = "ΠεριπτώσειςΛοιπώνΦόρων"
        Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit.Properties.NullText = ""
        Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit.Properties.ValueMember = "Κωδικός"
        Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit.Size = New System.Drawing.Size(594, 20)
        Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit.TabIndex = 14
        '
        'ΑΑΔΕΧαρτόσημοLookUpEdit
        '
        Me.ΑΑΔΕΧαρτόσημοLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, "ΑΑΔΕΧαρτόσημο", True))
        Me.ΑΑΔΕΧαρτόσημοLookUpEdit.Enabled = False
        Me.ΑΑΔΕΧαρτόσημοLookUpEdit.Location = New System.Drawing.Point(197, 435)
        Me.ΑΑΔΕΧαρτόσημοLookUpEdit.Name = "ΑΑΔΕΧαρτόσημοLookUpEdit"
        Me.ΑΑΔΕΧαρτόσημοLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ΑΑΔΕΧαρτόσημοLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠεριπτώσειςΠοσοστώνΧαρτοσήμων", "Περιπτώσεις Ποσοστών Χαρτοσήμων", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠοσοστόΧαρτ", "Ποσοστό Χαρτ", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΑΑΔΕΧαρτόσημοLookUpEdit.Properties.DataSource = Me.ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουBindingSource
        Me.ΑΑΔΕΧαρτόσημοLookUpEdit.Properties.DisplayMember = "ΠεριπτώσειςΠοσοστώνΧαρτοσήμων"
        Me.ΑΑΔΕΧαρτόσημοLookUpEdit.Properties.NullText = ""
        Me.ΑΑΔΕΧαρτόσημοLookUpEdit.Properties.ValueMember = "Κωδικός"
        Me.ΑΑΔΕΧαρτόσημοLookUpEdit.Size = New System.Drawing.Size(594, 20)
        Me.ΑΑΔΕΧαρτόσημοLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ΑΑΔΕΧαρτόσημοLookUpEdit.TabIndex = 15
        '
        'ΑΑΔΕΤέλοςLookUpEdit
        '
        Me.ΑΑΔΕΤέλοςLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, "ΑΑΔΕΤέλος", True))
        Me.ΑΑΔΕΤέλοςLookUpEdit.Enabled = False
        Me.ΑΑΔΕΤέλοςLookUpEdit.Location = New System.Drawing.Point(197, 459)
        Me.ΑΑΔΕΤέλοςLookUpEdit.Name = "ΑΑΔΕΤέλοςLookUpEdit"
        Me.ΑΑΔΕΤέλοςLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ΑΑΔΕΤέλοςLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠεριπτώσειςΠοσοστώνΤελών", "Περιπτώσεις Ποσοστών Τελών", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΠοσοστόΤελών", "Ποσοστό Τελών", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ΑΑΔΕΤέλοςLookUpEdit.Properties.DataSource = Me.ΑΑΔΕΚατηγορίαΤελώνBindingSource
        Me.ΑΑΔΕΤέλοςLookUpEdit.Properties.DisplayMember = "ΠεριπτώσειςΠοσοστώνΤελών"
        Me.ΑΑΔΕΤέλοςLookUpEdit.Properties.NullText = ""
        Me.ΑΑΔΕΤέλοςLookUpEdit.Properties.ValueMember = "Κωδικός"
        Me.ΑΑΔΕΤέλοςLookUpEdit.Size = New System.Drawing.Size(594, 20)
        Me.ΑΑΔΕΤέλοςLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ΑΑΔΕΤέλοςLookUpEdit.TabIndex = 16
        '
        'ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit
        '
        Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2", True))
        Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.Enabled = False
        Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.Location = New System.Drawing.Point(197, 315)
        Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.Name = "ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit"
        Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.Properties.DataSource = Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource
        Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.Properties.NullText = ""
        Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.Properties.ValueMember = "Κωδικός"
        Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.Size = New System.Drawing.Size(594, 20)
        Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.TabIndex = 17
        '
        'ΑΑΔΕτύποςΓραμμήςLookUpEdit
        '
        Me.ΑΑΔΕτύποςΓραμμήςLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, "ΑΑΔΕτύποςΓραμμής", True))
        Me.ΑΑΔΕτύποςΓραμμήςLookUpEdit.Location = New System.Drawing.Point(197, 99)
        Me.ΑΑΔΕτύποςΓραμμήςLookUpEdit.Name = "ΑΑΔΕτύποςΓραμμήςLookUpEdit"
        Me.ΑΑΔΕτύποςΓραμμήςLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΑΑΔΕτύποςΓραμμήςLookUpEdit.Properties.NullText = ""
        Me.ΑΑΔΕτύποςΓραμμήςLookUpEdit.Size = New System.Drawing.Size(594, 20)
        Me.ΑΑΔΕτύποςΓραμμήςLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ΑΑΔΕτύποςΓραμμήςLookUpEdit.TabIndex = 18
        '
        'ItemForid
        '
        Me.ItemForid.Control = Me.idTextEdit
        Me.ItemForid.CustomizationFormText = "id"
        Me.ItemForid.Location = New System.Drawing.Point(0, 0)
        Me.ItemForid.Name = "ItemForid"
        Me.ItemForid.Size = New System.Drawing.Size(1234, 24)
        Me.ItemForid.Text = "id"
        Me.ItemForid.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForid.TextToControlDistance = 5
        '
        'ItemForLastUpdate
        '
        Me.ItemForLastUpdate.Control = Me.LastUpdateDateEdit
        Me.ItemForLastUpdate.CustomizationFormText = "Last Update"
        Me.ItemForLastUpdate.Location = New System.Drawing.Point(0, 0)
        Me.ItemForLastUpdate.Name = "ItemForLastUpdate"
        Me.ItemForLastUpdate.Size = New System.Drawing.Size(1234, 24)
        Me.ItemForLastUpdate.Text = "Last Update"
        Me.ItemForLastUpdate.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForLastUpdate.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.autoGeneratedGroup0})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1278, 513)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'autoGeneratedGroup0
        '
        Me.autoGeneratedGroup0.AllowDrawBackground = False
        Me.autoGeneratedGroup0.CustomizationFormText = "autoGeneratedGroup0"
        Me.autoGeneratedGroup0.GroupBordersVisible = False
        Me.autoGeneratedGroup0.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.item0, Me.item1, Me.item2, Me.item3, Me.item4, Me.LayoutControlItem1})
        Me.autoGeneratedGroup0.Location = New System.Drawing.Point(0, 0)
        Me.autoGeneratedGroup0.Name = "autoGeneratedGroup0"
        Me.autoGeneratedGroup0.Size = New System.Drawing.Size(1258, 493)
        Me.autoGeneratedGroup0.Text = "autoGeneratedGroup0"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(795, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(463, 493)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'item0
        '
        Me.item0.CustomizationFormText = "item0"
        Me.item0.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForΕιδώνΛογιστικήΟμάδαGUID, Me.ItemForΚατηγορίαΦορολογίαςGUID, Me.ItemForΜοντέλοΣύνδεσηςΓΛGUID})
        Me.item0.Location = New System.Drawing.Point(0, 123)
        Me.item0.Name = "item0"
        Me.item0.Size = New System.Drawing.Size(795, 96)
        Me.item0.Text = "item0"
        Me.item0.TextVisible = False
        '
        'ItemForΕιδώνΛογιστικήΟμάδαGUID
        '
        Me.ItemForΕιδώνΛογιστικήΟμάδαGUID.Control = Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit
        Me.ItemForΕιδώνΛογιστικήΟμάδαGUID.CustomizationFormText = "Λογιστική Ομάδα"
        Me.ItemForΕιδώνΛογιστικήΟμάδαGUID.Location = New System.Drawing.Point(0, 0)
        Me.ItemForΕιδώνΛογιστικήΟμάδαGUID.Name = "ItemForΕιδώνΛογιστικήΟμάδαGUID"
        Me.ItemForΕιδώνΛογιστικήΟμάδαGUID.Size = New System.Drawing.Size(771, 24)
        Me.ItemForΕιδώνΛογιστικήΟμάδαGUID.Text = "Λογιστική Ομάδα"
        Me.ItemForΕιδώνΛογιστικήΟμάδαGUID.TextSize = New System.Drawing.Size(170, 13)
        '
        'ItemForΚατηγορίαΦορολογίαςGUID
        '
        Me.ItemForΚατηγορίαΦορολογίαςGUID.Control = Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit
        Me.ItemForΚατηγορίαΦορολογίαςGUID.CustomizationFormText = "Κατηγορία Φορολογίας"
        Me.ItemForΚατηγορίαΦορολογίαςGUID.Location = New System.Drawing.Point(0, 24)
        Me.ItemForΚατηγορίαΦορολογίαςGUID.Name = "ItemForΚατηγορίαΦορολογίαςGUID"
        Me.ItemForΚατηγορίαΦορολογίαςGUID.Size = New System.Drawing.Size(771, 24)
        Me.ItemForΚατηγορίαΦορολογίαςGUID.Text = "Κατηγορία Φορολογίας"
        Me.ItemForΚατηγορίαΦορολογίαςGUID.TextSize = New System.Drawing.Size(170, 13)
        '
        'ItemForΜοντέλοΣύνδεσηςΓΛGUID
        '
        Me.ItemForΜοντέλοΣύνδεσηςΓΛGUID.Control = Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit
        Me.ItemForΜοντέλοΣύνδεσηςΓΛGUID.CustomizationFormText = "Μοντέλο Σύνδεσης"
        Me.ItemForΜοντέλοΣύνδεσηςΓΛGUID.Location = New System.Drawing.Point(0, 48)
        Me.ItemForΜοντέλοΣύνδεσηςΓΛGUID.Name = "ItemForΜοντέλοΣύνδεσηςΓΛGUID"
        Me.ItemForΜοντέλοΣύνδεσηςΓΛGUID.Size = New System.Drawing.Size(771, 24)
        Me.ItemForΜοντέλοΣύνδεσηςΓΛGUID.Text = "Μοντέλο Σύνδεσης"
        Me.ItemForΜοντέλοΣύνδεσηςΓΛGUID.TextSize = New System.Drawing.Size(170, 13)
        '
        'item1
        '
        Me.item1.CustomizationFormText = "item1"
        Me.item1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForΑΑΔΕτύποςΓραμμής})
        Me.item1.Location = New System.Drawing.Point(0, 75)
        Me.item1.Name = "item1"
        Me.item1.Size = New System.Drawing.Size(795, 48)
        Me.item1.Text = "item1"
        Me.item1.TextVisible = False
        '
        'ItemForΑΑΔΕτύποςΓραμμής
        '
        Me.ItemForΑΑΔΕτύποςΓραμμής.Control = Me.ΑΑΔΕτύποςΓραμμήςLookUpEdit
        Me.ItemForΑΑΔΕτύποςΓραμμής.CustomizationFormText = "ΑΑΔ Ετύπος Γραμμής"
        Me.ItemForΑΑΔΕτύποςΓραμμής.Location = New System.Drawing.Point(0, 0)
        Me.ItemForΑΑΔΕτύποςΓραμμής.MaxSize = New System.Drawing.Size(771, 24)
        Me.ItemForΑΑΔΕτύποςΓραμμής.MinSize = New System.Drawing.Size(771, 24)
        Me.ItemForΑΑΔΕτύποςΓραμμής.Name = "ItemForΑΑΔΕτύποςΓραμμής"
        Me.ItemForΑΑΔΕτύποςΓραμμής.Size = New System.Drawing.Size(771, 24)
        Me.ItemForΑΑΔΕτύποςΓραμμής.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ItemForΑΑΔΕτύποςΓραμμής.Text = "Τύπος Γραμμής"
        Me.ItemForΑΑΔΕτύποςΓραμμής.TextSize = New System.Drawing.Size(170, 13)
        '
        'item2
        '
        Me.item2.CustomizationFormText = "item2"
        Me.item2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForΑΑΔΕκωδικόςΕίδουςΠαραστατικού, Me.ItemForΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων, Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2})
        Me.item2.Location = New System.Drawing.Point(0, 219)
        Me.item2.Name = "item2"
        Me.item2.Size = New System.Drawing.Size(795, 120)
        Me.item2.Text = "item2"
        Me.item2.TextVisible = False
        '
        'ItemForΑΑΔΕκωδικόςΕίδουςΠαραστατικού
        '
        Me.ItemForΑΑΔΕκωδικόςΕίδουςΠαραστατικού.Control = Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit
        Me.ItemForΑΑΔΕκωδικόςΕίδουςΠαραστατικού.CustomizationFormText = "ΑΑΔ Εκωδικός Είδους Παραστατικού"
        Me.ItemForΑΑΔΕκωδικόςΕίδουςΠαραστατικού.Location = New System.Drawing.Point(0, 0)
        Me.ItemForΑΑΔΕκωδικόςΕίδουςΠαραστατικού.Name = "ItemForΑΑΔΕκωδικόςΕίδουςΠαραστατικού"
        Me.ItemForΑΑΔΕκωδικόςΕίδουςΠαραστατικού.Size = New System.Drawing.Size(771, 24)
        Me.ItemForΑΑΔΕκωδικόςΕίδουςΠαραστατικού.Text = "Κωδικός Παραστατικού"
        Me.ItemForΑΑΔΕκωδικόςΕίδουςΠαραστατικού.TextSize = New System.Drawing.Size(170, 13)
        '
        'ItemForΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων
        '
        Me.ItemForΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων.Control = Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit
        Me.ItemForΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων.CustomizationFormText = "ΑΑΔΕ Κωδικός Χαρακτηρισμού Εσόδων Εξόδων"
        Me.ItemForΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων.Location = New System.Drawing.Point(0, 24)
        Me.ItemForΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων.Name = "ItemForΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων"
        Me.ItemForΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων.Size = New System.Drawing.Size(771, 24)
        Me.ItemForΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων.Text = "Κατηγορία Εσόδων Εξόδων"
        Me.ItemForΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων.TextSize = New System.Drawing.Size(170, 13)
        '
        'ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων
        '
        Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων.Control = Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit
        Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων.CustomizationFormText = "ΑΑΔΕ Τύπος Χαρακτηρισμός Εσόδων Εξόδων"
        Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων.Location = New System.Drawing.Point(0, 48)
        Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων.Name = "ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων"
        Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων.Size = New System.Drawing.Size(771, 24)
        Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων.Text = "Χαρακτηρισμός Εσόδων Εξόδων"
        Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων.TextSize = New System.Drawing.Size(170, 13)
        '
        'ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2
        '
        Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2.Control = Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit
        Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2.CustomizationFormText = "ΑΑΔΕ Τύπος Χαρακτηρισμός Εσόδων Εξόδων2"
        Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2.Location = New System.Drawing.Point(0, 72)
        Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2.Name = "ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2"
        Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2.Size = New System.Drawing.Size(771, 24)
        Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2.Text = "Χαρακτηρισμός Εσόδων Εξόδων (2)"
        Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2.TextSize = New System.Drawing.Size(170, 13)
        '
        'item3
        '
        Me.item3.CustomizationFormText = "item3"
        Me.item3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ, Me.ItemForΑΑΔΕΚρατήσεις, Me.ItemForΑΑΔΕΕπιβαρύνσεις, Me.ItemForΑΑΔΕΧαρτόσημο, Me.ItemForΑΑΔΕΤέλος})
        Me.item3.Location = New System.Drawing.Point(0, 339)
        Me.item3.Name = "item3"
        Me.item3.Size = New System.Drawing.Size(795, 144)
        Me.item3.Text = "item3"
        Me.item3.TextVisible = False
        '
        'ItemForΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ
        '
        Me.ItemForΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ.Control = Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit
        Me.ItemForΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ.CustomizationFormText = "ΑΑΔΕ Κωδικός Αιτίας Εξαίρεσης ΦΠΑ"
        Me.ItemForΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ.Location = New System.Drawing.Point(0, 0)
        Me.ItemForΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ.Name = "ItemForΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ"
        Me.ItemForΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ.Size = New System.Drawing.Size(771, 24)
        Me.ItemForΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ.Text = "Αιτία Εξαίρεσης ΦΠΑ"
        Me.ItemForΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ.TextSize = New System.Drawing.Size(170, 13)
        '
        'ItemForΑΑΔΕΚρατήσεις
        '
        Me.ItemForΑΑΔΕΚρατήσεις.Control = Me.ΑΑΔΕΚρατήσειςLookUpEdit
        Me.ItemForΑΑΔΕΚρατήσεις.CustomizationFormText = "ΑΑΔΕ Κρατήσεις"
        Me.ItemForΑΑΔΕΚρατήσεις.Location = New System.Drawing.Point(0, 24)
        Me.ItemForΑΑΔΕΚρατήσεις.Name = "ItemForΑΑΔΕΚρατήσεις"
        Me.ItemForΑΑΔΕΚρατήσεις.Size = New System.Drawing.Size(771, 24)
        Me.ItemForΑΑΔΕΚρατήσεις.Text = "Κρατήσεις"
        Me.ItemForΑΑΔΕΚρατήσεις.TextSize = New System.Drawing.Size(170, 13)
        '
        'ItemForΑΑΔΕΕπιβαρύνσεις
        '
        Me.ItemForΑΑΔΕΕπιβαρύνσεις.Control = Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit
        Me.ItemForΑΑΔΕΕπιβαρύνσεις.CustomizationFormText = "ΑΑΔΕ Επιβαρύνσεις"
        Me.ItemForΑΑΔΕΕπιβαρύνσεις.Location = New System.Drawing.Point(0, 48)
        Me.ItemForΑΑΔΕΕπιβαρύνσεις.Name = "ItemForΑΑΔΕΕπιβαρύνσεις"
        Me.ItemForΑΑΔΕΕπιβαρύνσεις.Size = New System.Drawing.Size(771, 24)
        Me.ItemForΑΑΔΕΕπιβαρύνσεις.Text = "Επιβαρύνσεις"
        Me.ItemForΑΑΔΕΕπιβαρύνσεις.TextSize = New System.Drawing.Size(170, 13)
        '
        'ItemForΑΑΔΕΧαρτόσημο
        '
        Me.ItemForΑΑΔΕΧαρτόσημο.Control = Me.ΑΑΔΕΧαρτόσημοLookUpEdit
        Me.ItemForΑΑΔΕΧαρτόσημο.CustomizationFormText = "ΑΑΔΕ Χαρτόσημο"
        Me.ItemForΑΑΔΕΧαρτόσημο.Location = New System.Drawing.Point(0, 72)
        Me.ItemForΑΑΔΕΧαρτόσημο.Name = "ItemForΑΑΔΕΧαρτόσημο"
        Me.ItemForΑΑΔΕΧαρτόσημο.Size = New System.Drawing.Size(771, 24)
        Me.ItemForΑΑΔΕΧαρτόσημο.Text = "Χαρτόσημο"
        Me.ItemForΑΑΔΕΧαρτόσημο.TextSize = New System.Drawing.Size(170, 13)
        '
        'ItemForΑΑΔΕΤέλος
        '
        Me.ItemForΑΑΔΕΤέλος.Control = Me.ΑΑΔΕΤέλοςLookUpEdit
        Me.ItemForΑΑΔΕΤέλος.CustomizationFormText = "ΑΑΔΕ Τέλος"
        Me.ItemForΑΑΔΕΤέλος.Location = New System.Drawing.Point(0, 96)
        Me.ItemForΑΑΔΕΤέλος.Name = "ItemForΑΑΔΕΤέλος"
        Me.ItemForΑΑΔΕΤέλος.Size = New System.Drawing.Size(771, 24)
        Me.ItemForΑΑΔΕΤέλος.Text = "Τέλος"
        Me.ItemForΑΑΔΕΤέλος.TextSize = New System.Drawing.Size(170, 13)
        '
        'item4
        '
        Me.item4.AllowHotTrack = False
        Me.item4.CustomizationFormText = "item4"
        Me.item4.Location = New System.Drawing.Point(0, 483)
        Me.item4.Name = "item4"
        Me.item4.Size = New System.Drawing.Size(795, 10)
        Me.item4.Text = "item4"
        Me.item4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PanelControl1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 75)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 75)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(795, 75)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'xf_συνδυασμοιΛογιστικωνΟμαδων
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1284, 541)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Name = "xf_συνδυασμοιΛογιστικωνΟμαδων"
        Me.Text = "xf_συνδυασμοιΛογιστικωνΟμαδων"
        CType(Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΧαρακτηρισμουΕσοδωΕξοδων, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕ_πινακεςDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΤυποςΧαρακτηρισμουΕσοδωνΕξοδων, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕ_πινακεςDataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΑΑΔΕΑιτιεςΕξαιρεσηςΦΠΑ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕ_πινακεςDataSet3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΚρατησεις, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΕπιβαρυνσεις, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΧαρτοσημο, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΤελος, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΚατηγορίαΤελώνBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΕιδωνΛογιστικηΟμαδα, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕιδώνΛογιστικήΟμάδαBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΚατηγοριαΦορολογιας, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλΚατΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΜοντελοΣυνδεσης, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΑΑΔΕΚωδικοςΕιδουςΠαραστατικου, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕ_πινακεςDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΤύποςΓραμμής, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.idTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LastUpdateDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LastUpdateDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕιδώνΛογιστικήΟμάδαGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚατηγορίαΦορολογίαςGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΜοντέλοΣύνδεσηςΓΛGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕκωδικόςΠαραστατικούLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΚατηγορίαΕσόδωνΕξόδωνLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΧαρακτηρισμόςLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΚρατήσειςLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΕπιβαρύνσειςLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΧαρτόσημοLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΤέλοςLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2LookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕτύποςΓραμμήςLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForLastUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.autoGeneratedGroup0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForΕιδώνΛογιστικήΟμάδαGUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForΚατηγορίαΦορολογίαςGUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForΜοντέλοΣύνδεσηςΓΛGUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForΑΑΔΕτύποςΓραμμής, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForΑΑΔΕκωδικόςΕίδουςΠαραστατικού, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForΑΑΔΕΚρατήσεις, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForΑΑΔΕΕπιβαρύνσεις, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForΑΑΔΕΧαρτόσημο, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForΑΑΔΕΤέλος, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
