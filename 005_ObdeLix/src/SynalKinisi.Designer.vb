<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SynalKinisi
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
        Me.Evteno2DataSet = New ObdeLix.evteno2DataSet()
        Me.ΚίνησηBindingSource = New System.Windows.Forms.BindingSource()
        Me.ΚίνησηTableAdapter = New ObdeLix.evteno2DataSetTableAdapters.ΚίνησηTableAdapter()
        Me.ΣυναλλΕίδηBindingSource = New System.Windows.Forms.BindingSource()
        Me.ΣυναλλΕίδηTableAdapter = New ObdeLix.evteno2DataSetTableAdapters.ΣυναλλΕίδηTableAdapter()
        Me.ΣυναλλασσόμενοιQueriesTableAdapter = New ObdeLix.evteno2DataSetTableAdapters.ΣυναλλασσόμενοιQueriesTableAdapter()
        Me.ΚίνησηBindingNavigator = New System.Windows.Forms.BindingNavigator()
        Me.ΈξοδοςToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΑνανέωσηToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ΑπόDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ΈωςDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ΠροηγούμενοΥπόλοιποTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.ΚινήσειςXtraTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ΕίδηXtraTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ΚίνησηGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΣυναλλασσόμενοςGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΗμερομηνία_Παραστατικού = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠαραστατικό = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑριθμός = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠεριγραφή_κίνησης = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑιτιολογία = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΧρέωση = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠίστωση = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠροοδευτικό_υπόλοιπο = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΔιεύθυνσηΠαράδοσης = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ΣυναλλΕίδηGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚωδικός = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠεριγραφή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠοσότητα = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑξία = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΚίνησηBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣυναλλΕίδηBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΚίνησηBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ΚίνησηBindingNavigator.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ΑπόDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΈωςDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠροηγούμενοΥπόλοιποTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.ΚινήσειςXtraTabPage.SuspendLayout()
        Me.ΕίδηXtraTabPage.SuspendLayout()
        CType(Me.ΚίνησηGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣυναλλΕίδηGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Evteno2DataSet
        '
        Me.Evteno2DataSet.DataSetName = "evteno2DataSet"
        Me.Evteno2DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΚίνησηBindingSource
        '
        Me.ΚίνησηBindingSource.DataMember = "Κίνηση"
        Me.ΚίνησηBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΚίνησηTableAdapter
        '
        Me.ΚίνησηTableAdapter.ClearBeforeFill = True
        '
        'ΣυναλλΕίδηBindingSource
        '
        Me.ΣυναλλΕίδηBindingSource.DataMember = "ΣυναλλΕίδη"
        Me.ΣυναλλΕίδηBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΣυναλλΕίδηTableAdapter
        '
        Me.ΣυναλλΕίδηTableAdapter.ClearBeforeFill = True
        '
        'ΣυναλλασσόμενοιQueriesTableAdapter
        '
        Me.ΣυναλλασσόμενοιQueriesTableAdapter.ClearBeforeFill = True
        '
        'ΚίνησηBindingNavigator
        '
        Me.ΚίνησηBindingNavigator.AddNewItem = Nothing
        Me.ΚίνησηBindingNavigator.CountItem = Nothing
        Me.ΚίνησηBindingNavigator.DeleteItem = Nothing
        Me.ΚίνησηBindingNavigator.BindingSource = Me.ΚίνησηBindingSource
        Me.ΚίνησηBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΈξοδοςToolStripButton, Me.ΑνανέωσηToolStripButton})
        Me.ΚίνησηBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.ΚίνησηBindingNavigator.MoveFirstItem = Nothing
        Me.ΚίνησηBindingNavigator.MoveLastItem = Nothing
        Me.ΚίνησηBindingNavigator.MoveNextItem = Nothing
        Me.ΚίνησηBindingNavigator.MovePreviousItem = Nothing
        Me.ΚίνησηBindingNavigator.Name = "ΚίνησηBindingNavigator"
        Me.ΚίνησηBindingNavigator.PositionItem = Nothing
        Me.ΚίνησηBindingNavigator.Size = New System.Drawing.Size(984, 25)
        Me.ΚίνησηBindingNavigator.TabIndex = 0
        Me.ΚίνησηBindingNavigator.Text = "BindingNavigator1"
        '
        'ΈξοδοςToolStripButton
        '
        Me.ΈξοδοςToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΈξοδοςToolStripButton.Name = "ΈξοδοςToolStripButton"
        Me.ΈξοδοςToolStripButton.Size = New System.Drawing.Size(50, 22)
        Me.ΈξοδοςToolStripButton.Text = "Έξοδος"
        '
        'ΑνανέωσηToolStripButton
        '
        Me.ΑνανέωσηToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΑνανέωσηToolStripButton.Name = "ΑνανέωσηToolStripButton"
        Me.ΑνανέωσηToolStripButton.Size = New System.Drawing.Size(70, 22)
        Me.ΑνανέωσηToolStripButton.Text = "Ανανέωση"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.ΑπόDateEdit, Me.ΈωςDateEdit, Me.ΠροηγούμενοΥπόλοιποTextEdit})
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 25)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(984, 28)
        Me.LayoutControl1.TabIndex = 1
        '
        'ΑπόDateEdit
        '
        Me.ΑπόDateEdit.EditValue = Nothing
        Me.ΑπόDateEdit.Location = New System.Drawing.Point(40, 4)
        Me.ΑπόDateEdit.Name = "ΑπόDateEdit"
        Me.ΑπόDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΑπόDateEdit.Size = New System.Drawing.Size(156, 20)
        Me.ΑπόDateEdit.StyleController = Me.LayoutControl1
        Me.ΑπόDateEdit.TabIndex = 1
        '
        'ΈωςDateEdit
        '
        Me.ΈωςDateEdit.EditValue = Nothing
        Me.ΈωςDateEdit.Location = New System.Drawing.Point(240, 4)
        Me.ΈωςDateEdit.Name = "ΈωςDateEdit"
        Me.ΈωςDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΈωςDateEdit.Size = New System.Drawing.Size(156, 20)
        Me.ΈωςDateEdit.StyleController = Me.LayoutControl1
        Me.ΈωςDateEdit.TabIndex = 2
        '
        'ΠροηγούμενοΥπόλοιποTextEdit
        '
        Me.ΠροηγούμενοΥπόλοιποTextEdit.EditValue = Nothing
        Me.ΠροηγούμενοΥπόλοιποTextEdit.Location = New System.Drawing.Point(530, 4)
        Me.ΠροηγούμενοΥπόλοιποTextEdit.Name = "ΠροηγούμενοΥπόλοιποTextEdit"
        Me.ΠροηγούμενοΥπόλοιποTextEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.ΠροηγούμενοΥπόλοιποTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ΠροηγούμενοΥπόλοιποTextEdit.Properties.ReadOnly = True
        Me.ΠροηγούμενοΥπόλοιποTextEdit.Size = New System.Drawing.Size(150, 20)
        Me.ΠροηγούμενοΥπόλοιποTextEdit.StyleController = Me.LayoutControl1
        Me.ΠροηγούμενοΥπόλοιποTextEdit.TabIndex = 3
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(984, 28)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ΑπόDateEdit
        Me.LayoutControlItem1.CustomizationFormText = "Από"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(200, 28)
        Me.LayoutControlItem1.Text = "Από"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(30, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ΈωςDateEdit
        Me.LayoutControlItem2.CustomizationFormText = "Έως"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(200, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(200, 28)
        Me.LayoutControlItem2.Text = "Έως"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(30, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ΠροηγούμενοΥπόλοιποTextEdit
        Me.LayoutControlItem3.CustomizationFormText = "Προηγούμενο υπόλοιπο"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(400, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(284, 28)
        Me.LayoutControlItem3.Text = "Προηγούμενο υπόλοιπο"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(120, 13)
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 53)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.ΚινήσειςXtraTabPage
        Me.XtraTabControl1.Size = New System.Drawing.Size(984, 408)
        Me.XtraTabControl1.TabIndex = 2
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.ΚινήσειςXtraTabPage, Me.ΕίδηXtraTabPage})
        '
        'ΚινήσειςXtraTabPage
        '
        Me.ΚινήσειςXtraTabPage.Controls.Add(Me.ΚίνησηGridControl)
        Me.ΚινήσειςXtraTabPage.Name = "ΚινήσειςXtraTabPage"
        Me.ΚινήσειςXtraTabPage.Size = New System.Drawing.Size(978, 380)
        Me.ΚινήσειςXtraTabPage.Text = "Κινήσεις"
        '
        'ΕίδηXtraTabPage
        '
        Me.ΕίδηXtraTabPage.Controls.Add(Me.ΣυναλλΕίδηGridControl)
        Me.ΕίδηXtraTabPage.Name = "ΕίδηXtraTabPage"
        Me.ΕίδηXtraTabPage.Size = New System.Drawing.Size(978, 380)
        Me.ΕίδηXtraTabPage.Text = "Είδη"
        '
        'ΚίνησηGridControl
        '
        Me.ΚίνησηGridControl.DataSource = Me.ΚίνησηBindingSource
        Me.ΚίνησηGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ΚίνησηGridControl.Location = New System.Drawing.Point(0, 0)
        Me.ΚίνησηGridControl.MainView = Me.GridView1
        Me.ΚίνησηGridControl.Name = "ΚίνησηGridControl"
        Me.ΚίνησηGridControl.Size = New System.Drawing.Size(978, 380)
        Me.ΚίνησηGridControl.TabIndex = 0
        Me.ΚίνησηGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colΣυναλλασσόμενοςGUID, Me.colΗμερομηνία_Παραστατικού, Me.colΠαραστατικό, Me.colΑριθμός, Me.colΠεριγραφή_κίνησης, Me.colΑιτιολογία, Me.colΧρέωση, Me.colΠίστωση, Me.colΠροοδευτικό_υπόλοιπο, Me.colΔιεύθυνσηΠαράδοσης, Me.colAA})
        Me.GridView1.GridControl = Me.ΚίνησηGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colΣυναλλασσόμενοςGUID
        '
        Me.colΣυναλλασσόμενοςGUID.FieldName = "ΣυναλλασσόμενοςGUID"
        Me.colΣυναλλασσόμενοςGUID.Name = "colΣυναλλασσόμενοςGUID"
        '
        'colΗμερομηνία_Παραστατικού
        '
        Me.colΗμερομηνία_Παραστατικού.Caption = "Ημερομηνία"
        Me.colΗμερομηνία_Παραστατικού.FieldName = "Ημερομηνία Παραστατικού"
        Me.colΗμερομηνία_Παραστατικού.Name = "colΗμερομηνία_Παραστατικού"
        Me.colΗμερομηνία_Παραστατικού.Visible = True
        Me.colΗμερομηνία_Παραστατικού.VisibleIndex = 0
        Me.colΗμερομηνία_Παραστατικού.Width = 80
        '
        'colΠαραστατικό
        '
        Me.colΠαραστατικό.FieldName = "Παραστατικό"
        Me.colΠαραστατικό.Name = "colΠαραστατικό"
        Me.colΠαραστατικό.Visible = True
        Me.colΠαραστατικό.VisibleIndex = 1
        Me.colΠαραστατικό.Width = 80
        '
        'colΑριθμός
        '
        Me.colΑριθμός.FieldName = "Αριθμός"
        Me.colΑριθμός.Name = "colΑριθμός"
        Me.colΑριθμός.Visible = True
        Me.colΑριθμός.VisibleIndex = 2
        Me.colΑριθμός.Width = 70
        '
        'colΠεριγραφή_κίνησης
        '
        Me.colΠεριγραφή_κίνησης.Caption = "Περιγραφή"
        Me.colΠεριγραφή_κίνησης.FieldName = "Περιγραφή κίνησης"
        Me.colΠεριγραφή_κίνησης.Name = "colΠεριγραφή_κίνησης"
        Me.colΠεριγραφή_κίνησης.Visible = True
        Me.colΠεριγραφή_κίνησης.VisibleIndex = 3
        Me.colΠεριγραφή_κίνησης.Width = 160
        '
        'colΑιτιολογία
        '
        Me.colΑιτιολογία.FieldName = "Αιτιολογία"
        Me.colΑιτιολογία.Name = "colΑιτιολογία"
        Me.colΑιτιολογία.Visible = True
        Me.colΑιτιολογία.VisibleIndex = 4
        Me.colΑιτιολογία.Width = 200
        '
        'colΧρέωση
        '
        Me.colΧρέωση.FieldName = "Χρέωση"
        Me.colΧρέωση.Name = "colΧρέωση"
        Me.colΧρέωση.Visible = True
        Me.colΧρέωση.VisibleIndex = 5
        Me.colΧρέωση.Width = 80
        '
        'colΠίστωση
        '
        Me.colΠίστωση.FieldName = "Πίστωση"
        Me.colΠίστωση.Name = "colΠίστωση"
        Me.colΠίστωση.Visible = True
        Me.colΠίστωση.VisibleIndex = 6
        Me.colΠίστωση.Width = 80
        '
        'colΠροοδευτικό_υπόλοιπο
        '
        Me.colΠροοδευτικό_υπόλοιπο.Caption = "Υπόλοιπο"
        Me.colΠροοδευτικό_υπόλοιπο.FieldName = "Προοδευτικό υπόλοιπο"
        Me.colΠροοδευτικό_υπόλοιπο.Name = "colΠροοδευτικό_υπόλοιπο"
        Me.colΠροοδευτικό_υπόλοιπο.Visible = True
        Me.colΠροοδευτικό_υπόλοιπο.VisibleIndex = 7
        Me.colΠροοδευτικό_υπόλοιπο.Width = 90
        '
        'colΔιεύθυνσηΠαράδοσης
        '
        Me.colΔιεύθυνσηΠαράδοσης.Caption = "Διεύθυνση παράδοσης"
        Me.colΔιεύθυνσηΠαράδοσης.FieldName = "ΔιεύθυνσηΠαράδοσης"
        Me.colΔιεύθυνσηΠαράδοσης.Name = "colΔιεύθυνσηΠαράδοσης"
        '
        'colAA
        '
        Me.colAA.FieldName = "AA"
        Me.colAA.Name = "colAA"
        '
        'ΣυναλλΕίδηGridControl
        '
        Me.ΣυναλλΕίδηGridControl.DataSource = Me.ΣυναλλΕίδηBindingSource
        Me.ΣυναλλΕίδηGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ΣυναλλΕίδηGridControl.Location = New System.Drawing.Point(0, 0)
        Me.ΣυναλλΕίδηGridControl.MainView = Me.GridView2
        Me.ΣυναλλΕίδηGridControl.Name = "ΣυναλλΕίδηGridControl"
        Me.ΣυναλλΕίδηGridControl.Size = New System.Drawing.Size(978, 380)
        Me.ΣυναλλΕίδηGridControl.TabIndex = 0
        Me.ΣυναλλΕίδηGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid1, Me.colΚωδικός, Me.colΠεριγραφή, Me.colΠοσότητα, Me.colΑξία})
        Me.GridView2.GridControl = Me.ΣυναλλΕίδηGridControl
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'colid1
        '
        Me.colid1.FieldName = "id"
        Me.colid1.Name = "colid1"
        '
        'colΚωδικός
        '
        Me.colΚωδικός.FieldName = "Κωδικός"
        Me.colΚωδικός.Name = "colΚωδικός"
        Me.colΚωδικός.Visible = True
        Me.colΚωδικός.VisibleIndex = 0
        Me.colΚωδικός.Width = 100
        '
        'colΠεριγραφή
        '
        Me.colΠεριγραφή.FieldName = "Περιγραφή"
        Me.colΠεριγραφή.Name = "colΠεριγραφή"
        Me.colΠεριγραφή.Visible = True
        Me.colΠεριγραφή.VisibleIndex = 1
        Me.colΠεριγραφή.Width = 300
        '
        'colΠοσότητα
        '
        Me.colΠοσότητα.FieldName = "Ποσότητα"
        Me.colΠοσότητα.Name = "colΠοσότητα"
        Me.colΠοσότητα.Visible = True
        Me.colΠοσότητα.VisibleIndex = 2
        Me.colΠοσότητα.Width = 90
        '
        'colΑξία
        '
        Me.colΑξία.FieldName = "Αξία"
        Me.colΑξία.Name = "colΑξία"
        Me.colΑξία.Visible = True
        Me.colΑξία.VisibleIndex = 3
        Me.colΑξία.Width = 90
        '
        'SynalKinisi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 461)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.ΚίνησηBindingNavigator)
        Me.KeyPreview = True
        Me.Name = "SynalKinisi"
        Me.Text = "Καρτέλα συναλλασσόμενου"
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚίνησηBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλλΕίδηBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚίνησηBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ΚίνησηBindingNavigator.ResumeLayout(False)
        Me.ΚίνησηBindingNavigator.PerformLayout()
        CType(Me.ΑπόDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΈωςDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠροηγούμενοΥπόλοιποTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ΚίνησηGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλλΕίδηGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ΚινήσειςXtraTabPage.ResumeLayout(False)
        Me.ΕίδηXtraTabPage.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Evteno2DataSet As ObdeLix.evteno2DataSet
    Friend WithEvents ΚίνησηBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΚίνησηTableAdapter As ObdeLix.evteno2DataSetTableAdapters.ΚίνησηTableAdapter
    Friend WithEvents ΣυναλλΕίδηBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΣυναλλΕίδηTableAdapter As ObdeLix.evteno2DataSetTableAdapters.ΣυναλλΕίδηTableAdapter
    Friend WithEvents ΣυναλλασσόμενοιQueriesTableAdapter As ObdeLix.evteno2DataSetTableAdapters.ΣυναλλασσόμενοιQueriesTableAdapter
    Friend WithEvents ΚίνησηBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents ΈξοδοςToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΑνανέωσηToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ΑπόDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ΈωςDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ΠροηγούμενοΥπόλοιποTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents ΚινήσειςXtraTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ΕίδηXtraTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ΚίνησηGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ΣυναλλΕίδηGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΣυναλλασσόμενοςGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΗμερομηνία_Παραστατικού As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠαραστατικό As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑριθμός As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠεριγραφή_κίνησης As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑιτιολογία As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΧρέωση As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠίστωση As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠροοδευτικό_υπόλοιπο As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΔιεύθυνσηΠαράδοσης As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colid1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΚωδικός As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠεριγραφή As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠοσότητα As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑξία As DevExpress.XtraGrid.Columns.GridColumn
End Class
