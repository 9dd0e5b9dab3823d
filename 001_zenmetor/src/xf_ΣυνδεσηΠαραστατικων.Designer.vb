<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xf_ΣυνδεσηΠαραστατικων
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xf_ΣυνδεσηΠαραστατικων))
        Me.ΑΑΔΕ_πινακεςDataSet = New zenmetor.ΑΑΔΕ_πινακεςDataSet()
        Me.ΠαραστατικάΠαράμετροιBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΠαραστατικάΠαράμετροιTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΠαραστατικάΠαράμετροιTableAdapter()
        Me.TableAdapterManager = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.TableAdapterManager()
        Me.ΠαραστατικάΠαράμετροιGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚωδικός = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠεριγραφή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕναλΠεριγραφή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑνενεργό = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕκτύπωση = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΓΓΠΣΣειράΘεώρησης = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΟμάδαΠαραστατικώνGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditΟμαδαΠαραστατικων = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ΠαραστατικάΟμάδαBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colΑΑΔΕΣκοπόςΔιακίνησης = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditΣκοποςΔιακινησης = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ΑΑΔΕΣκοπόςΔιακίνησηςBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΑΑΔΕ_πινακεςDataSet1 = New zenmetor.ΑΑΔΕ_πινακεςDataSet()
        Me.colΑΑΔΕΚωδικόςΥποκαταστήματος = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colΑΑΔΕΕνέργεια = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBoxΕνέργεια = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colΑΑΔΕΑυτοπαράδοση = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΜοντέλοΣύνδεσηςΓΛGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditΜοντέλοΣύνδεσης = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΑΑΔΕ_πινακεςDataSet2 = New zenmetor.ΑΑΔΕ_πινακεςDataSet()
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ΠαραστατικάΟμάδαTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΠαραστατικάΟμάδαTableAdapter()
        Me.ΑΑΔΕΕίδηΠαραστατικώνTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΕίδηΠαραστατικώνTableAdapter()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.ΑΑΔΕΣκοπόςΔιακίνησηςTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΣκοπόςΔιακίνησηςTableAdapter()
        Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter()
        Me.colΑΑΔΕΑυτοτιμολόγιση = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.ΑΑΔΕ_πινακεςDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠαραστατικάΠαράμετροιBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠαραστατικάΠαράμετροιGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΟμαδαΠαραστατικων, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠαραστατικάΟμάδαBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΣκοποςΔιακινησης, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΣκοπόςΔιακίνησηςBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕ_πινακεςDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxΕνέργεια, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΜοντέλοΣύνδεσης, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕ_πινακεςDataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ΑΑΔΕ_πινακεςDataSet
        '
        Me.ΑΑΔΕ_πινακεςDataSet.DataSetName = "ΑΑΔΕ_πινακεςDataSet"
        Me.ΑΑΔΕ_πινακεςDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΠαραστατικάΠαράμετροιBindingSource
        '
        Me.ΠαραστατικάΠαράμετροιBindingSource.DataMember = "ΠαραστατικάΠαράμετροι"
        Me.ΠαραστατικάΠαράμετροιBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'ΠαραστατικάΠαράμετροιTableAdapter
        '
        Me.ΠαραστατικάΠαράμετροιTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνTableAdapter = Nothing
        Me.TableAdapterManager.ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνTableAdapter = Nothing
        Me.TableAdapterManager.ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουTableAdapter = Nothing
        Me.TableAdapterManager.ΑΑΔΕΚατηγορίαΤελώνTableAdapter = Nothing
        Me.TableAdapterManager.ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΚατΦΠΑTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΚλάσηΦΠΑTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΜονΜέτρTableAdapter = Nothing
        Me.TableAdapterManager.ΚρατήσειςTableAdapter = Nothing
        Me.TableAdapterManager.ΠαραστατικάΠαράμετροιTableAdapter = Me.ΠαραστατικάΠαράμετροιTableAdapter
        Me.TableAdapterManager.ΤρόποιΠληρωμήςTableAdapter = Nothing
        '
        'ΠαραστατικάΠαράμετροιGridControl
        '
        Me.ΠαραστατικάΠαράμετροιGridControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ΠαραστατικάΠαράμετροιGridControl.DataSource = Me.ΠαραστατικάΠαράμετροιBindingSource
        Me.ΠαραστατικάΠαράμετροιGridControl.Location = New System.Drawing.Point(0, 53)
        Me.ΠαραστατικάΠαράμετροιGridControl.MainView = Me.GridView1
        Me.ΠαραστατικάΠαράμετροιGridControl.Name = "ΠαραστατικάΠαράμετροιGridControl"
        Me.ΠαραστατικάΠαράμετροιGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditΟμαδαΠαραστατικων, Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη, Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος, Me.RepositoryItemLookUpEditΣκοποςΔιακινησης, Me.RepositoryItemComboBoxΕνέργεια, Me.RepositoryItemLookUpEditΜοντέλοΣύνδεσης})
        Me.ΠαραστατικάΠαράμετροιGridControl.Size = New System.Drawing.Size(1276, 442)
        Me.ΠαραστατικάΠαράμετροιGridControl.TabIndex = 1
        Me.ΠαραστατικάΠαράμετροιGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.ColumnPanelRowHeight = 50
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colΚωδικός, Me.colΠεριγραφή, Me.colΕναλΠεριγραφή, Me.colΑνενεργό, Me.colΕκτύπωση, Me.colΓΓΠΣΣειράΘεώρησης, Me.colΟμάδαΠαραστατικώνGUID, Me.colΑΑΔΕΣκοπόςΔιακίνησης, Me.colΑΑΔΕΚωδικόςΥποκαταστήματος, Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού, Me.colΑΑΔΕΕνέργεια, Me.colΑΑΔΕΑυτοπαράδοση, Me.colΜοντέλοΣύνδεσηςΓΛGUID, Me.colΑΑΔΕΑυτοτιμολόγιση})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(1114, 461, 216, 185)
        Me.GridView1.GridControl = Me.ΠαραστατικάΠαράμετροιGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colΟμάδαΠαραστατικώνGUID, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colid
        '
        Me.colid.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colid.AppearanceCell.Options.UseBackColor = True
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        Me.colid.OptionsColumn.AllowFocus = False
        '
        'colΚωδικός
        '
        Me.colΚωδικός.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colΚωδικός.AppearanceCell.Options.UseBackColor = True
        Me.colΚωδικός.FieldName = "Κωδικός"
        Me.colΚωδικός.Name = "colΚωδικός"
        Me.colΚωδικός.OptionsColumn.AllowFocus = False
        Me.colΚωδικός.Visible = True
        Me.colΚωδικός.VisibleIndex = 1
        Me.colΚωδικός.Width = 89
        '
        'colΠεριγραφή
        '
        Me.colΠεριγραφή.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colΠεριγραφή.AppearanceCell.Options.UseBackColor = True
        Me.colΠεριγραφή.FieldName = "Περιγραφή"
        Me.colΠεριγραφή.Name = "colΠεριγραφή"
        Me.colΠεριγραφή.OptionsColumn.AllowFocus = False
        Me.colΠεριγραφή.Visible = True
        Me.colΠεριγραφή.VisibleIndex = 2
        Me.colΠεριγραφή.Width = 289
        '
        'colΕναλΠεριγραφή
        '
        Me.colΕναλΠεριγραφή.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colΕναλΠεριγραφή.AppearanceCell.Options.UseBackColor = True
        Me.colΕναλΠεριγραφή.FieldName = "ΕναλΠεριγραφή"
        Me.colΕναλΠεριγραφή.Name = "colΕναλΠεριγραφή"
        Me.colΕναλΠεριγραφή.OptionsColumn.AllowFocus = False
        Me.colΕναλΠεριγραφή.Width = 98
        '
        'colΑνενεργό
        '
        Me.colΑνενεργό.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colΑνενεργό.AppearanceCell.Options.UseBackColor = True
        Me.colΑνενεργό.FieldName = "Ανενεργό"
        Me.colΑνενεργό.Name = "colΑνενεργό"
        Me.colΑνενεργό.OptionsColumn.AllowFocus = False
        Me.colΑνενεργό.Width = 35
        '
        'colΕκτύπωση
        '
        Me.colΕκτύπωση.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colΕκτύπωση.AppearanceCell.Options.UseBackColor = True
        Me.colΕκτύπωση.FieldName = "Εκτύπωση"
        Me.colΕκτύπωση.Name = "colΕκτύπωση"
        Me.colΕκτύπωση.OptionsColumn.AllowFocus = False
        Me.colΕκτύπωση.Width = 58
        '
        'colΓΓΠΣΣειράΘεώρησης
        '
        Me.colΓΓΠΣΣειράΘεώρησης.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colΓΓΠΣΣειράΘεώρησης.AppearanceCell.Options.UseBackColor = True
        Me.colΓΓΠΣΣειράΘεώρησης.FieldName = "ΓΓΠΣΣειράΘεώρησης"
        Me.colΓΓΠΣΣειράΘεώρησης.Name = "colΓΓΠΣΣειράΘεώρησης"
        Me.colΓΓΠΣΣειράΘεώρησης.OptionsColumn.AllowFocus = False
        Me.colΓΓΠΣΣειράΘεώρησης.Width = 147
        '
        'colΟμάδαΠαραστατικώνGUID
        '
        Me.colΟμάδαΠαραστατικώνGUID.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colΟμάδαΠαραστατικώνGUID.AppearanceCell.Options.UseBackColor = True
        Me.colΟμάδαΠαραστατικώνGUID.Caption = "Ομάδα παραστατικών"
        Me.colΟμάδαΠαραστατικώνGUID.ColumnEdit = Me.RepositoryItemLookUpEditΟμαδαΠαραστατικων
        Me.colΟμάδαΠαραστατικώνGUID.FieldName = "ΟμάδαΠαραστατικώνGUID"
        Me.colΟμάδαΠαραστατικώνGUID.Name = "colΟμάδαΠαραστατικώνGUID"
        Me.colΟμάδαΠαραστατικώνGUID.OptionsColumn.AllowFocus = False
        Me.colΟμάδαΠαραστατικώνGUID.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.colΟμάδαΠαραστατικώνGUID.Visible = True
        Me.colΟμάδαΠαραστατικώνGUID.VisibleIndex = 0
        Me.colΟμάδαΠαραστατικώνGUID.Width = 200
        '
        'RepositoryItemLookUpEditΟμαδαΠαραστατικων
        '
        Me.RepositoryItemLookUpEditΟμαδαΠαραστατικων.AutoHeight = False
        Me.RepositoryItemLookUpEditΟμαδαΠαραστατικων.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEditΟμαδαΠαραστατικων.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEditΟμαδαΠαραστατικων.DataSource = Me.ΠαραστατικάΟμάδαBindingSource
        Me.RepositoryItemLookUpEditΟμαδαΠαραστατικων.DisplayMember = "Περιγραφή"
        Me.RepositoryItemLookUpEditΟμαδαΠαραστατικων.Name = "RepositoryItemLookUpEditΟμαδαΠαραστατικων"
        Me.RepositoryItemLookUpEditΟμαδαΠαραστατικων.NullText = ""
        Me.RepositoryItemLookUpEditΟμαδαΠαραστατικων.ValueMember = "id"
        '
        'ΠαραστατικάΟμάδαBindingSource
        '
        Me.ΠαραστατικάΟμάδαBindingSource.DataMember = "ΠαραστατικάΟμάδα"
        Me.ΠαραστατικάΟμάδαBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'colΑΑΔΕΣκοπόςΔιακίνησης
        '
        Me.colΑΑΔΕΣκοπόςΔιακίνησης.Caption = "ΑΑΔΕ - Σκοπός διακίνησης"
        Me.colΑΑΔΕΣκοπόςΔιακίνησης.ColumnEdit = Me.RepositoryItemLookUpEditΣκοποςΔιακινησης
        Me.colΑΑΔΕΣκοπόςΔιακίνησης.FieldName = "ΑΑΔΕΣκοπόςΔιακίνησης"
        Me.colΑΑΔΕΣκοπόςΔιακίνησης.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colΑΑΔΕΣκοπόςΔιακίνησης.Name = "colΑΑΔΕΣκοπόςΔιακίνησης"
        Me.colΑΑΔΕΣκοπόςΔιακίνησης.Visible = True
        Me.colΑΑΔΕΣκοπόςΔιακίνησης.VisibleIndex = 5
        Me.colΑΑΔΕΣκοπόςΔιακίνησης.Width = 186
        '
        'RepositoryItemLookUpEditΣκοποςΔιακινησης
        '
        Me.RepositoryItemLookUpEditΣκοποςΔιακινησης.AutoHeight = False
        Me.RepositoryItemLookUpEditΣκοποςΔιακινησης.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right)})
        Me.RepositoryItemLookUpEditΣκοποςΔιακινησης.DataSource = Me.ΑΑΔΕΣκοπόςΔιακίνησηςBindingSource
        Me.RepositoryItemLookUpEditΣκοποςΔιακινησης.DisplayMember = "Περιγραφη"
        Me.RepositoryItemLookUpEditΣκοποςΔιακινησης.Name = "RepositoryItemLookUpEditΣκοποςΔιακινησης"
        Me.RepositoryItemLookUpEditΣκοποςΔιακινησης.NullText = ""
        Me.RepositoryItemLookUpEditΣκοποςΔιακινησης.ValueMember = "Κωδικός"
        '
        'ΑΑΔΕΣκοπόςΔιακίνησηςBindingSource
        '
        Me.ΑΑΔΕΣκοπόςΔιακίνησηςBindingSource.DataMember = "ΑΑΔΕΣκοπόςΔιακίνησης"
        Me.ΑΑΔΕΣκοπόςΔιακίνησηςBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet1
        '
        'ΑΑΔΕ_πινακεςDataSet1
        '
        Me.ΑΑΔΕ_πινακεςDataSet1.DataSetName = "ΑΑΔΕ_πινακεςDataSet"
        Me.ΑΑΔΕ_πινακεςDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'colΑΑΔΕΚωδικόςΥποκαταστήματος
        '
        Me.colΑΑΔΕΚωδικόςΥποκαταστήματος.Caption = "ΑΑΔΕ - Κωδικός υποκαταστήματος"
        Me.colΑΑΔΕΚωδικόςΥποκαταστήματος.FieldName = "ΑΑΔΕΚωδικόςΥποκαταστήματος"
        Me.colΑΑΔΕΚωδικόςΥποκαταστήματος.Name = "colΑΑΔΕΚωδικόςΥποκαταστήματος"
        Me.colΑΑΔΕΚωδικόςΥποκαταστήματος.ToolTip = "Συμπληρώστε αν έχετε υποκαταστήματα. Αλλιώς γράφετε 0 ή τίποτα."
        Me.colΑΑΔΕΚωδικόςΥποκαταστήματος.Visible = True
        Me.colΑΑΔΕΚωδικόςΥποκαταστήματος.VisibleIndex = 6
        Me.colΑΑΔΕΚωδικόςΥποκαταστήματος.Width = 185
        '
        'colΑΑΔΕκωδικόςΕίδουςΠαραστατικού
        '
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού.Caption = "ΑΑΔΕ - Κωδικός παραστατικού"
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού.ColumnEdit = Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού.FieldName = "ΑΑΔΕκωδικόςΕίδουςΠαραστατικού"
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού.Name = "colΑΑΔΕκωδικόςΕίδουςΠαραστατικού"
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού.ToolTip = "Συμπληρώστε ή αφήστε κενό για αυτόματη επιλογή από το πρόγραμμα"
        Me.colΑΑΔΕκωδικόςΕίδουςΠαραστατικού.Width = 216
        '
        'RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος
        '
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος.AutoHeight = False
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right)})
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΟμάδαΠαραστατικών", "Ομάδα Παραστατικών", 114, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΣυνοπτικήΠεριγραφή", "Συνοπτική Περιγραφή", 114, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος.DataSource = Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος.DisplayMember = "Κωδικός"
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος.DropDownRows = 10
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος.Name = "RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος"
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος.NullText = ""
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος.PopupWidth = 500
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος.ValueMember = "Κωδικός"
        '
        'ΑΑΔΕΕίδηΠαραστατικώνBindingSource
        '
        Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource.DataMember = "ΑΑΔΕΕίδηΠαραστατικών"
        Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'colΑΑΔΕΕνέργεια
        '
        Me.colΑΑΔΕΕνέργεια.Caption = "ΑΑΔΕ - Ενέργεια"
        Me.colΑΑΔΕΕνέργεια.ColumnEdit = Me.RepositoryItemComboBoxΕνέργεια
        Me.colΑΑΔΕΕνέργεια.FieldName = "ΑΑΔΕΕνέργεια"
        Me.colΑΑΔΕΕνέργεια.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colΑΑΔΕΕνέργεια.Name = "colΑΑΔΕΕνέργεια"
        Me.colΑΑΔΕΕνέργεια.Visible = True
        Me.colΑΑΔΕΕνέργεια.VisibleIndex = 4
        Me.colΑΑΔΕΕνέργεια.Width = 182
        '
        'RepositoryItemComboBoxΕνέργεια
        '
        Me.RepositoryItemComboBoxΕνέργεια.AutoHeight = False
        Me.RepositoryItemComboBoxΕνέργεια.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemComboBoxΕνέργεια.Items.AddRange(New Object() {"", "Διαβίβαση", "Λήψη"})
        Me.RepositoryItemComboBoxΕνέργεια.Name = "RepositoryItemComboBoxΕνέργεια"
        Me.RepositoryItemComboBoxΕνέργεια.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colΑΑΔΕΑυτοπαράδοση
        '
        Me.colΑΑΔΕΑυτοπαράδοση.FieldName = "ΑΑΔΕΑυτοπαράδοση"
        Me.colΑΑΔΕΑυτοπαράδοση.Name = "colΑΑΔΕΑυτοπαράδοση"
        Me.colΑΑΔΕΑυτοπαράδοση.Width = 209
        '
        'colΜοντέλοΣύνδεσηςΓΛGUID
        '
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.Caption = "Μοντέλος σύνδεσης"
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.ColumnEdit = Me.RepositoryItemLookUpEditΜοντέλοΣύνδεσης
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.FieldName = "ΜοντέλοΣύνδεσηςΓΛGUID"
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.Name = "colΜοντέλοΣύνδεσηςΓΛGUID"
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.Visible = True
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.VisibleIndex = 3
        Me.colΜοντέλοΣύνδεσηςΓΛGUID.Width = 161
        '
        'RepositoryItemLookUpEditΜοντέλοΣύνδεσης
        '
        Me.RepositoryItemLookUpEditΜοντέλοΣύνδεσης.AutoHeight = False
        Me.RepositoryItemLookUpEditΜοντέλοΣύνδεσης.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right)})
        Me.RepositoryItemLookUpEditΜοντέλοΣύνδεσης.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEditΜοντέλοΣύνδεσης.DataSource = Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource
        Me.RepositoryItemLookUpEditΜοντέλοΣύνδεσης.DisplayMember = "Περιγραφή"
        Me.RepositoryItemLookUpEditΜοντέλοΣύνδεσης.Name = "RepositoryItemLookUpEditΜοντέλοΣύνδεσης"
        Me.RepositoryItemLookUpEditΜοντέλοΣύνδεσης.NullText = ""
        Me.RepositoryItemLookUpEditΜοντέλοΣύνδεσης.ValueMember = "id"
        '
        'ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource
        '
        Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource.DataMember = "ΜοντέλοΣύνδεσηςΜεΛογιστική"
        Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet2
        '
        'ΑΑΔΕ_πινακεςDataSet2
        '
        Me.ΑΑΔΕ_πινακεςDataSet2.DataSetName = "ΑΑΔΕ_πινακεςDataSet"
        Me.ΑΑΔΕ_πινακεςDataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη
        '
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη.AutoHeight = False
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right)})
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Κωδικός", "Κωδικός", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΟμάδαΠαραστατικών", "Ομάδα Παραστατικών", 114, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ΣυνοπτικήΠεριγραφή", "Συνοπτική Περιγραφή", 114, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Περιγραφή", "Περιγραφή", 114, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη.DataSource = Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη.DisplayMember = "Περιγραφή"
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη.DropDownRows = 10
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη.Name = "RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη"
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη.NullText = ""
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη.PopupWidth = 500
        Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη.ValueMember = "Κωδικός"
        '
        'ΠαραστατικάΟμάδαTableAdapter
        '
        Me.ΠαραστατικάΟμάδαTableAdapter.ClearBeforeFill = True
        '
        'ΑΑΔΕΕίδηΠαραστατικώνTableAdapter
        '
        Me.ΑΑΔΕΕίδηΠαραστατικώνTableAdapter.ClearBeforeFill = True
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(1229, 12)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(35, 35)
        Me.SimpleButton1.TabIndex = 2
        Me.SimpleButton1.ToolTip = "Εκτύπωση"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Image = CType(resources.GetObject("SimpleButton2.Image"), System.Drawing.Image)
        Me.SimpleButton2.Location = New System.Drawing.Point(12, 12)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(100, 35)
        Me.SimpleButton2.TabIndex = 3
        Me.SimpleButton2.Text = "Αποθήκευση"
        '
        'ΑΑΔΕΣκοπόςΔιακίνησηςTableAdapter
        '
        Me.ΑΑΔΕΣκοπόςΔιακίνησηςTableAdapter.ClearBeforeFill = True
        '
        'ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter
        '
        Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter.ClearBeforeFill = True
        '
        'colΑΑΔΕΑυτοτιμολόγιση
        '
        Me.colΑΑΔΕΑυτοτιμολόγιση.Caption = "Αυτοτιμολόγιση"
        Me.colΑΑΔΕΑυτοτιμολόγιση.CustomizationCaption = "Αυτοτιμολόγιση"
        Me.colΑΑΔΕΑυτοτιμολόγιση.FieldName = "ΑΑΔΕΑυτοτιμολόγιση"
        Me.colΑΑΔΕΑυτοτιμολόγιση.Name = "colΑΑΔΕΑυτοτιμολόγιση"
        Me.colΑΑΔΕΑυτοτιμολόγιση.Visible = True
        Me.colΑΑΔΕΑυτοτιμολόγιση.VisibleIndex = 7
        '
        'xf_ΣυνδεσηΠαραστατικων
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1276, 495)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.ΠαραστατικάΠαράμετροιGridControl)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Name = "xf_ΣυνδεσηΠαραστατικων"
        Me.Text = "XtraForm1"
        CType(Me.ΑΑΔΕ_πινακεςDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραστατικάΠαράμετροιBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραστατικάΠαράμετροιGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΟμαδαΠαραστατικων, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραστατικάΟμάδαBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΣκοποςΔιακινησης, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΣκοπόςΔιακίνησηςBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕ_πινακεςDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΕίδηΠαραστατικώνBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxΕνέργεια, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΜοντέλοΣύνδεσης, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕ_πινακεςDataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ΑΑΔΕ_πινακεςDataSet As zenmetor.ΑΑΔΕ_πινακεςDataSet
    Friend WithEvents ΠαραστατικάΠαράμετροιBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΠαραστατικάΠαράμετροιTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΠαραστατικάΠαράμετροιTableAdapter
    Friend WithEvents TableAdapterManager As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.TableAdapterManager
    Friend WithEvents ΠαραστατικάΠαράμετροιGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΚωδικός As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠεριγραφή As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΕναλΠεριγραφή As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑνενεργό As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΕκτύπωση As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΓΓΠΣΣειράΘεώρησης As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΟμάδαΠαραστατικώνGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEditΟμαδαΠαραστατικων As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ΠαραστατικάΟμάδαBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΠαραστατικάΟμάδαTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΠαραστατικάΟμάδαTableAdapter
    Friend WithEvents RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ΑΑΔΕΕίδηΠαραστατικώνBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΑΑΔΕΕίδηΠαραστατικώνTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΕίδηΠαραστατικώνTableAdapter
    Friend WithEvents RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colΑΑΔΕΣκοπόςΔιακίνησης As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEditΣκοποςΔιακινησης As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ΑΑΔΕ_πινακεςDataSet1 As zenmetor.ΑΑΔΕ_πινακεςDataSet
    Friend WithEvents ΑΑΔΕΣκοπόςΔιακίνησηςBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΑΑΔΕΣκοπόςΔιακίνησηςTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΣκοπόςΔιακίνησηςTableAdapter
    Friend WithEvents colΑΑΔΕΚωδικόςΥποκαταστήματος As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΑΔΕκωδικόςΕίδουςΠαραστατικού As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΑΔΕΕνέργεια As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBoxΕνέργεια As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colΑΑΔΕΑυτοπαράδοση As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΜοντέλοΣύνδεσηςΓΛGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEditΜοντέλοΣύνδεσης As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ΑΑΔΕ_πινακεςDataSet2 As zenmetor.ΑΑΔΕ_πινακεςDataSet
    Friend WithEvents ΜοντέλοΣύνδεσηςΜεΛογιστικήBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter
    Friend WithEvents colΑΑΔΕΑυτοτιμολόγιση As DevExpress.XtraGrid.Columns.GridColumn
End Class
