<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EidosKinisi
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
        Me.Evteno2DataSet = New TortaVex.Evteno2DataSet()
        Me.ΕίδηΚίνησηBindingSource = New System.Windows.Forms.BindingSource()
        Me.ΕίδηΚίνησηTableAdapter = New TortaVex.Evteno2DataSetTableAdapters.ΕίδηΚίνησηTableAdapter()
        Me.ΕίδηΚίνησηBindingNavigator = New System.Windows.Forms.BindingNavigator()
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
        Me.ΕίδηΚίνησηGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠαραστατικούGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕίδουςGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚωδικόςΕίδους = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠεριγραφήΕίδους = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΗμερομηνίαΠαραστατικού = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚωδικόςΠαραστατικού = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠεριγραφή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠαραστατικό = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑριθμός = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕπωνυμία = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑΦΜ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠαραλήπτης = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑΦΜΠαραλήπτη = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠαρτίδα = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΛήξηΠαρτίδας = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΧρέωσηΠοσότητα = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠίστωσηΠοσότητα = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠοοδευτικόΥπόλοιπο = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΓραμμήςΠοσότητα = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΤιμή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΓραμμήςΑξία = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕπιρεάζειΚτήσεις = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηΚίνησηBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηΚίνησηBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ΕίδηΚίνησηBindingNavigator.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ΑπόDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΈωςDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠροηγούμενοΥπόλοιποTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηΚίνησηGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Evteno2DataSet
        '
        Me.Evteno2DataSet.DataSetName = "Evteno2DataSet"
        Me.Evteno2DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΕίδηΚίνησηBindingSource
        '
        Me.ΕίδηΚίνησηBindingSource.DataMember = "ΕίδηΚίνηση"
        Me.ΕίδηΚίνησηBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΕίδηΚίνησηTableAdapter
        '
        Me.ΕίδηΚίνησηTableAdapter.ClearBeforeFill = True
        '
        'ΕίδηΚίνησηBindingNavigator
        '
        Me.ΕίδηΚίνησηBindingNavigator.AddNewItem = Nothing
        Me.ΕίδηΚίνησηBindingNavigator.CountItem = Nothing
        Me.ΕίδηΚίνησηBindingNavigator.DeleteItem = Nothing
        Me.ΕίδηΚίνησηBindingNavigator.BindingSource = Me.ΕίδηΚίνησηBindingSource
        Me.ΕίδηΚίνησηBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΈξοδοςToolStripButton, Me.ΑνανέωσηToolStripButton})
        Me.ΕίδηΚίνησηBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.ΕίδηΚίνησηBindingNavigator.MoveFirstItem = Nothing
        Me.ΕίδηΚίνησηBindingNavigator.MoveLastItem = Nothing
        Me.ΕίδηΚίνησηBindingNavigator.MoveNextItem = Nothing
        Me.ΕίδηΚίνησηBindingNavigator.MovePreviousItem = Nothing
        Me.ΕίδηΚίνησηBindingNavigator.Name = "ΕίδηΚίνησηBindingNavigator"
        Me.ΕίδηΚίνησηBindingNavigator.PositionItem = Nothing
        Me.ΕίδηΚίνησηBindingNavigator.Size = New System.Drawing.Size(984, 25)
        Me.ΕίδηΚίνησηBindingNavigator.TabIndex = 0
        Me.ΕίδηΚίνησηBindingNavigator.Text = "BindingNavigator1"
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
        'ΕίδηΚίνησηGridControl
        '
        Me.ΕίδηΚίνησηGridControl.DataSource = Me.ΕίδηΚίνησηBindingSource
        Me.ΕίδηΚίνησηGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ΕίδηΚίνησηGridControl.Location = New System.Drawing.Point(0, 53)
        Me.ΕίδηΚίνησηGridControl.MainView = Me.GridView1
        Me.ΕίδηΚίνησηGridControl.Name = "ΕίδηΚίνησηGridControl"
        Me.ΕίδηΚίνησηGridControl.Size = New System.Drawing.Size(984, 408)
        Me.ΕίδηΚίνησηGridControl.TabIndex = 2
        Me.ΕίδηΚίνησηGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colΠαραστατικούGUID, Me.colΕίδουςGUID, Me.colΚωδικόςΕίδους, Me.colΠεριγραφήΕίδους, Me.colΗμερομηνίαΠαραστατικού, Me.colΚωδικόςΠαραστατικού, Me.colΠεριγραφή, Me.colΠαραστατικό, Me.colΑριθμός, Me.colΕπωνυμία, Me.colΑΦΜ, Me.colΠαραλήπτης, Me.colΑΦΜΠαραλήπτη, Me.colΠαρτίδα, Me.colΛήξηΠαρτίδας, Me.colΧρέωσηΠοσότητα, Me.colΠίστωσηΠοσότητα, Me.colΠοοδευτικόΥπόλοιπο, Me.colΓραμμήςΠοσότητα, Me.colΤιμή, Me.colΓραμμήςΑξία, Me.colΕπιρεάζειΚτήσεις})
        Me.GridView1.GridControl = Me.ΕίδηΚίνησηGridControl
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
        'colΠαραστατικούGUID
        '
        Me.colΠαραστατικούGUID.FieldName = "ΠαραστατικούGUID"
        Me.colΠαραστατικούGUID.Name = "colΠαραστατικούGUID"
        '
        'colΕίδουςGUID
        '
        Me.colΕίδουςGUID.FieldName = "ΕίδουςGUID"
        Me.colΕίδουςGUID.Name = "colΕίδουςGUID"
        '
        'colΚωδικόςΕίδους
        '
        Me.colΚωδικόςΕίδους.Caption = "Κωδικός είδους"
        Me.colΚωδικόςΕίδους.FieldName = "ΚωδικόςΕίδους"
        Me.colΚωδικόςΕίδους.Name = "colΚωδικόςΕίδους"
        '
        'colΠεριγραφήΕίδους
        '
        Me.colΠεριγραφήΕίδους.Caption = "Περιγραφή είδους"
        Me.colΠεριγραφήΕίδους.FieldName = "ΠεριγραφήΕίδους"
        Me.colΠεριγραφήΕίδους.Name = "colΠεριγραφήΕίδους"
        '
        'colΗμερομηνίαΠαραστατικού
        '
        Me.colΗμερομηνίαΠαραστατικού.Caption = "Ημερομηνία"
        Me.colΗμερομηνίαΠαραστατικού.FieldName = "ΗμερομηνίαΠαραστατικού"
        Me.colΗμερομηνίαΠαραστατικού.Name = "colΗμερομηνίαΠαραστατικού"
        Me.colΗμερομηνίαΠαραστατικού.Visible = True
        Me.colΗμερομηνίαΠαραστατικού.VisibleIndex = 0
        Me.colΗμερομηνίαΠαραστατικού.Width = 80
        '
        'colΚωδικόςΠαραστατικού
        '
        Me.colΚωδικόςΠαραστατικού.Caption = "Κωδικός παραστατικού"
        Me.colΚωδικόςΠαραστατικού.FieldName = "ΚωδικόςΠαραστατικού"
        Me.colΚωδικόςΠαραστατικού.Name = "colΚωδικόςΠαραστατικού"
        '
        'colΠεριγραφή
        '
        Me.colΠεριγραφή.Caption = "Κίνηση"
        Me.colΠεριγραφή.FieldName = "Περιγραφή"
        Me.colΠεριγραφή.Name = "colΠεριγραφή"
        Me.colΠεριγραφή.Visible = True
        Me.colΠεριγραφή.VisibleIndex = 1
        Me.colΠεριγραφή.Width = 140
        '
        'colΠαραστατικό
        '
        Me.colΠαραστατικό.FieldName = "Παραστατικό"
        Me.colΠαραστατικό.Name = "colΠαραστατικό"
        Me.colΠαραστατικό.Visible = True
        Me.colΠαραστατικό.VisibleIndex = 2
        Me.colΠαραστατικό.Width = 70
        '
        'colΑριθμός
        '
        Me.colΑριθμός.FieldName = "Αριθμός"
        Me.colΑριθμός.Name = "colΑριθμός"
        Me.colΑριθμός.Visible = True
        Me.colΑριθμός.VisibleIndex = 3
        Me.colΑριθμός.Width = 60
        '
        'colΕπωνυμία
        '
        Me.colΕπωνυμία.FieldName = "Επωνυμία"
        Me.colΕπωνυμία.Name = "colΕπωνυμία"
        Me.colΕπωνυμία.Visible = True
        Me.colΕπωνυμία.VisibleIndex = 4
        Me.colΕπωνυμία.Width = 170
        '
        'colΑΦΜ
        '
        Me.colΑΦΜ.FieldName = "ΑΦΜ"
        Me.colΑΦΜ.Name = "colΑΦΜ"
        Me.colΑΦΜ.Visible = True
        Me.colΑΦΜ.VisibleIndex = 5
        Me.colΑΦΜ.Width = 80
        '
        'colΠαραλήπτης
        '
        Me.colΠαραλήπτης.FieldName = "Παραλήπτης"
        Me.colΠαραλήπτης.Name = "colΠαραλήπτης"
        '
        'colΑΦΜΠαραλήπτη
        '
        Me.colΑΦΜΠαραλήπτη.Caption = "ΑΦΜ παραλήπτη"
        Me.colΑΦΜΠαραλήπτη.FieldName = "ΑΦΜΠαραλήπτη"
        Me.colΑΦΜΠαραλήπτη.Name = "colΑΦΜΠαραλήπτη"
        '
        'colΠαρτίδα
        '
        Me.colΠαρτίδα.FieldName = "Παρτίδα"
        Me.colΠαρτίδα.Name = "colΠαρτίδα"
        '
        'colΛήξηΠαρτίδας
        '
        Me.colΛήξηΠαρτίδας.Caption = "Λήξη παρτίδας"
        Me.colΛήξηΠαρτίδας.FieldName = "ΛήξηΠαρτίδας"
        Me.colΛήξηΠαρτίδας.Name = "colΛήξηΠαρτίδας"
        '
        'colΧρέωσηΠοσότητα
        '
        Me.colΧρέωσηΠοσότητα.Caption = "Χρέωση"
        Me.colΧρέωσηΠοσότητα.FieldName = "ΧρέωσηΠοσότητα"
        Me.colΧρέωσηΠοσότητα.Name = "colΧρέωσηΠοσότητα"
        Me.colΧρέωσηΠοσότητα.Visible = True
        Me.colΧρέωσηΠοσότητα.VisibleIndex = 6
        Me.colΧρέωσηΠοσότητα.Width = 70
        '
        'colΠίστωσηΠοσότητα
        '
        Me.colΠίστωσηΠοσότητα.Caption = "Πίστωση"
        Me.colΠίστωσηΠοσότητα.FieldName = "ΠίστωσηΠοσότητα"
        Me.colΠίστωσηΠοσότητα.Name = "colΠίστωσηΠοσότητα"
        Me.colΠίστωσηΠοσότητα.Visible = True
        Me.colΠίστωσηΠοσότητα.VisibleIndex = 7
        Me.colΠίστωσηΠοσότητα.Width = 70
        '
        'colΠοοδευτικόΥπόλοιπο
        '
        Me.colΠοοδευτικόΥπόλοιπο.Caption = "Υπόλοιπο"
        Me.colΠοοδευτικόΥπόλοιπο.FieldName = "ΠοοδευτικόΥπόλοιπο"
        Me.colΠοοδευτικόΥπόλοιπο.Name = "colΠοοδευτικόΥπόλοιπο"
        Me.colΠοοδευτικόΥπόλοιπο.Visible = True
        Me.colΠοοδευτικόΥπόλοιπο.VisibleIndex = 8
        Me.colΠοοδευτικόΥπόλοιπο.Width = 80
        '
        'colΓραμμήςΠοσότητα
        '
        Me.colΓραμμήςΠοσότητα.Caption = "Ποσότητα"
        Me.colΓραμμήςΠοσότητα.FieldName = "ΓραμμήςΠοσότητα"
        Me.colΓραμμήςΠοσότητα.Name = "colΓραμμήςΠοσότητα"
        '
        'colΤιμή
        '
        Me.colΤιμή.FieldName = "Τιμή"
        Me.colΤιμή.Name = "colΤιμή"
        Me.colΤιμή.Visible = True
        Me.colΤιμή.VisibleIndex = 9
        Me.colΤιμή.Width = 70
        '
        'colΓραμμήςΑξία
        '
        Me.colΓραμμήςΑξία.Caption = "Αξία"
        Me.colΓραμμήςΑξία.FieldName = "ΓραμμήςΑξία"
        Me.colΓραμμήςΑξία.Name = "colΓραμμήςΑξία"
        Me.colΓραμμήςΑξία.Visible = True
        Me.colΓραμμήςΑξία.VisibleIndex = 10
        Me.colΓραμμήςΑξία.Width = 80
        '
        'colΕπιρεάζειΚτήσεις
        '
        Me.colΕπιρεάζειΚτήσεις.Caption = "Επηρεάζει κτήσεις"
        Me.colΕπιρεάζειΚτήσεις.FieldName = "ΕπιρεάζειΚτήσεις"
        Me.colΕπιρεάζειΚτήσεις.Name = "colΕπιρεάζειΚτήσεις"
        '
        'EidosKinisi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 461)
        Me.Controls.Add(Me.ΕίδηΚίνησηGridControl)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.ΕίδηΚίνησηBindingNavigator)
        Me.KeyPreview = True
        Me.Name = "EidosKinisi"
        Me.Text = "Κίνηση είδους"
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηΚίνησηBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηΚίνησηBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ΕίδηΚίνησηBindingNavigator.ResumeLayout(False)
        Me.ΕίδηΚίνησηBindingNavigator.PerformLayout()
        CType(Me.ΑπόDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΈωςDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠροηγούμενοΥπόλοιποTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ΕίδηΚίνησηGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Evteno2DataSet As TortaVex.Evteno2DataSet
    Friend WithEvents ΕίδηΚίνησηBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΕίδηΚίνησηTableAdapter As TortaVex.Evteno2DataSetTableAdapters.ΕίδηΚίνησηTableAdapter
    Friend WithEvents ΕίδηΚίνησηBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents ΈξοδοςToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΑνανέωσηToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ΑπόDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ΈωςDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ΠροηγούμενοΥπόλοιποTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ΕίδηΚίνησηGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠαραστατικούGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΕίδουςGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΚωδικόςΕίδους As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠεριγραφήΕίδους As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΗμερομηνίαΠαραστατικού As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΚωδικόςΠαραστατικού As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠεριγραφή As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠαραστατικό As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑριθμός As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΕπωνυμία As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΦΜ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠαραλήπτης As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΦΜΠαραλήπτη As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠαρτίδα As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΛήξηΠαρτίδας As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΧρέωσηΠοσότητα As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠίστωσηΠοσότητα As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠοοδευτικόΥπόλοιπο As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΓραμμήςΠοσότητα As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΤιμή As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΓραμμήςΑξία As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΕπιρεάζειΚτήσεις As DevExpress.XtraGrid.Columns.GridColumn
End Class
