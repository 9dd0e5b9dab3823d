<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Eidos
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
        Me.ΕίδηBindingSource = New System.Windows.Forms.BindingSource()
        Me.ΕίδηTableAdapter = New TortaVex.Evteno2DataSetTableAdapters.ΕίδηTableAdapter()
        Me.ΕίδηΚατηγορίεςBindingSource = New System.Windows.Forms.BindingSource()
        Me.ΕίδηΚατηγορίεςTableAdapter = New TortaVex.Evteno2DataSetTableAdapters.ΕίδηΚατηγορίεςTableAdapter()
        Me.ΕίδηΜονΜέτρBindingSource = New System.Windows.Forms.BindingSource()
        Me.ΕίδηΜονΜέτρTableAdapter = New TortaVex.Evteno2DataSetTableAdapters.ΕίδηΜονΜέτρTableAdapter()
        Me.ΕίδηΚλάσηΦΠΑBindingSource = New System.Windows.Forms.BindingSource()
        Me.ΕίδηΚλάσηΦΠΑTableAdapter = New TortaVex.Evteno2DataSetTableAdapters.ΕίδηΚλάσηΦΠΑTableAdapter()
        Me.TableAdapterManager = New TortaVex.Evteno2DataSetTableAdapters.TableAdapterManager()
        Me.ΕίδηBindingNavigator = New System.Windows.Forms.BindingNavigator()
        Me.ΈξοδοςToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΑποθήκευσηToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΔιαγραφήToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.BarcodesToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΚωδικοποίησηΠρομηθευτώνToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ΚωδικόςTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΕναλλακτικόςΚωδικόςTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΠεριγραφήTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΑλληΠεριγραφήTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΠεριγραφήΞενηTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΚατηγορίαGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΘέσηTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΜονάδαΜέτρησηςGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΚλάσηΦΠΑGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΤιμήΑγοράςΧρήστηCalcEdit = New DevExpress.XtraEditors.CalcEdit()
        Me.ΠοσοστόΦΠΑTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΤιμήΠώλησηςΧCalcEdit = New DevExpress.XtraEditors.CalcEdit()
        Me.ΤιμήΠώλησηςΛCalcEdit = New DevExpress.XtraEditors.CalcEdit()
        Me.ΜαρκάπCalcEdit = New DevExpress.XtraEditors.CalcEdit()
        Me.ΑνενεργόCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ΕλάχιστηΠοσότηταCalcEdit = New DevExpress.XtraEditors.CalcEdit()
        Me.ΕπιθυμητήΠοσότηταCalcEdit = New DevExpress.XtraEditors.CalcEdit()
        Me.ΥπόλοιποTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΔιαθέσιμοTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΔεσμευμένοTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΑναμενόμενοTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΣχόλιοMemoEdit = New DevExpress.XtraEditors.MemoEdit()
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
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηΚατηγορίεςBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηΜονΜέτρBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηΚλάσηΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ΕίδηBindingNavigator.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ΚωδικόςTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕναλλακτικόςΚωδικόςTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠεριγραφήTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑλληΠεριγραφήTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠεριγραφήΞενηTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΚατηγορίαGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΘέσηTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΜονάδαΜέτρησηςGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΚλάσηΦΠΑGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΤιμήΑγοράςΧρήστηCalcEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠοσοστόΦΠΑTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΤιμήΠώλησηςΧCalcEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΤιμήΠώλησηςΛCalcEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΜαρκάπCalcEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑνενεργόCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕλάχιστηΠοσότηταCalcEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕπιθυμητήΠοσότηταCalcEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΥπόλοιποTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΔιαθέσιμοTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΔεσμευμένοTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑναμενόμενοTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣχόλιοMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SuspendLayout()
        '
        'Evteno2DataSet
        '
        Me.Evteno2DataSet.DataSetName = "Evteno2DataSet"
        Me.Evteno2DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΕίδηBindingSource
        '
        Me.ΕίδηBindingSource.DataMember = "Είδη"
        Me.ΕίδηBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΕίδηTableAdapter
        '
        Me.ΕίδηTableAdapter.ClearBeforeFill = True
        '
        'ΕίδηΚατηγορίεςBindingSource
        '
        Me.ΕίδηΚατηγορίεςBindingSource.DataMember = "ΕίδηΚατηγορίες"
        Me.ΕίδηΚατηγορίεςBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΕίδηΚατηγορίεςTableAdapter
        '
        Me.ΕίδηΚατηγορίεςTableAdapter.ClearBeforeFill = True
        '
        'ΕίδηΜονΜέτρBindingSource
        '
        Me.ΕίδηΜονΜέτρBindingSource.DataMember = "ΕίδηΜονΜέτρ"
        Me.ΕίδηΜονΜέτρBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΕίδηΜονΜέτρTableAdapter
        '
        Me.ΕίδηΜονΜέτρTableAdapter.ClearBeforeFill = True
        '
        'ΕίδηΚλάσηΦΠΑBindingSource
        '
        Me.ΕίδηΚλάσηΦΠΑBindingSource.DataMember = "ΕίδηΚλάσηΦΠΑ"
        Me.ΕίδηΚλάσηΦΠΑBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΕίδηΚλάσηΦΠΑTableAdapter
        '
        Me.ΕίδηΚλάσηΦΠΑTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = TortaVex.Evteno2DataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.ΕίδηBarCodesTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηTableAdapter = Me.ΕίδηTableAdapter
        Me.TableAdapterManager.ΕίδηΕναλλΜΜTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΚατηγορίεςTableAdapter = Me.ΕίδηΚατηγορίεςTableAdapter
        Me.TableAdapterManager.ΕίδηΚλάσηΦΠΑTableAdapter = Me.ΕίδηΚλάσηΦΠΑTableAdapter
        Me.TableAdapterManager.ΕίδηΜονΜέτρTableAdapter = Me.ΕίδηΜονΜέτρTableAdapter
        Me.TableAdapterManager.ΕίδηΠρομηθευτέςTableAdapter = Nothing
        '
        'ΕίδηBindingNavigator
        '
        Me.ΕίδηBindingNavigator.AddNewItem = Nothing
        Me.ΕίδηBindingNavigator.CountItem = Nothing
        Me.ΕίδηBindingNavigator.DeleteItem = Nothing
        Me.ΕίδηBindingNavigator.BindingSource = Me.ΕίδηBindingSource
        Me.ΕίδηBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΈξοδοςToolStripButton, Me.ΑποθήκευσηToolStripButton, Me.ΔιαγραφήToolStripButton, Me.BarcodesToolStripButton, Me.ΚωδικοποίησηΠρομηθευτώνToolStripButton})
        Me.ΕίδηBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.ΕίδηBindingNavigator.MoveFirstItem = Nothing
        Me.ΕίδηBindingNavigator.MoveLastItem = Nothing
        Me.ΕίδηBindingNavigator.MoveNextItem = Nothing
        Me.ΕίδηBindingNavigator.MovePreviousItem = Nothing
        Me.ΕίδηBindingNavigator.Name = "ΕίδηBindingNavigator"
        Me.ΕίδηBindingNavigator.PositionItem = Nothing
        Me.ΕίδηBindingNavigator.Size = New System.Drawing.Size(784, 25)
        Me.ΕίδηBindingNavigator.TabIndex = 0
        Me.ΕίδηBindingNavigator.Text = "BindingNavigator1"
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
        'BarcodesToolStripButton
        '
        Me.BarcodesToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BarcodesToolStripButton.Name = "BarcodesToolStripButton"
        Me.BarcodesToolStripButton.Size = New System.Drawing.Size(60, 22)
        Me.BarcodesToolStripButton.Text = "Barcodes"
        '
        'ΚωδικοποίησηΠρομηθευτώνToolStripButton
        '
        Me.ΚωδικοποίησηΠρομηθευτώνToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΚωδικοποίησηΠρομηθευτώνToolStripButton.Name = "ΚωδικοποίησηΠρομηθευτώνToolStripButton"
        Me.ΚωδικοποίησηΠρομηθευτώνToolStripButton.Size = New System.Drawing.Size(150, 22)
        Me.ΚωδικοποίησηΠρομηθευτώνToolStripButton.Text = "Κωδικοποίηση προμηθευτών"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.ΚωδικόςTextEdit, Me.ΕναλλακτικόςΚωδικόςTextEdit, Me.ΠεριγραφήTextEdit, Me.ΑλληΠεριγραφήTextEdit, Me.ΠεριγραφήΞενηTextEdit, Me.ΚατηγορίαGUIDLookUpEdit, Me.ΘέσηTextEdit, Me.ΜονάδαΜέτρησηςGUIDLookUpEdit, Me.ΚλάσηΦΠΑGUIDLookUpEdit, Me.ΤιμήΑγοράςΧρήστηCalcEdit, Me.ΠοσοστόΦΠΑTextEdit, Me.ΤιμήΠώλησηςΧCalcEdit, Me.ΤιμήΠώλησηςΛCalcEdit, Me.ΜαρκάπCalcEdit, Me.ΑνενεργόCheckEdit, Me.ΕλάχιστηΠοσότηταCalcEdit, Me.ΕπιθυμητήΠοσότηταCalcEdit, Me.ΥπόλοιποTextEdit, Me.ΔιαθέσιμοTextEdit, Me.ΔεσμευμένοTextEdit, Me.ΑναμενόμενοTextEdit, Me.ΣχόλιοMemoEdit})
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 25)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(784, 364)
        Me.LayoutControl1.TabIndex = 1
        '
        'ΚωδικόςTextEdit
        '
        Me.ΚωδικόςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "Κωδικός", True))
        Me.ΚωδικόςTextEdit.Location = New System.Drawing.Point(120, 2)
        Me.ΚωδικόςTextEdit.Name = "ΚωδικόςTextEdit"
        Me.ΚωδικόςTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΚωδικόςTextEdit.StyleController = Me.LayoutControl1
        Me.ΚωδικόςTextEdit.TabIndex = 1
        '
        'ΕναλλακτικόςΚωδικόςTextEdit
        '
        Me.ΕναλλακτικόςΚωδικόςTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "ΕναλλακτικόςΚωδικός", True))
        Me.ΕναλλακτικόςΚωδικόςTextEdit.Location = New System.Drawing.Point(500, 2)
        Me.ΕναλλακτικόςΚωδικόςTextEdit.Name = "ΕναλλακτικόςΚωδικόςTextEdit"
        Me.ΕναλλακτικόςΚωδικόςTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΕναλλακτικόςΚωδικόςTextEdit.StyleController = Me.LayoutControl1
        Me.ΕναλλακτικόςΚωδικόςTextEdit.TabIndex = 2
        '
        'ΠεριγραφήTextEdit
        '
        Me.ΠεριγραφήTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "Περιγραφή", True))
        Me.ΠεριγραφήTextEdit.Location = New System.Drawing.Point(120, 26)
        Me.ΠεριγραφήTextEdit.Name = "ΠεριγραφήTextEdit"
        Me.ΠεριγραφήTextEdit.Size = New System.Drawing.Size(636, 20)
        Me.ΠεριγραφήTextEdit.StyleController = Me.LayoutControl1
        Me.ΠεριγραφήTextEdit.TabIndex = 3
        '
        'ΑλληΠεριγραφήTextEdit
        '
        Me.ΑλληΠεριγραφήTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "ΑλληΠεριγραφή", True))
        Me.ΑλληΠεριγραφήTextEdit.Location = New System.Drawing.Point(120, 50)
        Me.ΑλληΠεριγραφήTextEdit.Name = "ΑλληΠεριγραφήTextEdit"
        Me.ΑλληΠεριγραφήTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΑλληΠεριγραφήTextEdit.StyleController = Me.LayoutControl1
        Me.ΑλληΠεριγραφήTextEdit.TabIndex = 4
        '
        'ΠεριγραφήΞενηTextEdit
        '
        Me.ΠεριγραφήΞενηTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "ΠεριγραφήΞενη", True))
        Me.ΠεριγραφήΞενηTextEdit.Location = New System.Drawing.Point(500, 50)
        Me.ΠεριγραφήΞενηTextEdit.Name = "ΠεριγραφήΞενηTextEdit"
        Me.ΠεριγραφήΞενηTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΠεριγραφήΞενηTextEdit.StyleController = Me.LayoutControl1
        Me.ΠεριγραφήΞενηTextEdit.TabIndex = 5
        '
        'ΚατηγορίαGUIDLookUpEdit
        '
        Me.ΚατηγορίαGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "ΚατηγορίαGUID", True))
        Me.ΚατηγορίαGUIDLookUpEdit.Location = New System.Drawing.Point(120, 74)
        Me.ΚατηγορίαGUIDLookUpEdit.Name = "ΚατηγορίαGUIDLookUpEdit"
        Me.ΚατηγορίαGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΚατηγορίαGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 56, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.ΚατηγορίαGUIDLookUpEdit.Properties.DataSource = Me.ΕίδηΚατηγορίεςBindingSource
        Me.ΚατηγορίαGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΚατηγορίαGUIDLookUpEdit.Properties.NullText = ""
        Me.ΚατηγορίαGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΚατηγορίαGUIDLookUpEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΚατηγορίαGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΚατηγορίαGUIDLookUpEdit.TabIndex = 6
        '
        'ΘέσηTextEdit
        '
        Me.ΘέσηTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "Θέση", True))
        Me.ΘέσηTextEdit.Location = New System.Drawing.Point(500, 74)
        Me.ΘέσηTextEdit.Name = "ΘέσηTextEdit"
        Me.ΘέσηTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΘέσηTextEdit.StyleController = Me.LayoutControl1
        Me.ΘέσηTextEdit.TabIndex = 7
        '
        'ΜονάδαΜέτρησηςGUIDLookUpEdit
        '
        Me.ΜονάδαΜέτρησηςGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "ΜονάδαΜέτρησηςGUID", True))
        Me.ΜονάδαΜέτρησηςGUIDLookUpEdit.Location = New System.Drawing.Point(120, 98)
        Me.ΜονάδαΜέτρησηςGUIDLookUpEdit.Name = "ΜονάδαΜέτρησηςGUIDLookUpEdit"
        Me.ΜονάδαΜέτρησηςGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΜονάδαΜέτρησηςGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 56, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.ΜονάδαΜέτρησηςGUIDLookUpEdit.Properties.DataSource = Me.ΕίδηΜονΜέτρBindingSource
        Me.ΜονάδαΜέτρησηςGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΜονάδαΜέτρησηςGUIDLookUpEdit.Properties.NullText = ""
        Me.ΜονάδαΜέτρησηςGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΜονάδαΜέτρησηςGUIDLookUpEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΜονάδαΜέτρησηςGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΜονάδαΜέτρησηςGUIDLookUpEdit.TabIndex = 8
        '
        'ΚλάσηΦΠΑGUIDLookUpEdit
        '
        Me.ΚλάσηΦΠΑGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "ΚλάσηΦΠΑGUID", True))
        Me.ΚλάσηΦΠΑGUIDLookUpEdit.Location = New System.Drawing.Point(500, 98)
        Me.ΚλάσηΦΠΑGUIDLookUpEdit.Name = "ΚλάσηΦΠΑGUIDLookUpEdit"
        Me.ΚλάσηΦΠΑGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΚλάσηΦΠΑGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 56, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.ΚλάσηΦΠΑGUIDLookUpEdit.Properties.DataSource = Me.ΕίδηΚλάσηΦΠΑBindingSource
        Me.ΚλάσηΦΠΑGUIDLookUpEdit.Properties.DisplayMember = "Περιγραφή"
        Me.ΚλάσηΦΠΑGUIDLookUpEdit.Properties.NullText = ""
        Me.ΚλάσηΦΠΑGUIDLookUpEdit.Properties.ValueMember = "id"
        Me.ΚλάσηΦΠΑGUIDLookUpEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΚλάσηΦΠΑGUIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ΚλάσηΦΠΑGUIDLookUpEdit.TabIndex = 9
        '
        'ΤιμήΑγοράςΧρήστηCalcEdit
        '
        Me.ΤιμήΑγοράςΧρήστηCalcEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "ΤιμήΑγοράςΧρήστη", True))
        Me.ΤιμήΑγοράςΧρήστηCalcEdit.Location = New System.Drawing.Point(120, 122)
        Me.ΤιμήΑγοράςΧρήστηCalcEdit.Name = "ΤιμήΑγοράςΧρήστηCalcEdit"
        Me.ΤιμήΑγοράςΧρήστηCalcEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.ΤιμήΑγοράςΧρήστηCalcEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ΤιμήΑγοράςΧρήστηCalcEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΤιμήΑγοράςΧρήστηCalcEdit.StyleController = Me.LayoutControl1
        Me.ΤιμήΑγοράςΧρήστηCalcEdit.TabIndex = 10
        '
        'ΠοσοστόΦΠΑTextEdit
        '
        Me.ΠοσοστόΦΠΑTextEdit.Location = New System.Drawing.Point(500, 122)
        Me.ΠοσοστόΦΠΑTextEdit.Name = "ΠοσοστόΦΠΑTextEdit"
        Me.ΠοσοστόΦΠΑTextEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.ΠοσοστόΦΠΑTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ΠοσοστόΦΠΑTextEdit.Properties.ReadOnly = True
        Me.ΠοσοστόΦΠΑTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΠοσοστόΦΠΑTextEdit.StyleController = Me.LayoutControl1
        Me.ΠοσοστόΦΠΑTextEdit.TabIndex = 11
        '
        'ΤιμήΠώλησηςΧCalcEdit
        '
        Me.ΤιμήΠώλησηςΧCalcEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "ΤιμήΠώλησηςΧ", True))
        Me.ΤιμήΠώλησηςΧCalcEdit.Location = New System.Drawing.Point(120, 146)
        Me.ΤιμήΠώλησηςΧCalcEdit.Name = "ΤιμήΠώλησηςΧCalcEdit"
        Me.ΤιμήΠώλησηςΧCalcEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.ΤιμήΠώλησηςΧCalcEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ΤιμήΠώλησηςΧCalcEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΤιμήΠώλησηςΧCalcEdit.StyleController = Me.LayoutControl1
        Me.ΤιμήΠώλησηςΧCalcEdit.TabIndex = 12
        '
        'ΤιμήΠώλησηςΛCalcEdit
        '
        Me.ΤιμήΠώλησηςΛCalcEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "ΤιμήΠώλησηςΛ", True))
        Me.ΤιμήΠώλησηςΛCalcEdit.Location = New System.Drawing.Point(500, 146)
        Me.ΤιμήΠώλησηςΛCalcEdit.Name = "ΤιμήΠώλησηςΛCalcEdit"
        Me.ΤιμήΠώλησηςΛCalcEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.ΤιμήΠώλησηςΛCalcEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ΤιμήΠώλησηςΛCalcEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΤιμήΠώλησηςΛCalcEdit.StyleController = Me.LayoutControl1
        Me.ΤιμήΠώλησηςΛCalcEdit.TabIndex = 13
        '
        'ΜαρκάπCalcEdit
        '
        Me.ΜαρκάπCalcEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "Μαρκάπ", True))
        Me.ΜαρκάπCalcEdit.Location = New System.Drawing.Point(120, 170)
        Me.ΜαρκάπCalcEdit.Name = "ΜαρκάπCalcEdit"
        Me.ΜαρκάπCalcEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.ΜαρκάπCalcEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ΜαρκάπCalcEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΜαρκάπCalcEdit.StyleController = Me.LayoutControl1
        Me.ΜαρκάπCalcEdit.TabIndex = 14
        '
        'ΑνενεργόCheckEdit
        '
        Me.ΑνενεργόCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "Ανενεργό", True))
        Me.ΑνενεργόCheckEdit.Location = New System.Drawing.Point(500, 170)
        Me.ΑνενεργόCheckEdit.Name = "ΑνενεργόCheckEdit"
        Me.ΑνενεργόCheckEdit.Properties.Caption = ""
        Me.ΑνενεργόCheckEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΑνενεργόCheckEdit.StyleController = Me.LayoutControl1
        Me.ΑνενεργόCheckEdit.TabIndex = 15
        '
        'ΕλάχιστηΠοσότηταCalcEdit
        '
        Me.ΕλάχιστηΠοσότηταCalcEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "ΕλάχιστηΠοσότητα", True))
        Me.ΕλάχιστηΠοσότηταCalcEdit.Location = New System.Drawing.Point(120, 194)
        Me.ΕλάχιστηΠοσότηταCalcEdit.Name = "ΕλάχιστηΠοσότηταCalcEdit"
        Me.ΕλάχιστηΠοσότηταCalcEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.ΕλάχιστηΠοσότηταCalcEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ΕλάχιστηΠοσότηταCalcEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΕλάχιστηΠοσότηταCalcEdit.StyleController = Me.LayoutControl1
        Me.ΕλάχιστηΠοσότηταCalcEdit.TabIndex = 16
        '
        'ΕπιθυμητήΠοσότηταCalcEdit
        '
        Me.ΕπιθυμητήΠοσότηταCalcEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "ΕπιθυμητήΠοσότητα", True))
        Me.ΕπιθυμητήΠοσότηταCalcEdit.Location = New System.Drawing.Point(500, 194)
        Me.ΕπιθυμητήΠοσότηταCalcEdit.Name = "ΕπιθυμητήΠοσότηταCalcEdit"
        Me.ΕπιθυμητήΠοσότηταCalcEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.ΕπιθυμητήΠοσότηταCalcEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ΕπιθυμητήΠοσότηταCalcEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΕπιθυμητήΠοσότηταCalcEdit.StyleController = Me.LayoutControl1
        Me.ΕπιθυμητήΠοσότηταCalcEdit.TabIndex = 17
        '
        'ΥπόλοιποTextEdit
        '
        Me.ΥπόλοιποTextEdit.Location = New System.Drawing.Point(120, 218)
        Me.ΥπόλοιποTextEdit.Name = "ΥπόλοιποTextEdit"
        Me.ΥπόλοιποTextEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.ΥπόλοιποTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ΥπόλοιποTextEdit.Properties.ReadOnly = True
        Me.ΥπόλοιποTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΥπόλοιποTextEdit.StyleController = Me.LayoutControl1
        Me.ΥπόλοιποTextEdit.TabIndex = 18
        '
        'ΔιαθέσιμοTextEdit
        '
        Me.ΔιαθέσιμοTextEdit.Location = New System.Drawing.Point(500, 218)
        Me.ΔιαθέσιμοTextEdit.Name = "ΔιαθέσιμοTextEdit"
        Me.ΔιαθέσιμοTextEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.ΔιαθέσιμοTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ΔιαθέσιμοTextEdit.Properties.ReadOnly = True
        Me.ΔιαθέσιμοTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΔιαθέσιμοTextEdit.StyleController = Me.LayoutControl1
        Me.ΔιαθέσιμοTextEdit.TabIndex = 19
        '
        'ΔεσμευμένοTextEdit
        '
        Me.ΔεσμευμένοTextEdit.Location = New System.Drawing.Point(120, 242)
        Me.ΔεσμευμένοTextEdit.Name = "ΔεσμευμένοTextEdit"
        Me.ΔεσμευμένοTextEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.ΔεσμευμένοTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ΔεσμευμένοTextEdit.Properties.ReadOnly = True
        Me.ΔεσμευμένοTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΔεσμευμένοTextEdit.StyleController = Me.LayoutControl1
        Me.ΔεσμευμένοTextEdit.TabIndex = 20
        '
        'ΑναμενόμενοTextEdit
        '
        Me.ΑναμενόμενοTextEdit.Location = New System.Drawing.Point(500, 242)
        Me.ΑναμενόμενοTextEdit.Name = "ΑναμενόμενοTextEdit"
        Me.ΑναμενόμενοTextEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.ΑναμενόμενοTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ΑναμενόμενοTextEdit.Properties.ReadOnly = True
        Me.ΑναμενόμενοTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.ΑναμενόμενοTextEdit.StyleController = Me.LayoutControl1
        Me.ΑναμενόμενοTextEdit.TabIndex = 21
        '
        'ΣχόλιοMemoEdit
        '
        Me.ΣχόλιοMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΕίδηBindingSource, "Σχόλιο", True))
        Me.ΣχόλιοMemoEdit.Location = New System.Drawing.Point(120, 266)
        Me.ΣχόλιοMemoEdit.Name = "ΣχόλιοMemoEdit"
        Me.ΣχόλιοMemoEdit.Size = New System.Drawing.Size(636, 76)
        Me.ΣχόλιοMemoEdit.StyleController = Me.LayoutControl1
        Me.ΣχόλιοMemoEdit.TabIndex = 22
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 364)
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
        Me.LayoutControlItem2.Control = Me.ΕναλλακτικόςΚωδικόςTextEdit
        Me.LayoutControlItem2.CustomizationFormText = "Εναλλακτικός κωδικός"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(380, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem2.Text = "Εναλλακτικός κωδικός"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ΠεριγραφήTextEdit
        Me.LayoutControlItem3.CustomizationFormText = "Περιγραφή"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(760, 24)
        Me.LayoutControlItem3.Text = "Περιγραφή"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ΑλληΠεριγραφήTextEdit
        Me.LayoutControlItem4.CustomizationFormText = "Άλλη περιγραφή"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem4.Text = "Άλλη περιγραφή"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ΠεριγραφήΞενηTextEdit
        Me.LayoutControlItem5.CustomizationFormText = "Ξένη περιγραφή"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(380, 48)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem5.Text = "Ξένη περιγραφή"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ΚατηγορίαGUIDLookUpEdit
        Me.LayoutControlItem6.CustomizationFormText = "Κατηγορία"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem6.Text = "Κατηγορία"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.ΘέσηTextEdit
        Me.LayoutControlItem7.CustomizationFormText = "Θέση"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(380, 72)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem7.Text = "Θέση"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ΜονάδαΜέτρησηςGUIDLookUpEdit
        Me.LayoutControlItem8.CustomizationFormText = "Μονάδα μέτρησης"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem8.Text = "Μονάδα μέτρησης"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.ΚλάσηΦΠΑGUIDLookUpEdit
        Me.LayoutControlItem9.CustomizationFormText = "Κλάση ΦΠΑ"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(380, 96)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem9.Text = "Κλάση ΦΠΑ"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.ΤιμήΑγοράςΧρήστηCalcEdit
        Me.LayoutControlItem10.CustomizationFormText = "Τιμή αγοράς"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem10.Text = "Τιμή αγοράς"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.ΠοσοστόΦΠΑTextEdit
        Me.LayoutControlItem11.CustomizationFormText = "ΦΠΑ %"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(380, 120)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem11.Text = "ΦΠΑ %"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.ΤιμήΠώλησηςΧCalcEdit
        Me.LayoutControlItem12.CustomizationFormText = "Τιμή χονδρικής"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem12.Text = "Τιμή χονδρικής"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.ΤιμήΠώλησηςΛCalcEdit
        Me.LayoutControlItem13.CustomizationFormText = "Τιμή λιανικής"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(380, 144)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem13.Text = "Τιμή λιανικής"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.ΜαρκάπCalcEdit
        Me.LayoutControlItem14.CustomizationFormText = "Μαρκάπ"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem14.Text = "Μαρκάπ"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.ΑνενεργόCheckEdit
        Me.LayoutControlItem15.CustomizationFormText = "Ανενεργό"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(380, 168)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem15.Text = "Ανενεργό"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.ΕλάχιστηΠοσότηταCalcEdit
        Me.LayoutControlItem16.CustomizationFormText = "Ελάχιστη ποσότητα"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem16.Text = "Ελάχιστη ποσότητα"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.ΕπιθυμητήΠοσότηταCalcEdit
        Me.LayoutControlItem17.CustomizationFormText = "Επιθυμητή ποσότητα"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(380, 192)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem17.Text = "Επιθυμητή ποσότητα"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.ΥπόλοιποTextEdit
        Me.LayoutControlItem18.CustomizationFormText = "Υπόλοιπο"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem18.Text = "Υπόλοιπο"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.ΔιαθέσιμοTextEdit
        Me.LayoutControlItem19.CustomizationFormText = "Διαθέσιμο"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(380, 216)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem19.Text = "Διαθέσιμο"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.ΔεσμευμένοTextEdit
        Me.LayoutControlItem20.CustomizationFormText = "Δεσμευμένο"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem20.Text = "Δεσμευμένο"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.ΑναμενόμενοTextEdit
        Me.LayoutControlItem21.CustomizationFormText = "Αναμενόμενο"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(380, 240)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem21.Text = "Αναμενόμενο"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.ΣχόλιοMemoEdit
        Me.LayoutControlItem22.CustomizationFormText = "Σχόλιο"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(760, 80)
        Me.LayoutControlItem22.Text = "Σχόλιο"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(110, 13)
        '
        'Eidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 389)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.ΕίδηBindingNavigator)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "Eidos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Είδος"
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηΚατηγορίεςBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηΜονΜέτρBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηΚλάσηΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ΕίδηBindingNavigator.ResumeLayout(False)
        Me.ΕίδηBindingNavigator.PerformLayout()
        CType(Me.ΚωδικόςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕναλλακτικόςΚωδικόςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠεριγραφήTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑλληΠεριγραφήTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠεριγραφήΞενηTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚατηγορίαGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΘέσηTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΜονάδαΜέτρησηςGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚλάσηΦΠΑGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤιμήΑγοράςΧρήστηCalcEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠοσοστόΦΠΑTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤιμήΠώλησηςΧCalcEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤιμήΠώλησηςΛCalcEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΜαρκάπCalcEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑνενεργόCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕλάχιστηΠοσότηταCalcEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕπιθυμητήΠοσότηταCalcEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΥπόλοιποTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΔιαθέσιμοTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΔεσμευμένοTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑναμενόμενοTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣχόλιοMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Evteno2DataSet As TortaVex.Evteno2DataSet
    Friend WithEvents ΕίδηBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΕίδηTableAdapter As TortaVex.Evteno2DataSetTableAdapters.ΕίδηTableAdapter
    Friend WithEvents ΕίδηΚατηγορίεςBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΕίδηΚατηγορίεςTableAdapter As TortaVex.Evteno2DataSetTableAdapters.ΕίδηΚατηγορίεςTableAdapter
    Friend WithEvents ΕίδηΜονΜέτρBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΕίδηΜονΜέτρTableAdapter As TortaVex.Evteno2DataSetTableAdapters.ΕίδηΜονΜέτρTableAdapter
    Friend WithEvents ΕίδηΚλάσηΦΠΑBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΕίδηΚλάσηΦΠΑTableAdapter As TortaVex.Evteno2DataSetTableAdapters.ΕίδηΚλάσηΦΠΑTableAdapter
    Friend WithEvents TableAdapterManager As TortaVex.Evteno2DataSetTableAdapters.TableAdapterManager
    Friend WithEvents ΕίδηBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents ΈξοδοςToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΑποθήκευσηToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΔιαγραφήToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents BarcodesToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΚωδικοποίησηΠρομηθευτώνToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ΚωδικόςTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΕναλλακτικόςΚωδικόςTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΠεριγραφήTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΑλληΠεριγραφήTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΠεριγραφήΞενηTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΚατηγορίαGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ΘέσηTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΜονάδαΜέτρησηςGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ΚλάσηΦΠΑGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ΤιμήΑγοράςΧρήστηCalcEdit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents ΠοσοστόΦΠΑTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΤιμήΠώλησηςΧCalcEdit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents ΤιμήΠώλησηςΛCalcEdit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents ΜαρκάπCalcEdit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents ΑνενεργόCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ΕλάχιστηΠοσότηταCalcEdit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents ΕπιθυμητήΠοσότηταCalcEdit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents ΥπόλοιποTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΔιαθέσιμοTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΔεσμευμένοTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΑναμενόμενοTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΣχόλιοMemoEdit As DevExpress.XtraEditors.MemoEdit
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
End Class
