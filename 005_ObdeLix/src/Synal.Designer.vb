<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synal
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
        Me.ΣυναλλασσόμενοιBindingSource = New System.Windows.Forms.BindingSource()
        Me.ΣυναλλασσόμενοιTableAdapter = New ObdeLix.evteno2DataSetTableAdapters.ΣυναλλασσόμενοιTableAdapter()
        Me.ΣυναλΚατηγορίεςBindingSource = New System.Windows.Forms.BindingSource()
        Me.ΣυναλΚατηγορίεςTableAdapter = New ObdeLix.evteno2DataSetTableAdapters.ΣυναλΚατηγορίεςTableAdapter()
        Me.ΣυναλλΟμάδαBindingSource = New System.Windows.Forms.BindingSource()
        Me.ΣυναλλΟμάδαTableAdapter = New ObdeLix.evteno2DataSetTableAdapters.ΣυναλλΟμάδαTableAdapter()
        Me.ΣυναλΚατΦΠΑBindingSource = New System.Windows.Forms.BindingSource()
        Me.ΣυναλΚατΦΠΑTableAdapter = New ObdeLix.evteno2DataSetTableAdapters.ΣυναλΚατΦΠΑTableAdapter()
        Me.ΤρόποιΠληρωμήςBindingSource = New System.Windows.Forms.BindingSource()
        Me.ΤρόποιΠληρωμήςTableAdapter = New ObdeLix.evteno2DataSetTableAdapters.ΤρόποιΠληρωμήςTableAdapter()
        Me.ΣυναλλασσόμενοιBindingNavigator = New System.Windows.Forms.BindingNavigator()
        Me.ΈξοδοςToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΑποθήκευσηToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΔιαγραφήToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ΚωδικόςTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΕναλΚωδικόςTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΕπωνυμίαTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΕπάγγελμαTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΑΦΜButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.ΔΟΥTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΔιεύθυνσηTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΠόληTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΤΚTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΝομόςTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΧώραTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΤηλέφωνοTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΤηλέφωναTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΚινητόΤηλTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FaxTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.emailTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.WebSiteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΥπεύθυνοςTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΚατηγορίαGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΣυναλλΟμάδαGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΟριοΠίστωσηςCalcEdit = New DevExpress.XtraEditors.CalcEdit()
        Me.ΥπόλοιποTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΛογαριασμόςΓενΛογΩςΠελάτηςTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΑνενεργόςCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ΊδιώτηςCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ΣχόλιαMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣυναλλασσόμενοιBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣυναλΚατηγορίεςBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣυναλλΟμάδαBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣυναλΚατΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΤρόποιΠληρωμήςBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣυναλλασσόμενοιBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ΣυναλλασσόμενοιBindingNavigator.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ΚωδικόςTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕναλΚωδικόςTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕπωνυμίαTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕπάγγελμαTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΦΜButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΔΟΥTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΔιεύθυνσηTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠόληTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΤΚTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΝομόςTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΧώραTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΤηλέφωνοTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΤηλέφωναTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΚινητόΤηλTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FaxTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emailTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebSiteTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΥπεύθυνοςTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΚατηγορίαGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣυναλλΟμάδαGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΟριοΠίστωσηςCalcEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΥπόλοιποTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΛογαριασμόςΓενΛογΩςΠελάτηςTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑνενεργόςCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΊδιώτηςCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣχόλιαMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Evteno2DataSet
        '
        Me.Evteno2DataSet.DataSetName = "evteno2DataSet"
        Me.Evteno2DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΣυναλλασσόμενοιBindingSource
        '
        Me.ΣυναλλασσόμενοιBindingSource.DataMember = "Συναλλασσόμενοι"
        Me.ΣυναλλασσόμενοιBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΣυναλλασσόμενοιTableAdapter
        '
        Me.ΣυναλλασσόμενοιTableAdapter.ClearBeforeFill = True
        '
        'ΣυναλΚατηγορίεςBindingSource
        '
        Me.ΣυναλΚατηγορίεςBindingSource.DataMember = "ΣυναλΚατηγορίες"
        Me.ΣυναλΚατηγορίεςBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΣυναλΚατηγορίεςTableAdapter
        '
        Me.ΣυναλΚατηγορίεςTableAdapter.ClearBeforeFill = True
        '
        'ΣυναλλΟμάδαBindingSource
        '
        Me.ΣυναλλΟμάδαBindingSource.DataMember = "ΣυναλλΟμάδα"
        Me.ΣυναλλΟμάδαBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΣυναλλΟμάδαTableAdapter
        '
        Me.ΣυναλλΟμάδαTableAdapter.ClearBeforeFill = True
        '
        'ΣυναλΚατΦΠΑBindingSource
        '
        Me.ΣυναλΚατΦΠΑBindingSource.DataMember = "ΣυναλΚατΦΠΑ"
        Me.ΣυναλΚατΦΠΑBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΣυναλΚατΦΠΑTableAdapter
        '
        Me.ΣυναλΚατΦΠΑTableAdapter.ClearBeforeFill = True
        '
        'ΤρόποιΠληρωμήςBindingSource
        '
        Me.ΤρόποιΠληρωμήςBindingSource.DataMember = "ΤρόποιΠληρωμής"
        Me.ΤρόποιΠληρωμήςBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΤρόποιΠληρωμήςTableAdapter
        '
        Me.ΤρόποιΠληρωμήςTableAdapter.ClearBeforeFill = True
        '
        'ΣυναλλασσόμενοιBindingNavigator
        '
        Me.ΣυναλλασσόμενοιBindingNavigator.AddNewItem = Nothing
        Me.ΣυναλλασσόμενοιBindingNavigator.CountItem = Nothing
        Me.ΣυναλλασσόμενοιBindingNavigator.DeleteItem = Nothing
        Me.ΣυναλλασσόμενοιBindingNavigator.BindingSource = Me.ΣυναλλασσόμενοιBindingSource
        Me.ΣυναλλασσόμενοιBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΈξοδοςToolStripButton, Me.ΑποθήκευσηToolStripButton, Me.ΔιαγραφήToolStripButton})
        Me.ΣυναλλασσόμενοιBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.ΣυναλλασσόμενοιBindingNavigator.MoveFirstItem = Nothing
        Me.ΣυναλλασσόμενοιBindingNavigator.MoveLastItem = Nothing
        Me.ΣυναλλασσόμενοιBindingNavigator.MoveNextItem = Nothing
        Me.ΣυναλλασσόμενοιBindingNavigator.MovePreviousItem = Nothing
        Me.ΣυναλλασσόμενοιBindingNavigator.Name = "ΣυναλλασσόμενοιBindingNavigator"
        Me.ΣυναλλασσόμενοιBindingNavigator.PositionItem = Nothing
        Me.ΣυναλλασσόμενοιBindingNavigator.Size = New System.Drawing.Size(784, 25)
        Me.ΣυναλλασσόμενοιBindingNavigator.TabIndex = 0
        Me.ΣυναλλασσόμενοιBindingNavigator.Text = "BindingNavigator1"
        '
        'ΈξοδοςToolStripButton
        '
        Me.ΈξοδοςToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΈξοδοςToolStripButton.Name = "ΈξοδοςToolStripButton"
        Me.ΈξοδοςToolStripButton.Size = New System.Drawing.Size(50, 22)
        Me.ΈξοδοςToolStripButton.Text = "Έξοδος"
        '
        'ΑποθήκευσηToolStripButton
        '
        Me.ΑποθήκευσηToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΑποθήκευσηToolStripButton.Name = "ΑποθήκευσηToolStripButton"
        Me.ΑποθήκευσηToolStripButton.Size = New System.Drawing.Size(80, 22)
        Me.ΑποθήκευσηToolStripButton.Text = "Αποθήκευση"
        '
        'ΔιαγραφήToolStripButton
        '
        Me.ΔιαγραφήToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΔιαγραφήToolStripButton.Name = "ΔιαγραφήToolStripButton"
        Me.ΔιαγραφήToolStripButton.Size = New System.Drawing.Size(65, 22)
        Me.ΔιαγραφήToolStripButton.Text = "Διαγραφή"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.ΚωδικόςTextEdit, Me.ΕναλΚωδικόςTextEdit, Me.ΕπωνυμίαTextEdit, Me.ΕπάγγελμαTextEdit, Me.ΑΦΜButtonEdit, Me.ΔΟΥTextEdit, Me.ΔιεύθυνσηTextEdit, Me.ΠόληTextEdit, Me.ΤΚTextEdit, Me.ΝομόςTextEdit, Me.ΧώραTextEdit, Me.ΤηλέφωνοTextEdit, Me.ΤηλέφωναTextEdit, Me.ΚινητόΤηλTextEdit, Me.FaxTextEdit, Me.emailTextEdit, Me.WebSiteTextEdit, Me.ΥπεύθυνοςTextEdit, Me.ΚατηγορίαGUIDLookUpEdit, Me.ΣυναλλΟμάδαGUIDLookUpEdit, Me.ΚατηγορίαΦΠΑGUIDLookUpEdit, Me.ΤρόποςΠληρωμήςGUIDLookUpEdit, Me.ΟριοΠίστωσηςCalcEdit, Me.ΥπόλοιποTextEdit, Me.ΛογαριασμόςΓενΛογΩςΠελάτηςTextEdit, Me.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςTextEdit, Me.ΑνενεργόςCheckEdit, Me.ΊδιώτηςCheckEdit, Me.ΣχόλιαMemoEdit})
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 25)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(784, 436)
        Me.LayoutControl1.TabIndex = 1
        '
        'ΚωδικόςTextEdit
        '
        Me.ΚωδικόςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "Κωδικός", True))
        Me.ΚωδικόςTextEdit.Location = New System.Drawing.Point(120, 2)
        Me.ΚωδικόςTextEdit.Name = "ΚωδικόςTextEdit"
        Me.ΚωδικόςTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΚωδικόςTextEdit.StyleController = Me.LayoutControl1
        Me.ΚωδικόςTextEdit.TabIndex = 2
        '
        'ΕναλΚωδικόςTextEdit
        '
        Me.ΕναλΚωδικόςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "ΕναλΚωδικός", True))
        Me.ΕναλΚωδικόςTextEdit.Location = New System.Drawing.Point(500, 2)
        Me.ΕναλΚωδικόςTextEdit.Name = "ΕναλΚωδικόςTextEdit"
        Me.ΕναλΚωδικόςTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΕναλΚωδικόςTextEdit.StyleController = Me.LayoutControl1
        Me.ΕναλΚωδικόςTextEdit.TabIndex = 3
        '
        'ΕπωνυμίαTextEdit
        '
        Me.ΕπωνυμίαTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "Επωνυμία", True))
        Me.ΕπωνυμίαTextEdit.Location = New System.Drawing.Point(120, 26)
        Me.ΕπωνυμίαTextEdit.Name = "ΕπωνυμίαTextEdit"
        Me.ΕπωνυμίαTextEdit.Size = New System.Drawing.Size(636, 20)
        Me.ΕπωνυμίαTextEdit.StyleController = Me.LayoutControl1
        Me.ΕπωνυμίαTextEdit.TabIndex = 4
        '
        'ΕπάγγελμαTextEdit
        '
        Me.ΕπάγγελμαTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "Επάγγελμα", True))
        Me.ΕπάγγελμαTextEdit.Location = New System.Drawing.Point(120, 50)
        Me.ΕπάγγελμαTextEdit.Name = "ΕπάγγελμαTextEdit"
        Me.ΕπάγγελμαTextEdit.Size = New System.Drawing.Size(636, 20)
        Me.ΕπάγγελμαTextEdit.StyleController = Me.LayoutControl1
        Me.ΕπάγγελμαTextEdit.TabIndex = 5
        '
        'ΑΦΜButtonEdit
        '
        Me.ΑΦΜButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "ΑΦΜ", True))
        Me.ΑΦΜButtonEdit.Location = New System.Drawing.Point(120, 74)
        Me.ΑΦΜButtonEdit.Name = "ΑΦΜButtonEdit"
        Me.ΑΦΜButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.ΑΦΜButtonEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΑΦΜButtonEdit.StyleController = Me.LayoutControl1
        Me.ΑΦΜButtonEdit.TabIndex = 6
        '
        'ΔΟΥTextEdit
        '
        Me.ΔΟΥTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "ΔΟΥ", True))
        Me.ΔΟΥTextEdit.Location = New System.Drawing.Point(500, 74)
        Me.ΔΟΥTextEdit.Name = "ΔΟΥTextEdit"
        Me.ΔΟΥTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΔΟΥTextEdit.StyleController = Me.LayoutControl1
        Me.ΔΟΥTextEdit.TabIndex = 7
        '
        'ΔιεύθυνσηTextEdit
        '
        Me.ΔιεύθυνσηTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "Διεύθυνση", True))
        Me.ΔιεύθυνσηTextEdit.Location = New System.Drawing.Point(120, 98)
        Me.ΔιεύθυνσηTextEdit.Name = "ΔιεύθυνσηTextEdit"
        Me.ΔιεύθυνσηTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΔιεύθυνσηTextEdit.StyleController = Me.LayoutControl1
        Me.ΔιεύθυνσηTextEdit.TabIndex = 8
        '
        'ΠόληTextEdit
        '
        Me.ΠόληTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "Πόλη", True))
        Me.ΠόληTextEdit.Location = New System.Drawing.Point(500, 98)
        Me.ΠόληTextEdit.Name = "ΠόληTextEdit"
        Me.ΠόληTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΠόληTextEdit.StyleController = Me.LayoutControl1
        Me.ΠόληTextEdit.TabIndex = 9
        '
        'ΤΚTextEdit
        '
        Me.ΤΚTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "ΤΚ", True))
        Me.ΤΚTextEdit.Location = New System.Drawing.Point(120, 122)
        Me.ΤΚTextEdit.Name = "ΤΚTextEdit"
        Me.ΤΚTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΤΚTextEdit.StyleController = Me.LayoutControl1
        Me.ΤΚTextEdit.TabIndex = 10
        '
        'ΝομόςTextEdit
        '
        Me.ΝομόςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "Νομός", True))
        Me.ΝομόςTextEdit.Location = New System.Drawing.Point(500, 122)
        Me.ΝομόςTextEdit.Name = "ΝομόςTextEdit"
        Me.ΝομόςTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΝομόςTextEdit.StyleController = Me.LayoutControl1
        Me.ΝομόςTextEdit.TabIndex = 11
        '
        'ΧώραTextEdit
        '
        Me.ΧώραTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "Χώρα", True))
        Me.ΧώραTextEdit.Location = New System.Drawing.Point(120, 146)
        Me.ΧώραTextEdit.Name = "ΧώραTextEdit"
        Me.ΧώραTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΧώραTextEdit.StyleController = Me.LayoutControl1
        Me.ΧώραTextEdit.TabIndex = 12
        '
        'ΤηλέφωνοTextEdit
        '
        Me.ΤηλέφωνοTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "Τηλέφωνο", True))
        Me.ΤηλέφωνοTextEdit.Location = New System.Drawing.Point(500, 146)
        Me.ΤηλέφωνοTextEdit.Name = "ΤηλέφωνοTextEdit"
        Me.ΤηλέφωνοTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΤηλέφωνοTextEdit.StyleController = Me.LayoutControl1
        Me.ΤηλέφωνοTextEdit.TabIndex = 13
        '
        'ΤηλέφωναTextEdit
        '
        Me.ΤηλέφωναTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "Τηλέφωνα", True))
        Me.ΤηλέφωναTextEdit.Location = New System.Drawing.Point(120, 170)
        Me.ΤηλέφωναTextEdit.Name = "ΤηλέφωναTextEdit"
        Me.ΤηλέφωναTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΤηλέφωναTextEdit.StyleController = Me.LayoutControl1
        Me.ΤηλέφωναTextEdit.TabIndex = 14
        '
        'ΚινητόΤηλTextEdit
        '
        Me.ΚινητόΤηλTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "ΚινητόΤηλ", True))
        Me.ΚινητόΤηλTextEdit.Location = New System.Drawing.Point(500, 170)
        Me.ΚινητόΤηλTextEdit.Name = "ΚινητόΤηλTextEdit"
        Me.ΚινητόΤηλTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΚινητόΤηλTextEdit.StyleController = Me.LayoutControl1
        Me.ΚινητόΤηλTextEdit.TabIndex = 15
        '
        'FaxTextEdit
        '
        Me.FaxTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "Fax", True))
        Me.FaxTextEdit.Location = New System.Drawing.Point(120, 194)
        Me.FaxTextEdit.Name = "FaxTextEdit"
        Me.FaxTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.FaxTextEdit.StyleController = Me.LayoutControl1
        Me.FaxTextEdit.TabIndex = 16
        '
        'emailTextEdit
        '
        Me.emailTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "email", True))
        Me.emailTextEdit.Location = New System.Drawing.Point(500, 194)
        Me.emailTextEdit.Name = "emailTextEdit"
        Me.emailTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.emailTextEdit.StyleController = Me.LayoutControl1
        Me.emailTextEdit.TabIndex = 17
        '
        'WebSiteTextEdit
        '
        Me.WebSiteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "WebSite", True))
        Me.WebSiteTextEdit.Location = New System.Drawing.Point(120, 218)
        Me.WebSiteTextEdit.Name = "WebSiteTextEdit"
        Me.WebSiteTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.WebSiteTextEdit.StyleController = Me.LayoutControl1
        Me.WebSiteTextEdit.TabIndex = 18
        '
        'ΥπεύθυνοςTextEdit
        '
        Me.ΥπεύθυνοςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "Υπεύθυνος", True))
        Me.ΥπεύθυνοςTextEdit.Location = New System.Drawing.Point(500, 218)
        Me.ΥπεύθυνοςTextEdit.Name = "ΥπεύθυνοςTextEdit"
        Me.ΥπεύθυνοςTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΥπεύθυνοςTextEdit.StyleController = Me.LayoutControl1
        Me.ΥπεύθυνοςTextEdit.TabIndex = 19
        '
        'ΚατηγορίαGUIDLookUpEdit
        '
        Me.ΚατηγορίαGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "ΚατηγορίαGUID", True))
        Me.ΚατηγορίαGUIDLookUpEdit.Location = New System.Drawing.Point(120, 242)
        Me.ΚατηγορίαGUIDLookUpEdit.Name = "ΚατηγορίαGUIDLookUpEdit"
        Me.ΚατηγορίαGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΚατηγορίαGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 56, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.ΚατηγορίαGUIDLookUpEdit.Properties.DataSource = Me.ΣυναλΚατηγορίεςBindingSource
        Me.ΚατηγορίαGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΚατηγορίαGUIDLookUpEdit.Properties.NullText = ""
        Me.ΚατηγορίαGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΚατηγορίαGUIDLookUpEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΚατηγορίαGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΚατηγορίαGUIDLookUpEdit.TabIndex = 20
        '
        'ΣυναλλΟμάδαGUIDLookUpEdit
        '
        Me.ΣυναλλΟμάδαGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "ΣυναλλΟμάδαGUID", True))
        Me.ΣυναλλΟμάδαGUIDLookUpEdit.Location = New System.Drawing.Point(500, 242)
        Me.ΣυναλλΟμάδαGUIDLookUpEdit.Name = "ΣυναλλΟμάδαGUIDLookUpEdit"
        Me.ΣυναλλΟμάδαGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΣυναλλΟμάδαGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 56, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.ΣυναλλΟμάδαGUIDLookUpEdit.Properties.DataSource = Me.ΣυναλλΟμάδαBindingSource
        Me.ΣυναλλΟμάδαGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΣυναλλΟμάδαGUIDLookUpEdit.Properties.NullText = ""
        Me.ΣυναλλΟμάδαGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΣυναλλΟμάδαGUIDLookUpEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΣυναλλΟμάδαGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΣυναλλΟμάδαGUIDLookUpEdit.TabIndex = 21
        '
        'ΚατηγορίαΦΠΑGUIDLookUpEdit
        '
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "ΚατηγορίαΦΠΑGUID", True))
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Location = New System.Drawing.Point(120, 266)
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Name = "ΚατηγορίαΦΠΑGUIDLookUpEdit"
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 56, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Properties.DataSource = Me.ΣυναλΚατΦΠΑBindingSource
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Properties.NullText = ""
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.TabIndex = 22
        '
        'ΤρόποςΠληρωμήςGUIDLookUpEdit
        '
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "ΤρόποςΠληρωμήςGUID", True))
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Location = New System.Drawing.Point(500, 266)
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Name = "ΤρόποςΠληρωμήςGUIDLookUpEdit"
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 56, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Properties.DataSource = Me.ΤρόποιΠληρωμήςBindingSource
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Properties.NullText = ""
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.TabIndex = 23
        '
        'ΟριοΠίστωσηςCalcEdit
        '
        Me.ΟριοΠίστωσηςCalcEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "ΟριοΠίστωσης", True))
        Me.ΟριοΠίστωσηςCalcEdit.Location = New System.Drawing.Point(120, 290)
        Me.ΟριοΠίστωσηςCalcEdit.Name = "ΟριοΠίστωσηςCalcEdit"
        Me.ΟριοΠίστωσηςCalcEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.ΟριοΠίστωσηςCalcEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ΟριοΠίστωσηςCalcEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΟριοΠίστωσηςCalcEdit.StyleController = Me.LayoutControl1
        Me.ΟριοΠίστωσηςCalcEdit.TabIndex = 24
        '
        'ΥπόλοιποTextEdit
        '
        Me.ΥπόλοιποTextEdit.Location = New System.Drawing.Point(500, 290)
        Me.ΥπόλοιποTextEdit.Name = "ΥπόλοιποTextEdit"
        Me.ΥπόλοιποTextEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.ΥπόλοιποTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ΥπόλοιποTextEdit.Properties.ReadOnly = True
        Me.ΥπόλοιποTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΥπόλοιποTextEdit.StyleController = Me.LayoutControl1
        Me.ΥπόλοιποTextEdit.TabIndex = 25
        '
        'ΛογαριασμόςΓενΛογΩςΠελάτηςTextEdit
        '
        Me.ΛογαριασμόςΓενΛογΩςΠελάτηςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "ΛογαριασμόςΓενΛογΩςΠελάτης", True))
        Me.ΛογαριασμόςΓενΛογΩςΠελάτηςTextEdit.Location = New System.Drawing.Point(120, 314)
        Me.ΛογαριασμόςΓενΛογΩςΠελάτηςTextEdit.Name = "ΛογαριασμόςΓενΛογΩςΠελάτηςTextEdit"
        Me.ΛογαριασμόςΓενΛογΩςΠελάτηςTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΛογαριασμόςΓενΛογΩςΠελάτηςTextEdit.StyleController = Me.LayoutControl1
        Me.ΛογαριασμόςΓενΛογΩςΠελάτηςTextEdit.TabIndex = 26
        '
        'ΛογαριασμόςΓενΛογΩςΠρομηθευτήςTextEdit
        '
        Me.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "ΛογαριασμόςΓενΛογΩςΠρομηθευτής", True))
        Me.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςTextEdit.Location = New System.Drawing.Point(500, 314)
        Me.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςTextEdit.Name = "ΛογαριασμόςΓενΛογΩςΠρομηθευτήςTextEdit"
        Me.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςTextEdit.StyleController = Me.LayoutControl1
        Me.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςTextEdit.TabIndex = 27
        '
        'ΑνενεργόςCheckEdit
        '
        Me.ΑνενεργόςCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "Ανενεργός", True))
        Me.ΑνενεργόςCheckEdit.Location = New System.Drawing.Point(120, 338)
        Me.ΑνενεργόςCheckEdit.Name = "ΑνενεργόςCheckEdit"
        Me.ΑνενεργόςCheckEdit.Properties.Caption = ""
        Me.ΑνενεργόςCheckEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΑνενεργόςCheckEdit.StyleController = Me.LayoutControl1
        Me.ΑνενεργόςCheckEdit.TabIndex = 28
        '
        'ΊδιώτηςCheckEdit
        '
        Me.ΊδιώτηςCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "Ίδιώτης", True))
        Me.ΊδιώτηςCheckEdit.Location = New System.Drawing.Point(500, 338)
        Me.ΊδιώτηςCheckEdit.Name = "ΊδιώτηςCheckEdit"
        Me.ΊδιώτηςCheckEdit.Properties.Caption = ""
        Me.ΊδιώτηςCheckEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΊδιώτηςCheckEdit.StyleController = Me.LayoutControl1
        Me.ΊδιώτηςCheckEdit.TabIndex = 29
        '
        'ΣχόλιαMemoEdit
        '
        Me.ΣχόλιαMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυναλλασσόμενοιBindingSource, "Σχόλια", True))
        Me.ΣχόλιαMemoEdit.Location = New System.Drawing.Point(120, 362)
        Me.ΣχόλιαMemoEdit.Name = "ΣχόλιαMemoEdit"
        Me.ΣχόλιαMemoEdit.Size = New System.Drawing.Size(636, 68)
        Me.ΣχόλιαMemoEdit.StyleController = Me.LayoutControl1
        Me.ΣχόλιαMemoEdit.TabIndex = 30
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 436)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ΚωδικόςTextEdit
        Me.LayoutControlItem1.CustomizationFormText = "Κωδικός"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem1.Text = "Κωδικός"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ΕναλΚωδικόςTextEdit
        Me.LayoutControlItem2.CustomizationFormText = "Εναλλακτικός κωδικός"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(380, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem2.Text = "Εναλλακτικός κωδικός"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ΕπωνυμίαTextEdit
        Me.LayoutControlItem3.CustomizationFormText = "Επωνυμία"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(760, 24)
        Me.LayoutControlItem3.Text = "Επωνυμία"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ΕπάγγελμαTextEdit
        Me.LayoutControlItem4.CustomizationFormText = "Επάγγελμα"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(760, 24)
        Me.LayoutControlItem4.Text = "Επάγγελμα"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ΑΦΜButtonEdit
        Me.LayoutControlItem5.CustomizationFormText = "ΑΦΜ"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem5.Text = "ΑΦΜ"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ΔΟΥTextEdit
        Me.LayoutControlItem6.CustomizationFormText = "ΔΟΥ"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(380, 72)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem6.Text = "ΔΟΥ"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.ΔιεύθυνσηTextEdit
        Me.LayoutControlItem7.CustomizationFormText = "Διεύθυνση"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem7.Text = "Διεύθυνση"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ΠόληTextEdit
        Me.LayoutControlItem8.CustomizationFormText = "Πόλη"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(380, 96)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem8.Text = "Πόλη"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.ΤΚTextEdit
        Me.LayoutControlItem9.CustomizationFormText = "ΤΚ"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem9.Text = "ΤΚ"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.ΝομόςTextEdit
        Me.LayoutControlItem10.CustomizationFormText = "Νομός"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(380, 120)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem10.Text = "Νομός"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.ΧώραTextEdit
        Me.LayoutControlItem11.CustomizationFormText = "Χώρα"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem11.Text = "Χώρα"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.ΤηλέφωνοTextEdit
        Me.LayoutControlItem12.CustomizationFormText = "Τηλέφωνο"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(380, 144)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem12.Text = "Τηλέφωνο"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.ΤηλέφωναTextEdit
        Me.LayoutControlItem13.CustomizationFormText = "Τηλέφωνα"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem13.Text = "Τηλέφωνα"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.ΚινητόΤηλTextEdit
        Me.LayoutControlItem14.CustomizationFormText = "Κινητό"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(380, 168)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem14.Text = "Κινητό"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.FaxTextEdit
        Me.LayoutControlItem15.CustomizationFormText = "Fax"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem15.Text = "Fax"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.emailTextEdit
        Me.LayoutControlItem16.CustomizationFormText = "e-mail"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(380, 192)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem16.Text = "e-mail"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.WebSiteTextEdit
        Me.LayoutControlItem17.CustomizationFormText = "Web site"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem17.Text = "Web site"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.ΥπεύθυνοςTextEdit
        Me.LayoutControlItem18.CustomizationFormText = "Υπεύθυνος"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(380, 216)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem18.Text = "Υπεύθυνος"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.ΚατηγορίαGUIDLookUpEdit
        Me.LayoutControlItem19.CustomizationFormText = "Κατηγορία"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem19.Text = "Κατηγορία"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.ΣυναλλΟμάδαGUIDLookUpEdit
        Me.LayoutControlItem20.CustomizationFormText = "Ομάδα"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(380, 240)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem20.Text = "Ομάδα"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.ΚατηγορίαΦΠΑGUIDLookUpEdit
        Me.LayoutControlItem21.CustomizationFormText = "Κατηγορία ΦΠΑ"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem21.Text = "Κατηγορία ΦΠΑ"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.ΤρόποςΠληρωμήςGUIDLookUpEdit
        Me.LayoutControlItem22.CustomizationFormText = "Τρόπος πληρωμής"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(380, 264)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem22.Text = "Τρόπος πληρωμής"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.ΟριοΠίστωσηςCalcEdit
        Me.LayoutControlItem23.CustomizationFormText = "Όριο πίστωσης"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 288)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem23.Text = "Όριο πίστωσης"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.ΥπόλοιποTextEdit
        Me.LayoutControlItem24.CustomizationFormText = "Υπόλοιπο"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(380, 288)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem24.Text = "Υπόλοιπο"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.ΛογαριασμόςΓενΛογΩςΠελάτηςTextEdit
        Me.LayoutControlItem25.CustomizationFormText = "Λογαριασμός πελάτη"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 312)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem25.Text = "Λογαριασμός πελάτη"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςTextEdit
        Me.LayoutControlItem26.CustomizationFormText = "Λογαριασμός προμηθευτή"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(380, 312)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem26.Text = "Λογαριασμός προμηθευτή"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.ΑνενεργόςCheckEdit
        Me.LayoutControlItem27.CustomizationFormText = "Ανενεργός"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 336)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem27.Text = "Ανενεργός"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.ΊδιώτηςCheckEdit
        Me.LayoutControlItem28.CustomizationFormText = "Ιδιώτης"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(380, 336)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem28.Text = "Ιδιώτης"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.ΣχόλιαMemoEdit
        Me.LayoutControlItem29.CustomizationFormText = "Σχόλια"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 360)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(760, 72)
        Me.LayoutControlItem29.Text = "Σχόλια"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(110, 13)
        '
        'Synal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 461)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.ΣυναλλασσόμενοιBindingNavigator)
        Me.KeyPreview = True
        Me.Name = "Synal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Συναλλασσόμενος"
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλλασσόμενοιBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλΚατηγορίεςBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλλΟμάδαBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλΚατΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤρόποιΠληρωμήςBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλλασσόμενοιBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ΣυναλλασσόμενοιBindingNavigator.ResumeLayout(False)
        Me.ΣυναλλασσόμενοιBindingNavigator.PerformLayout()
        CType(Me.ΚωδικόςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕναλΚωδικόςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕπωνυμίαTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕπάγγελμαTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΦΜButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΔΟΥTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΔιεύθυνσηTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠόληTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤΚTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΝομόςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΧώραTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤηλέφωνοTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤηλέφωναTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚινητόΤηλTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaxTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebSiteTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΥπεύθυνοςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚατηγορίαGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλλΟμάδαGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚατηγορίαΦΠΑGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤρόποςΠληρωμήςGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΟριοΠίστωσηςCalcEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΥπόλοιποTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΛογαριασμόςΓενΛογΩςΠελάτηςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑνενεργόςCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΊδιώτηςCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣχόλιαMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Evteno2DataSet As ObdeLix.evteno2DataSet
    Friend WithEvents ΣυναλλασσόμενοιBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΣυναλλασσόμενοιTableAdapter As ObdeLix.evteno2DataSetTableAdapters.ΣυναλλασσόμενοιTableAdapter
    Friend WithEvents ΣυναλΚατηγορίεςBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΣυναλΚατηγορίεςTableAdapter As ObdeLix.evteno2DataSetTableAdapters.ΣυναλΚατηγορίεςTableAdapter
    Friend WithEvents ΣυναλλΟμάδαBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΣυναλλΟμάδαTableAdapter As ObdeLix.evteno2DataSetTableAdapters.ΣυναλλΟμάδαTableAdapter
    Friend WithEvents ΣυναλΚατΦΠΑBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΣυναλΚατΦΠΑTableAdapter As ObdeLix.evteno2DataSetTableAdapters.ΣυναλΚατΦΠΑTableAdapter
    Friend WithEvents ΤρόποιΠληρωμήςBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΤρόποιΠληρωμήςTableAdapter As ObdeLix.evteno2DataSetTableAdapters.ΤρόποιΠληρωμήςTableAdapter
    Friend WithEvents ΣυναλλασσόμενοιBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents ΈξοδοςToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΑποθήκευσηToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΔιαγραφήToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ΚωδικόςTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΕναλΚωδικόςTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΕπωνυμίαTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΕπάγγελμαTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΑΦΜButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ΔΟΥTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΔιεύθυνσηTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΠόληTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΤΚTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΝομόςTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΧώραTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΤηλέφωνοTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΤηλέφωναTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΚινητόΤηλTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FaxTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents emailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WebSiteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΥπεύθυνοςTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΚατηγορίαGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ΣυναλλΟμάδαGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ΚατηγορίαΦΠΑGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ΤρόποςΠληρωμήςGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ΟριοΠίστωσηςCalcEdit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents ΥπόλοιποTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΛογαριασμόςΓενΛογΩςΠελάτηςTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΛογαριασμόςΓενΛογΩςΠρομηθευτήςTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΑνενεργόςCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ΊδιώτηςCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ΣχόλιαMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
End Class
