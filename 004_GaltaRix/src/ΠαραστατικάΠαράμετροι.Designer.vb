Partial Class ΠαραστατικάΠαράμετροι
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ΠαραστατικάΠαράμετροιGridControl = New DevExpress.XtraGrid.GridControl()
        Me.ΠαραστατικάΠαράμετροιBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Evteno2DataSet = New GaltaRix.evteno2DataSet()
        Me.GridViewΠαραστΠαραμ = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚωδικός = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠεριγραφή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕναλΠεριγραφή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑυτόματηΑρίθμηση = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚωδικόςΑριθμητήGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑνενεργό = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΥποκατάστημαGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕκτύπωση = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΦόρμαΕκτύπωσης = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕκτυπωτής = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑντίγραφα = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΟμάδαΠαραστατικώνGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕπιρεάζειGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΣκοπόςΔιακίνησης = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΔιαγραφήΕνδιάμεσου = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕκκρεμότητα = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚωδικόςΑριθμητήΑκυρωτικούGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕκτύπωσηΣεΤαμειακή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠελάτηςΛιανικήςGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΧρησημοποιείΤιμήΛιανικής = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑρχείοΤαμειακής = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΦορητόΤερματικόGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕίσπραξηGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΤρόποςΠληρωμήςΓιαΜετρητάGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑΠΧ_GUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΧρήσηΑπόPOS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΣυστήματος = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΥπολογισμόςΑπόΤελικήΑξίαΓραμμής = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΧρήσηΑπόPDAWiFi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΗμερολόγιοΛογιστικής = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΛογαριασμόςΤαμείου = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΜοντέλοΣύνδεσηςΓΛGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΣύνδεσηΜεΛογιστική = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕνεργοποίησηMarkup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑποστολήSN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠαραλαβήSN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑναλώσειςSN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΔαπάνεςSN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚΕΠΥΟ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠαραστατικό2GUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕνδοδιακίνησηSN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΧρήσηΓιαΦορτωτικές = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΧρήσηΓιαΣυνεργείοΑυτοκινήτων = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑυτοκίνητο = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΧρήσηΓιαΗμερολόγιοΜεταφοράς = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑφοράΕκπτωση = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΣεΠαραστατικόΕσωτερικήςΔιακίνησης = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΣυνδεδεμένοςΚωδΠαραστGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠεριορισμόςΕιδώνΛογΟμάδων = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚατηγορίαΣυναλλασσομένων = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑποκλειστικόςΥπολογιστήςΠουΤυπώνει = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚείμενο1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚείμενο2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚείμενο3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚείμενο4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚείμενο5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΔημιουργείΕξόφληση = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΓΓΠΣΚωδικός = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΓΓΠΣΣειράΘεώρησης = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΓιαΠαραλαβήΑπόInternet = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΣυντελεστήςΕσόδωνΕξόδων = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΤύποςΣυναλλαγής = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΣΝΤαμειακήςΜηχανής = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠαραγωγήςΠαραλαβή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠαραγωγήςΠαραγωγή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠαραγωγήςΑνάλωση = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠαραγωγήςΑνάλωση2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠεριγραφήΠαραστατικού = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΜηΤιμολογημένα = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑνεκτέλεστεςΠαραγγελίες = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΥποχρεωτικήΕμφάνισηΤρΠληρωμής = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΧρήσηΣΔΑ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΧρήσηΣΔΕ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠροειδοποίησηΓιαΊδιώτης = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠρόσημοΠόντων = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΧρΛογαριασμόςGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΦόρμαΧρηματοοικονομικών = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ΦόρμαΧρηματοοικονομικώνLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΠαραστατικάΠαράμετροιGUIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LastUpdateDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.IdTextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.ΧρήματαΚαταστάσειςLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΧρήματαΚαταστάσειςBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΑΠΧ_GUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΕίδηΑποθήκεςBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Evteno2DataSet1 = New GaltaRix.evteno2DataSet()
        Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΠαραστατικάΟμάδαBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Pdf_ΦάκελοςButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.ΠεριγραφήΕντύπουTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΝαΕκτυπωθείCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ΕκτυπωτήςComboBoxEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ΦόρμαΕκτύπωσηςComboBoxEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ΣειράSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.ΑντίγραφοΛεκτικόTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΤίτλοςΑντιγράφουTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΚωδικόςΑριθμητήGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΧρΛογαριασμόςGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτGridControl = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ΝέαΕγγραφήToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΜεταβολήToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΔιαγραφήToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridViewΕκτυπΕντυπων = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastUpdate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colτίτλοςΑντιγράφου = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑντίγραφοΛεκτικό = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΣεΕκτυπωτή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΣεPdf = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΣεEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠαραστατικάΠαράμετροιGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΦόρμαΕκτύπωσης1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕκτυπωτής1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑντίγραφα1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΣειρά = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpdf_Φάκελος = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠεριγραφήΕντύπου = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΝαΕκτυπωθεί = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ΕκτύπωσηCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ΧρησημοποιείΤιμήΛιανικήςCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ΠελάτηςΛιανικήςGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΑυτόματηΑρίθμησηCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ΣκοπόςΔιακίνησηςTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΕκκρεμότηταCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ΕπιρεάζειGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΠαραστατικάΠαράμετροιΕπιρεάζουνBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΓΓΠΣΚωδικόςTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BindingNavigator3 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ΝέοΈντυποToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΜεταβολήΕντύπουToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΔιαγραφήΕντύπουToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigator2 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ΑκύρωσηΚαταχωρησηςΕκτΛεπToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΑποθήκευσηΕκτΛεπτToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΕναλΠεριγραφήTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΑνενεργόCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ΠεριγραφήTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΚωδικόςTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.IdTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.ΒασικάLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ΕκτύπωσηLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ΕντυπαTabbedControlGroup = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.ΛίσταΕντύπωνLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ΛεπτομέριεςΕντύπωνLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ΧρήμαLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ΠαραστατικάΠαράμετροιTableAdapter = New GaltaRix.evteno2DataSetTableAdapters.ΠαραστατικάΠαράμετροιTableAdapter()
        Me.TableAdapterManager = New GaltaRix.evteno2DataSetTableAdapters.TableAdapterManager()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.ΑποθήκευσηSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ΝέαΕγγραφήToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΔιαγραφήToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΕκτύπωηToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter = New GaltaRix.evteno2DataSetTableAdapters.ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter()
        Me.ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter = New GaltaRix.evteno2DataSetTableAdapters.ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter()
        Me.ΠαραστατικάΟμάδαTableAdapter = New GaltaRix.evteno2DataSetTableAdapters.ΠαραστατικάΟμάδαTableAdapter()
        Me.ΕίδηΑποθήκεςTableAdapter = New GaltaRix.evteno2DataSetTableAdapters.ΕίδηΑποθήκεςTableAdapter()
        Me.ΧρήματαΚαταστάσειςTableAdapter = New GaltaRix.evteno2DataSetTableAdapters.ΧρήματαΚαταστάσειςTableAdapter()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.ΠαραστατικάΠαράμετροιGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠαραστατικάΠαράμετροιBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewΠαραστΠαραμ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ΦόρμαΧρηματοοικονομικώνLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠαραστατικάΠαράμετροιGUIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠαραστατικάΠαράμετροιΛεπτΕκτBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LastUpdateDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LastUpdateDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IdTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΧρήματαΚαταστάσειςLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΧρήματαΚαταστάσειςBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΠΧ_GUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηΑποθήκεςBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Evteno2DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠαραστατικάΟμάδαBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pdf_ΦάκελοςButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠεριγραφήΕντύπουTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΝαΕκτυπωθείCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕκτυπωτήςComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΦόρμαΕκτύπωσηςComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣειράSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑντίγραφοΛεκτικόTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΤίτλοςΑντιγράφουTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΚωδικόςΑριθμητήGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΧρΛογαριασμόςGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠαραστατικάΠαράμετροιΛεπτΕκτGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.GridViewΕκτυπΕντυπων, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕκτύπωσηCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΧρησημοποιείΤιμήΛιανικήςCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠελάτηςΛιανικήςGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑυτόματηΑρίθμησηCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣκοπόςΔιακίνησηςTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕκκρεμότηταCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕπιρεάζειGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠαραστατικάΠαράμετροιΕπιρεάζουνBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΓΓΠΣΚωδικόςTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator3.SuspendLayout()
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator2.SuspendLayout()
        CType(Me.ΕναλΠεριγραφήTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑνενεργόCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠεριγραφήTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΚωδικόςTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IdTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΒασικάLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕκτύπωσηLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕντυπαTabbedControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΛίσταΕντύπωνLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΛεπτομέριεςΕντύπωνLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΧρήμαLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 37)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AutoScroll = True
        Me.SplitContainer1.Panel1.Controls.Add(Me.ΠαραστατικάΠαράμετροιGridControl)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.LayoutControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1074, 533)
        Me.SplitContainer1.SplitterDistance = 432
        Me.SplitContainer1.TabIndex = 0
        '
        'ΠαραστατικάΠαράμετροιGridControl
        '
        Me.ΠαραστατικάΠαράμετροιGridControl.DataSource = Me.ΠαραστατικάΠαράμετροιBindingSource
        Me.ΠαραστατικάΠαράμετροιGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ΠαραστατικάΠαράμετροιGridControl.Location = New System.Drawing.Point(0, 0)
        Me.ΠαραστατικάΠαράμετροιGridControl.MainView = Me.GridViewΠαραστΠαραμ
        Me.ΠαραστατικάΠαράμετροιGridControl.Name = "ΠαραστατικάΠαράμετροιGridControl"
        Me.ΠαραστατικάΠαράμετροιGridControl.Size = New System.Drawing.Size(432, 533)
        Me.ΠαραστατικάΠαράμετροιGridControl.TabIndex = 0
        Me.ΠαραστατικάΠαράμετροιGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewΠαραστΠαραμ})
        '
        'ΠαραστατικάΠαράμετροιBindingSource
        '
        Me.ΠαραστατικάΠαράμετροιBindingSource.DataMember = "ΠαραστατικάΠαράμετροι"
        Me.ΠαραστατικάΠαράμετροιBindingSource.DataSource = Me.Evteno2DataSet
        '
        'Evteno2DataSet
        '
        Me.Evteno2DataSet.DataSetName = "evteno2DataSet"
        Me.Evteno2DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridViewΠαραστΠαραμ
        '
        Me.GridViewΠαραστΠαραμ.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colΚωδικός, Me.colΠεριγραφή, Me.colΕναλΠεριγραφή, Me.colΑυτόματηΑρίθμηση, Me.colΚωδικόςΑριθμητήGUID, Me.colΑνενεργό, Me.colΥποκατάστημαGUID, Me.colΕκτύπωση, Me.colΦόρμαΕκτύπωσης, Me.colΕκτυπωτής, Me.colΑντίγραφα, Me.colΟμάδαΠαραστατικώνGUID, Me.colΕπιρεάζειGUID, Me.colΣκοπόςΔιακίνησης, Me.colΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες, Me.colΔιαγραφήΕνδιάμεσου, Me.colΕκκρεμότητα, Me.colΚωδικόςΑριθμητήΑκυρωτικούGUID, Me.colΕκτύπωσηΣεΤαμειακή, Me.colΠελάτηςΛιανικήςGUID, Me.colΧρησημοποιείΤιμήΛιανικής, Me.colΑρχείοΤαμειακής, Me.colΦορητόΤερματικόGUID, Me.colΕίσπραξηGUID, Me.colΤρόποςΠληρωμήςΓιαΜετρητάGUID, Me.colΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID, Me.colΑΠΧ_GUID, Me.colΧρήσηΑπόPOS, Me.colΣυστήματος, Me.colΥπολογισμόςΑπόΤελικήΑξίαΓραμμής, Me.colΧρήσηΑπόPDAWiFi, Me.colΗμερολόγιοΛογιστικής, Me.colΛογαριασμόςΤαμείου, Me.colΜοντέλοΣύνδεσηςΓΛGUID, Me.colΣύνδεσηΜεΛογιστική, Me.colΕνεργοποίησηMarkup, Me.colΑποστολήSN, Me.colΠαραλαβήSN, Me.colΑναλώσειςSN, Me.colΔαπάνεςSN, Me.colΚΕΠΥΟ, Me.colΠαραστατικό2GUID, Me.colΕνδοδιακίνησηSN, Me.colΧρήσηΓιαΦορτωτικές, Me.colΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις, Me.colΧρήσηΓιαΣυνεργείοΑυτοκινήτων, Me.colΑυτοκίνητο, Me.colΧρήσηΓιαΗμερολόγιοΜεταφοράς, Me.colΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής, Me.colΑφοράΕκπτωση, Me.colΣεΠαραστατικόΕσωτερικήςΔιακίνησης, Me.colΣυνδεδεμένοςΚωδΠαραστGUID, Me.colΠεριορισμόςΕιδώνΛογΟμάδων, Me.colΚατηγορίαΣυναλλασσομένων, Me.colΑποκλειστικόςΥπολογιστήςΠουΤυπώνει, Me.colΚείμενο1, Me.colΚείμενο2, Me.colΚείμενο3, Me.colΚείμενο4, Me.colΚείμενο5, Me.colΔημιουργείΕξόφληση, Me.colΓΓΠΣΚωδικός, Me.colΓΓΠΣΣειράΘεώρησης, Me.colΓιαΠαραλαβήΑπόInternet, Me.colΣυντελεστήςΕσόδωνΕξόδων, Me.colΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού, Me.colΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής, Me.colΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, Me.colΤύποςΣυναλλαγής, Me.colΣΝΤαμειακήςΜηχανής, Me.colΠαραγωγήςΠαραλαβή, Me.colΠαραγωγήςΠαραγωγή, Me.colΠαραγωγήςΑνάλωση, Me.colΠαραγωγήςΑνάλωση2, Me.colΠεριγραφήΠαραστατικού, Me.colΜηΤιμολογημένα, Me.colΑνεκτέλεστεςΠαραγγελίες, Me.colΥποχρεωτικήΕμφάνισηΤρΠληρωμής, Me.colΧρήσηΣΔΑ, Me.colΧρήσηΣΔΕ, Me.colΠροειδοποίησηΓιαΊδιώτης, Me.colΠρόσημοΠόντων, Me.colΧρΛογαριασμόςGUID, Me.colΦόρμαΧρηματοοικονομικών, Me.colΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής})
        Me.GridViewΠαραστΠαραμ.GridControl = Me.ΠαραστατικάΠαράμετροιGridControl
        Me.GridViewΠαραστΠαραμ.Name = "GridViewΠαραστΠαραμ"
        Me.GridViewΠαραστΠαραμ.OptionsBehavior.Editable = False
        Me.GridViewΠαραστΠαραμ.OptionsDetail.EnableMasterViewMode = False
        Me.GridViewΠαραστΠαραμ.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewΠαραστΠαραμ.OptionsView.ShowAutoFilterRow = True
        Me.GridViewΠαραστΠαραμ.OptionsView.ShowGroupPanel = False
        Me.GridViewΠαραστΠαραμ.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colΚωδικός, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colΚωδικός
        '
        Me.colΚωδικός.FieldName = "Κωδικός"
        Me.colΚωδικός.Name = "colΚωδικός"
        Me.colΚωδικός.Visible = True
        Me.colΚωδικός.VisibleIndex = 0
        Me.colΚωδικός.Width = 169
        '
        'colΠεριγραφή
        '
        Me.colΠεριγραφή.FieldName = "Περιγραφή"
        Me.colΠεριγραφή.Name = "colΠεριγραφή"
        Me.colΠεριγραφή.Visible = True
        Me.colΠεριγραφή.VisibleIndex = 1
        Me.colΠεριγραφή.Width = 985
        '
        'colΕναλΠεριγραφή
        '
        Me.colΕναλΠεριγραφή.FieldName = "ΕναλΠεριγραφή"
        Me.colΕναλΠεριγραφή.Name = "colΕναλΠεριγραφή"
        '
        'colΑυτόματηΑρίθμηση
        '
        Me.colΑυτόματηΑρίθμηση.FieldName = "ΑυτόματηΑρίθμηση"
        Me.colΑυτόματηΑρίθμηση.Name = "colΑυτόματηΑρίθμηση"
        '
        'colΚωδικόςΑριθμητήGUID
        '
        Me.colΚωδικόςΑριθμητήGUID.FieldName = "ΚωδικόςΑριθμητήGUID"
        Me.colΚωδικόςΑριθμητήGUID.Name = "colΚωδικόςΑριθμητήGUID"
        '
        'colΑνενεργό
        '
        Me.colΑνενεργό.FieldName = "Ανενεργό"
        Me.colΑνενεργό.Name = "colΑνενεργό"
        Me.colΑνενεργό.Width = 260
        '
        'colΥποκατάστημαGUID
        '
        Me.colΥποκατάστημαGUID.FieldName = "ΥποκατάστημαGUID"
        Me.colΥποκατάστημαGUID.Name = "colΥποκατάστημαGUID"
        '
        'colΕκτύπωση
        '
        Me.colΕκτύπωση.FieldName = "Εκτύπωση"
        Me.colΕκτύπωση.Name = "colΕκτύπωση"
        '
        'colΦόρμαΕκτύπωσης
        '
        Me.colΦόρμαΕκτύπωσης.FieldName = "ΦόρμαΕκτύπωσης"
        Me.colΦόρμαΕκτύπωσης.Name = "colΦόρμαΕκτύπωσης"
        '
        'colΕκτυπωτής
        '
        Me.colΕκτυπωτής.FieldName = "Εκτυπωτής"
        Me.colΕκτυπωτής.Name = "colΕκτυπωτής"
        '
        'colΑντίγραφα
        '
        Me.colΑντίγραφα.FieldName = "Αντίγραφα"
        Me.colΑντίγραφα.Name = "colΑντίγραφα"
        '
        'colΟμάδαΠαραστατικώνGUID
        '
        Me.colΟμάδαΠαραστατικώνGUID.FieldName = "ΟμάδαΠαραστατικώνGUID"
        Me.colΟμάδαΠαραστατικώνGUID.Name = "colΟμάδαΠαραστατικώνGUID"
        '
        'colΕπιρεάζειGUID
        '
        Me.colΕπιρεάζειGUID.FieldName = "ΕπιρεάζειGUID"
        Me.colΕπιρεάζειGUID.Name = "colΕπιρεάζειGUID"
        '
        'colΣκοπόςΔιακίνησης
        '
        Me.colΣκοπόςΔιακίνησης.FieldName = "ΣκοπόςΔιακίνησης"
        Me.colΣκοπόςΔιακίνησης.Name = "colΣκοπόςΔιακίνησης"
        '
        'colΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες
        '
        Me.colΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες.FieldName = "ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες"
        Me.colΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες.Name = "colΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες"
        '
        'colΔιαγραφήΕνδιάμεσου
        '
        Me.colΔιαγραφήΕνδιάμεσου.FieldName = "ΔιαγραφήΕνδιάμεσου"
        Me.colΔιαγραφήΕνδιάμεσου.Name = "colΔιαγραφήΕνδιάμεσου"
        '
        'colΕκκρεμότητα
        '
        Me.colΕκκρεμότητα.FieldName = "Εκκρεμότητα"
        Me.colΕκκρεμότητα.Name = "colΕκκρεμότητα"
        '
        'colΚωδικόςΑριθμητήΑκυρωτικούGUID
        '
        Me.colΚωδικόςΑριθμητήΑκυρωτικούGUID.FieldName = "ΚωδικόςΑριθμητήΑκυρωτικούGUID"
        Me.colΚωδικόςΑριθμητήΑκυρωτικούGUID.Name = "colΚωδικόςΑριθμητήΑκυρωτικούGUID"
        '
        'colΕκτύπωσηΣεΤαμειακή
        '
        Me.colΕκτύπωσηΣεΤαμειακή.FieldName = "ΕκτύπωσηΣεΤαμειακή"
        Me.colΕκτύπωσηΣεΤαμειακή.Name = "colΕκτύπωσηΣεΤαμειακή"
        '
        'colΠελάτηςΛιανικήςGUID
        '
        Me.colΠελάτηςΛιανικήςGUID.FieldName = "ΠελάτηςΛιανικήςGUID"
        Me.colΠελάτηςΛιανικήςGUID.Name = "colΠελάτηςΛιανικήςGUID"
        '
        'colΧρησημοποιείΤιμήΛιανικής
        '
        Me.colΧρησημοποιείΤιμήΛιανικής.FieldName = "ΧρησημοποιείΤιμήΛιανικής"
        Me.colΧρησημοποιείΤιμήΛιανικής.Name = "colΧρησημοποιείΤιμήΛιανικής"
        '
        'colΑρχείοΤαμειακής
        '
        Me.colΑρχείοΤαμειακής.FieldName = "ΑρχείοΤαμειακής"
        Me.colΑρχείοΤαμειακής.Name = "colΑρχείοΤαμειακής"
        '
        'colΦορητόΤερματικόGUID
        '
        Me.colΦορητόΤερματικόGUID.FieldName = "ΦορητόΤερματικόGUID"
        Me.colΦορητόΤερματικόGUID.Name = "colΦορητόΤερματικόGUID"
        '
        'colΕίσπραξηGUID
        '
        Me.colΕίσπραξηGUID.FieldName = "ΕίσπραξηGUID"
        Me.colΕίσπραξηGUID.Name = "colΕίσπραξηGUID"
        '
        'colΤρόποςΠληρωμήςΓιαΜετρητάGUID
        '
        Me.colΤρόποςΠληρωμήςΓιαΜετρητάGUID.FieldName = "ΤρόποςΠληρωμήςΓιαΜετρητάGUID"
        Me.colΤρόποςΠληρωμήςΓιαΜετρητάGUID.Name = "colΤρόποςΠληρωμήςΓιαΜετρητάGUID"
        '
        'colΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID
        '
        Me.colΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID.FieldName = "ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID"
        Me.colΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID.Name = "colΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID"
        '
        'colΑΠΧ_GUID
        '
        Me.colΑΠΧ_GUID.FieldName = "ΑΠΧ_GUID"
        Me.colΑΠΧ_GUID.Name = "colΑΠΧ_GUID"
        '
        'colΧρήσηΑπόPOS
        '
        Me.colΧρήσηΑπόPOS.FieldName = "ΧρήσηΑπόPOS"
        Me.colΧρήσηΑπόPOS.Name = "colΧρήσηΑπόPOS"
        '
        'colΣυστήματος
        '
        Me.colΣυστήματος.FieldName = "Συστήματος"
        Me.colΣυστήματος.Name = "colΣυστήματος"
        '
        'colΥπολογισμόςΑπόΤελικήΑξίαΓραμμής
        '
        Me.colΥπολογισμόςΑπόΤελικήΑξίαΓραμμής.FieldName = "ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής"
        Me.colΥπολογισμόςΑπόΤελικήΑξίαΓραμμής.Name = "colΥπολογισμόςΑπόΤελικήΑξίαΓραμμής"
        '
        'colΧρήσηΑπόPDAWiFi
        '
        Me.colΧρήσηΑπόPDAWiFi.FieldName = "ΧρήσηΑπόPDAWiFi"
        Me.colΧρήσηΑπόPDAWiFi.Name = "colΧρήσηΑπόPDAWiFi"
        '
        'colΗμερολόγιοΛογιστικής
        '
        Me.colΗμερολόγιοΛογιστικής.FieldName = "ΗμερολόγιοΛογιστικής"
        Me.colΗμερολόγιοΛογιστικής.Name = "colΗμερολόγιοΛογιστικής"
        '
        'colΛογαριασμόςΤαμείου
        '
        Me.colΛογαριασμόςΤαμείου.FieldName = "ΛογαριασμόςΤαμείου"
        Me.colΛογαριασμόςΤαμείου.Name = "colΛογαριασμόςΤαμείου"
        '
        'colΜοντέλοΣύνδεσηςΓΛGUID
        '
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.FieldName = "ΜοντέλοΣύνδεσηςΓΛGUID"
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.Name = "colΜοντέλοΣύνδεσηςΓΛGUID"
        '
        'colΣύνδεσηΜεΛογιστική
        '
        Me.colΣύνδεσηΜεΛογιστική.FieldName = "ΣύνδεσηΜεΛογιστική"
        Me.colΣύνδεσηΜεΛογιστική.Name = "colΣύνδεσηΜεΛογιστική"
        '
        'colΕνεργοποίησηMarkup
        '
        Me.colΕνεργοποίησηMarkup.FieldName = "ΕνεργοποίησηMarkup"
        Me.colΕνεργοποίησηMarkup.Name = "colΕνεργοποίησηMarkup"
        '
        'colΑποστολήSN
        '
        Me.colΑποστολήSN.FieldName = "ΑποστολήSN"
        Me.colΑποστολήSN.Name = "colΑποστολήSN"
        '
        'colΠαραλαβήSN
        '
        Me.colΠαραλαβήSN.FieldName = "ΠαραλαβήSN"
        Me.colΠαραλαβήSN.Name = "colΠαραλαβήSN"
        '
        'colΑναλώσειςSN
        '
        Me.colΑναλώσειςSN.FieldName = "ΑναλώσειςSN"
        Me.colΑναλώσειςSN.Name = "colΑναλώσειςSN"
        '
        'colΔαπάνεςSN
        '
        Me.colΔαπάνεςSN.FieldName = "ΔαπάνεςSN"
        Me.colΔαπάνεςSN.Name = "colΔαπάνεςSN"
        '
        'colΚΕΠΥΟ
        '
        Me.colΚΕΠΥΟ.FieldName = "ΚΕΠΥΟ"
        Me.colΚΕΠΥΟ.Name = "colΚΕΠΥΟ"
        '
        'colΠαραστατικό2GUID
        '
        Me.colΠαραστατικό2GUID.FieldName = "Παραστατικό2GUID"
        Me.colΠαραστατικό2GUID.Name = "colΠαραστατικό2GUID"
        '
        'colΕνδοδιακίνησηSN
        '
        Me.colΕνδοδιακίνησηSN.FieldName = "ΕνδοδιακίνησηSN"
        Me.colΕνδοδιακίνησηSN.Name = "colΕνδοδιακίνησηSN"
        '
        'colΧρήσηΓιαΦορτωτικές
        '
        Me.colΧρήσηΓιαΦορτωτικές.FieldName = "ΧρήσηΓιαΦορτωτικές"
        Me.colΧρήσηΓιαΦορτωτικές.Name = "colΧρήσηΓιαΦορτωτικές"
        '
        'colΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις
        '
        Me.colΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις.FieldName = "ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις"
        Me.colΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις.Name = "colΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις"
        '
        'colΧρήσηΓιαΣυνεργείοΑυτοκινήτων
        '
        Me.colΧρήσηΓιαΣυνεργείοΑυτοκινήτων.FieldName = "ΧρήσηΓιαΣυνεργείοΑυτοκινήτων"
        Me.colΧρήσηΓιαΣυνεργείοΑυτοκινήτων.Name = "colΧρήσηΓιαΣυνεργείοΑυτοκινήτων"
        '
        'colΑυτοκίνητο
        '
        Me.colΑυτοκίνητο.FieldName = "Αυτοκίνητο"
        Me.colΑυτοκίνητο.Name = "colΑυτοκίνητο"
        '
        'colΧρήσηΓιαΗμερολόγιοΜεταφοράς
        '
        Me.colΧρήσηΓιαΗμερολόγιοΜεταφοράς.FieldName = "ΧρήσηΓιαΗμερολόγιοΜεταφοράς"
        Me.colΧρήσηΓιαΗμερολόγιοΜεταφοράς.Name = "colΧρήσηΓιαΗμερολόγιοΜεταφοράς"
        '
        'colΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής
        '
        Me.colΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής.FieldName = "ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής"
        Me.colΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής.Name = "colΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής"
        '
        'colΑφοράΕκπτωση
        '
        Me.colΑφοράΕκπτωση.FieldName = "ΑφοράΕκπτωση"
        Me.colΑφοράΕκπτωση.Name = "colΑφοράΕκπτωση"
        '
        'colΣεΠαραστατικόΕσωτερικήςΔιακίνησης
        '
        Me.colΣεΠαραστατικόΕσωτερικήςΔιακίνησης.FieldName = "ΣεΠαραστατικόΕσωτερικήςΔιακίνησης"
        Me.colΣεΠαραστατικόΕσωτερικήςΔιακίνησης.Name = "colΣεΠαραστατικόΕσωτερικήςΔιακίνησης"
        '
        'colΣυνδεδεμένοςΚωδΠαραστGUID
        '
        Me.colΣυνδεδεμένοςΚωδΠαραστGUID.FieldName = "ΣυνδεδεμένοςΚωδΠαραστGUID"
        Me.colΣυνδεδεμένοςΚωδΠαραστGUID.Name = "colΣυνδεδεμένοςΚωδΠαραστGUID"
        '
        'colΠεριορισμόςΕιδώνΛογΟμάδων
        '
        Me.colΠεριορισμόςΕιδώνΛογΟμάδων.FieldName = "ΠεριορισμόςΕιδώνΛογΟμάδων"
        Me.colΠεριορισμόςΕιδώνΛογΟμάδων.Name = "colΠεριορισμόςΕιδώνΛογΟμάδων"
        '
        'colΚατηγορίαΣυναλλασσομένων
        '
        Me.colΚατηγορίαΣυναλλασσομένων.FieldName = "ΚατηγορίαΣυναλλασσομένων"
        Me.colΚατηγορίαΣυναλλασσομένων.Name = "colΚατηγορίαΣυναλλασσομένων"
        '
        'colΑποκλειστικόςΥπολογιστήςΠουΤυπώνει
        '
        Me.colΑποκλειστικόςΥπολογιστήςΠουΤυπώνει.FieldName = "ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει"
        Me.colΑποκλειστικόςΥπολογιστήςΠουΤυπώνει.Name = "colΑποκλειστικόςΥπολογιστήςΠουΤυπώνει"
        '
        'colΚείμενο1
        '
        Me.colΚείμενο1.FieldName = "Κείμενο1"
        Me.colΚείμενο1.Name = "colΚείμενο1"
        '
        'colΚείμενο2
        '
        Me.colΚείμενο2.FieldName = "Κείμενο2"
        Me.colΚείμενο2.Name = "colΚείμενο2"
        '
        'colΚείμενο3
        '
        Me.colΚείμενο3.FieldName = "Κείμενο3"
        Me.colΚείμενο3.Name = "colΚείμενο3"
        '
        'colΚείμενο4
        '
        Me.colΚείμενο4.FieldName = "Κείμενο4"
        Me.colΚείμενο4.Name = "colΚείμενο4"
        '
        'colΚείμενο5
        '
        Me.colΚείμενο5.FieldName = "Κείμενο5"
        Me.colΚείμενο5.Name = "colΚείμενο5"
        '
        'colΔημιουργείΕξόφληση
        '
        Me.colΔημιουργείΕξόφληση.FieldName = "ΔημιουργείΕξόφληση"
        Me.colΔημιουργείΕξόφληση.Name = "colΔημιουργείΕξόφληση"
        '
        'colΓΓΠΣΚωδικός
        '
        Me.colΓΓΠΣΚωδικός.FieldName = "ΓΓΠΣΚωδικός"
        Me.colΓΓΠΣΚωδικός.Name = "colΓΓΠΣΚωδικός"
        '
        'colΓΓΠΣΣειράΘεώρησης
        '
        Me.colΓΓΠΣΣειράΘεώρησης.FieldName = "ΓΓΠΣΣειράΘεώρησης"
        Me.colΓΓΠΣΣειράΘεώρησης.Name = "colΓΓΠΣΣειράΘεώρησης"
        '
        'colΓιαΠαραλαβήΑπόInternet
        '
        Me.colΓιαΠαραλαβήΑπόInternet.FieldName = "ΓιαΠαραλαβήΑπόInternet"
        Me.colΓιαΠαραλαβήΑπόInternet.Name = "colΓιαΠαραλαβήΑπόInternet"
        '
        'colΣυντελεστήςΕσόδωνΕξόδων
        '
        Me.colΣυντελεστήςΕσόδωνΕξόδων.FieldName = "ΣυντελεστήςΕσόδωνΕξόδων"
        Me.colΣυντελεστήςΕσόδωνΕξόδων.Name = "colΣυντελεστήςΕσόδωνΕξόδων"
        '
        'colΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού
        '
        Me.colΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού.FieldName = "ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού"
        Me.colΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού.Name = "colΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού"
        '
        'colΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής
        '
        Me.colΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής.FieldName = "ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής"
        Me.colΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής.Name = "colΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής"
        '
        'colΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις
        '
        Me.colΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις.FieldName = "ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις"
        Me.colΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις.Name = "colΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις"
        '
        'colΤύποςΣυναλλαγής
        '
        Me.colΤύποςΣυναλλαγής.FieldName = "ΤύποςΣυναλλαγής"
        Me.colΤύποςΣυναλλαγής.Name = "colΤύποςΣυναλλαγής"
        '
        'colΣΝΤαμειακήςΜηχανής
        '
        Me.colΣΝΤαμειακήςΜηχανής.FieldName = "ΣΝΤαμειακήςΜηχανής"
        Me.colΣΝΤαμειακήςΜηχανής.Name = "colΣΝΤαμειακήςΜηχανής"
        '
        'colΠαραγωγήςΠαραλαβή
        '
        Me.colΠαραγωγήςΠαραλαβή.FieldName = "ΠαραγωγήςΠαραλαβή"
        Me.colΠαραγωγήςΠαραλαβή.Name = "colΠαραγωγήςΠαραλαβή"
        '
        'colΠαραγωγήςΠαραγωγή
        '
        Me.colΠαραγωγήςΠαραγωγή.FieldName = "ΠαραγωγήςΠαραγωγή"
        Me.colΠαραγωγήςΠαραγωγή.Name = "colΠαραγωγήςΠαραγωγή"
        '
        'colΠαραγωγήςΑνάλωση
        '
        Me.colΠαραγωγήςΑνάλωση.FieldName = "ΠαραγωγήςΑνάλωση"
        Me.colΠαραγωγήςΑνάλωση.Name = "colΠαραγωγήςΑνάλωση"
        '
        'colΠαραγωγήςΑνάλωση2
        '
        Me.colΠαραγωγήςΑνάλωση2.FieldName = "ΠαραγωγήςΑνάλωση2"
        Me.colΠαραγωγήςΑνάλωση2.Name = "colΠαραγωγήςΑνάλωση2"
        '
        'colΠεριγραφήΠαραστατικού
        '
        Me.colΠεριγραφήΠαραστατικού.FieldName = "ΠεριγραφήΠαραστατικού"
        Me.colΠεριγραφήΠαραστατικού.Name = "colΠεριγραφήΠαραστατικού"
        '
        'colΜηΤιμολογημένα
        '
        Me.colΜηΤιμολογημένα.FieldName = "ΜηΤιμολογημένα"
        Me.colΜηΤιμολογημένα.Name = "colΜηΤιμολογημένα"
        '
        'colΑνεκτέλεστεςΠαραγγελίες
        '
        Me.colΑνεκτέλεστεςΠαραγγελίες.FieldName = "ΑνεκτέλεστεςΠαραγγελίες"
        Me.colΑνεκτέλεστεςΠαραγγελίες.Name = "colΑνεκτέλεστεςΠαραγγελίες"
        '
        'colΥποχρεωτικήΕμφάνισηΤρΠληρωμής
        '
        Me.colΥποχρεωτικήΕμφάνισηΤρΠληρωμής.FieldName = "ΥποχρεωτικήΕμφάνισηΤρΠληρωμής"
        Me.colΥποχρεωτικήΕμφάνισηΤρΠληρωμής.Name = "colΥποχρεωτικήΕμφάνισηΤρΠληρωμής"
        '
        'colΧρήσηΣΔΑ
        '
        Me.colΧρήσηΣΔΑ.FieldName = "ΧρήσηΣΔΑ"
        Me.colΧρήσηΣΔΑ.Name = "colΧρήσηΣΔΑ"
        '
        'colΧρήσηΣΔΕ
        '
        Me.colΧρήσηΣΔΕ.FieldName = "ΧρήσηΣΔΕ"
        Me.colΧρήσηΣΔΕ.Name = "colΧρήσηΣΔΕ"
        '
        'colΠροειδοποίησηΓιαΊδιώτης
        '
        Me.colΠροειδοποίησηΓιαΊδιώτης.FieldName = "ΠροειδοποίησηΓιαΊδιώτης"
        Me.colΠροειδοποίησηΓιαΊδιώτης.Name = "colΠροειδοποίησηΓιαΊδιώτης"
        '
        'colΠρόσημοΠόντων
        '
        Me.colΠρόσημοΠόντων.FieldName = "ΠρόσημοΠόντων"
        Me.colΠρόσημοΠόντων.Name = "colΠρόσημοΠόντων"
        '
        'colΧρΛογαριασμόςGUID
        '
        Me.colΧρΛογαριασμόςGUID.FieldName = "ΧρΛογαριασμόςGUID"
        Me.colΧρΛογαριασμόςGUID.Name = "colΧρΛογαριασμόςGUID"
        '
        'colΦόρμαΧρηματοοικονομικών
        '
        Me.colΦόρμαΧρηματοοικονομικών.FieldName = "ΦόρμαΧρηματοοικονομικών"
        Me.colΦόρμαΧρηματοοικονομικών.Name = "colΦόρμαΧρηματοοικονομικών"
        '
        'colΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής
        '
        Me.colΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής.FieldName = "ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής"
        Me.colΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής.Name = "colΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.ΦόρμαΧρηματοοικονομικώνLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.ΠαραστατικάΠαράμετροιGUIDTextEdit)
        Me.LayoutControl1.Controls.Add(Me.LastUpdateDateEdit)
        Me.LayoutControl1.Controls.Add(Me.IdTextEdit1)
        Me.LayoutControl1.Controls.Add(Me.ΧρήματαΚαταστάσειςLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.ΑΠΧ_GUIDLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.ΟμάδαΠαραστατικώνGUIDLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.Pdf_ΦάκελοςButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.ΠεριγραφήΕντύπουTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΝαΕκτυπωθείCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.ΕκτυπωτήςComboBoxEdit)
        Me.LayoutControl1.Controls.Add(Me.ΦόρμαΕκτύπωσηςComboBoxEdit)
        Me.LayoutControl1.Controls.Add(Me.ΣειράSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.ΑντίγραφοΛεκτικόTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΤίτλοςΑντιγράφουTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΚωδικόςΑριθμητήΑκυρωτικούGUIDLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.ΚωδικόςΑριθμητήGUIDLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.ΧρΛογαριασμόςGUIDLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.ΠαραστατικάΠαράμετροιΛεπτΕκτGridControl)
        Me.LayoutControl1.Controls.Add(Me.ΕκτύπωσηCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.ΧρησημοποιείΤιμήΛιανικήςCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.ΠελάτηςΛιανικήςGUIDLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.ΑυτόματηΑρίθμησηCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.ΣκοπόςΔιακίνησηςTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΕκκρεμότηταCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.ΕπιρεάζειGUIDLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.ΓΓΠΣΚωδικόςTextEdit)
        Me.LayoutControl1.Controls.Add(Me.BindingNavigator3)
        Me.LayoutControl1.Controls.Add(Me.BindingNavigator2)
        Me.LayoutControl1.Controls.Add(Me.ΕναλΠεριγραφήTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΑνενεργόCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.ΠεριγραφήTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ΚωδικόςTextEdit)
        Me.LayoutControl1.Controls.Add(Me.IdTextEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlGroup5, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem31})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
