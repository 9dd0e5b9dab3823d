<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xf_συνδεσηΦΠΑ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xf_συνδεσηΦΠΑ))
        Me.αποθηκευσηSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.εκτυπωσηSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ΑΑΔΕ_πινακεςDataSet = New zenmetor.ΑΑΔΕ_πινακεςDataSet()
        Me.ΕίδηΚατΦΠΑBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΕίδηΚατΦΠΑTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΕίδηΚατΦΠΑTableAdapter()
        Me.TableAdapterManager = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.TableAdapterManager()
        Me.ΕίδηΚατΦΠΑGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΣυναλΚατΦΠΑ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditΣυναλΚατΦορολ = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ΣυναλΚατΦΠΑBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colΠοσοστό = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕίδηΚλάσηΦΠΑ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditΕιδηΚλασηΦΠΑ = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ΕίδηΚλάσηΦΠΑBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colΑΑΔΕΚατηγορίαΦΠΑ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ΑΑΔΕΚατηγορίαΦΠΑBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΑΑΔΕ_πινακεςDataSet1 = New zenmetor.ΑΑΔΕ_πινακεςDataSet()
        Me.ΕίδηΚλάσηΦΠΑTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΕίδηΚλάσηΦΠΑTableAdapter()
        Me.ΣυναλΚατΦΠΑTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΣυναλΚατΦΠΑTableAdapter()
        Me.ΑΑΔΕΚατηγορίαΦΠΑTableAdapter = New zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚατηγορίαΦΠΑTableAdapter()
        CType(Me.ΑΑΔΕ_πινακεςDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηΚατΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηΚατΦΠΑGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΣυναλΚατΦορολ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣυναλΚατΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΕιδηΚλασηΦΠΑ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηΚλάσηΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕΚατηγορίαΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑΑΔΕ_πινακεςDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'αποθηκευσηSimpleButton
        '
        Me.αποθηκευσηSimpleButton.Image = CType(resources.GetObject("αποθηκευσηSimpleButton.Image"), System.Drawing.Image)
        Me.αποθηκευσηSimpleButton.Location = New System.Drawing.Point(12, 12)
        Me.αποθηκευσηSimpleButton.Name = "αποθηκευσηSimpleButton"
        Me.αποθηκευσηSimpleButton.Size = New System.Drawing.Size(100, 35)
        Me.αποθηκευσηSimpleButton.TabIndex = 5
        Me.αποθηκευσηSimpleButton.Text = "Αποθήκευση"
        '
        'εκτυπωσηSimpleButton
        '
        Me.εκτυπωσηSimpleButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.εκτυπωσηSimpleButton.Image = CType(resources.GetObject("εκτυπωσηSimpleButton.Image"), System.Drawing.Image)
        Me.εκτυπωσηSimpleButton.Location = New System.Drawing.Point(585, 12)
        Me.εκτυπωσηSimpleButton.Name = "εκτυπωσηSimpleButton"
        Me.εκτυπωσηSimpleButton.Size = New System.Drawing.Size(35, 35)
        Me.εκτυπωσηSimpleButton.TabIndex = 4
        Me.εκτυπωσηSimpleButton.ToolTip = "Εκτύπωση"
        '
        'ΑΑΔΕ_πινακεςDataSet
        '
        Me.ΑΑΔΕ_πινακεςDataSet.DataSetName = "ΑΑΔΕ_πινακεςDataSet"
        Me.ΑΑΔΕ_πινακεςDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΕίδηΚατΦΠΑBindingSource
        '
        Me.ΕίδηΚατΦΠΑBindingSource.DataMember = "ΕίδηΚατΦΠΑ"
        Me.ΕίδηΚατΦΠΑBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'ΕίδηΚατΦΠΑTableAdapter
        '
        Me.ΕίδηΚατΦΠΑTableAdapter.ClearBeforeFill = True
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
        Me.TableAdapterManager.ΕίδηΚατΦΠΑTableAdapter = Me.ΕίδηΚατΦΠΑTableAdapter
        Me.TableAdapterManager.ΕίδηΚλάσηΦΠΑTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΜονΜέτρTableAdapter = Nothing
        Me.TableAdapterManager.ΚρατήσειςTableAdapter = Nothing
        Me.TableAdapterManager.ΠαραστατικάΠαράμετροιTableAdapter = Nothing
        Me.TableAdapterManager.ΤρόποιΠληρωμήςTableAdapter = Nothing
        '
        'ΕίδηΚατΦΠΑGridControl
        '
        Me.ΕίδηΚατΦΠΑGridControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ΕίδηΚατΦΠΑGridControl.DataSource = Me.ΕίδηΚατΦΠΑBindingSource
        Me.ΕίδηΚατΦΠΑGridControl.Location = New System.Drawing.Point(12, 53)
        Me.ΕίδηΚατΦΠΑGridControl.MainView = Me.GridView1
        Me.ΕίδηΚατΦΠΑGridControl.Name = "ΕίδηΚατΦΠΑGridControl"
        Me.ΕίδηΚατΦΠΑGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditΕιδηΚλασηΦΠΑ, Me.RepositoryItemLookUpEditΣυναλΚατΦορολ, Me.RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ})
        Me.ΕίδηΚατΦΠΑGridControl.Size = New System.Drawing.Size(608, 361)
        Me.ΕίδηΚατΦΠΑGridControl.TabIndex = 6
        Me.ΕίδηΚατΦΠΑGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colΣυναλΚατΦΠΑ, Me.colΠοσοστό, Me.colΕίδηΚλάσηΦΠΑ, Me.colΑΑΔΕΚατηγορίαΦΠΑ})
        Me.GridView1.GridControl = Me.ΕίδηΚατΦΠΑGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colΣυναλΚατΦΠΑ, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colΕίδηΚλάσηΦΠΑ, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colid
        '
        Me.colid.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colid.AppearanceCell.Options.UseBackColor = True
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colΣυναλΚατΦΠΑ
        '
        Me.colΣυναλΚατΦΠΑ.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colΣυναλΚατΦΠΑ.AppearanceCell.Options.UseBackColor = True
        Me.colΣυναλΚατΦΠΑ.ColumnEdit = Me.RepositoryItemLookUpEditΣυναλΚατΦορολ
        Me.colΣυναλΚατΦΠΑ.FieldName = "ΣυναλΚατΦΠΑ"
        Me.colΣυναλΚατΦΠΑ.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colΣυναλΚατΦΠΑ.Name = "colΣυναλΚατΦΠΑ"
        Me.colΣυναλΚατΦΠΑ.OptionsColumn.AllowFocus = False
        Me.colΣυναλΚατΦΠΑ.Visible = True
        Me.colΣυναλΚατΦΠΑ.VisibleIndex = 0
        '
        'RepositoryItemLookUpEditΣυναλΚατΦορολ
        '
        Me.RepositoryItemLookUpEditΣυναλΚατΦορολ.AutoHeight = False
        Me.RepositoryItemLookUpEditΣυναλΚατΦορολ.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditΣυναλΚατΦορολ.DataSource = Me.ΣυναλΚατΦΠΑBindingSource
        Me.RepositoryItemLookUpEditΣυναλΚατΦορολ.DisplayMember = "Περιγραφή"
        Me.RepositoryItemLookUpEditΣυναλΚατΦορολ.Name = "RepositoryItemLookUpEditΣυναλΚατΦορολ"
        Me.RepositoryItemLookUpEditΣυναλΚατΦορολ.NullText = ""
        Me.RepositoryItemLookUpEditΣυναλΚατΦορολ.ValueMember = "id"
        '
        'ΣυναλΚατΦΠΑBindingSource
        '
        Me.ΣυναλΚατΦΠΑBindingSource.DataMember = "ΣυναλΚατΦΠΑ"
        Me.ΣυναλΚατΦΠΑBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'colΠοσοστό
        '
        Me.colΠοσοστό.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colΠοσοστό.AppearanceCell.Options.UseBackColor = True
        Me.colΠοσοστό.FieldName = "Ποσοστό"
        Me.colΠοσοστό.Name = "colΠοσοστό"
        Me.colΠοσοστό.OptionsColumn.AllowFocus = False
        Me.colΠοσοστό.Visible = True
        Me.colΠοσοστό.VisibleIndex = 2
        '
        'colΕίδηΚλάσηΦΠΑ
        '
        Me.colΕίδηΚλάσηΦΠΑ.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colΕίδηΚλάσηΦΠΑ.AppearanceCell.Options.UseBackColor = True
        Me.colΕίδηΚλάσηΦΠΑ.ColumnEdit = Me.RepositoryItemLookUpEditΕιδηΚλασηΦΠΑ
        Me.colΕίδηΚλάσηΦΠΑ.FieldName = "ΕίδηΚλάσηΦΠΑ"
        Me.colΕίδηΚλάσηΦΠΑ.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colΕίδηΚλάσηΦΠΑ.Name = "colΕίδηΚλάσηΦΠΑ"
        Me.colΕίδηΚλάσηΦΠΑ.OptionsColumn.AllowFocus = False
        Me.colΕίδηΚλάσηΦΠΑ.Visible = True
        Me.colΕίδηΚλάσηΦΠΑ.VisibleIndex = 1
        '
        'RepositoryItemLookUpEditΕιδηΚλασηΦΠΑ
        '
        Me.RepositoryItemLookUpEditΕιδηΚλασηΦΠΑ.AutoHeight = False
        Me.RepositoryItemLookUpEditΕιδηΚλασηΦΠΑ.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditΕιδηΚλασηΦΠΑ.DataSource = Me.ΕίδηΚλάσηΦΠΑBindingSource
        Me.RepositoryItemLookUpEditΕιδηΚλασηΦΠΑ.DisplayMember = "Περιγραφή"
        Me.RepositoryItemLookUpEditΕιδηΚλασηΦΠΑ.Name = "RepositoryItemLookUpEditΕιδηΚλασηΦΠΑ"
        Me.RepositoryItemLookUpEditΕιδηΚλασηΦΠΑ.NullText = ""
        Me.RepositoryItemLookUpEditΕιδηΚλασηΦΠΑ.ValueMember = "id"
        '
        'ΕίδηΚλάσηΦΠΑBindingSource
        '
        Me.ΕίδηΚλάσηΦΠΑBindingSource.DataMember = "ΕίδηΚλάσηΦΠΑ"
        Me.ΕίδηΚλάσηΦΠΑBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet
        '
        'colΑΑΔΕΚατηγορίαΦΠΑ
        '
        Me.colΑΑΔΕΚατηγορίαΦΠΑ.Caption = "Κατηγορία ΦΠΑ ΑΑΔΕ"
        Me.colΑΑΔΕΚατηγορίαΦΠΑ.ColumnEdit = Me.RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ
        Me.colΑΑΔΕΚατηγορίαΦΠΑ.FieldName = "ΑΑΔΕΚατηγορίαΦΠΑ"
        Me.colΑΑΔΕΚατηγορίαΦΠΑ.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colΑΑΔΕΚατηγορίαΦΠΑ.Name = "colΑΑΔΕΚατηγορίαΦΠΑ"
        Me.colΑΑΔΕΚατηγορίαΦΠΑ.Visible = True
        Me.colΑΑΔΕΚατηγορίαΦΠΑ.VisibleIndex = 3
        Me.colΑΑΔΕΚατηγορίαΦΠΑ.Width = 142
        '
        'RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ
        '
        Me.RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ.AutoHeight = False
        Me.RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(CType(2, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ.DataSource = Me.ΑΑΔΕΚατηγορίαΦΠΑBindingSource
        Me.RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ.DisplayMember = "ΠεριπτώσειςΠοσοστούΦΠΑ"
        Me.RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ.DropDownRows = 10
        Me.RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ.Name = "RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ"
        Me.RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ.NullText = ""
        Me.RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ.PopupWidth = 500
        Me.RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ.ValueMember = "Κωδικός"
        '
        'ΑΑΔΕΚατηγορίαΦΠΑBindingSource
        '
        Me.ΑΑΔΕΚατηγορίαΦΠΑBindingSource.DataMember = "ΑΑΔΕΚατηγορίαΦΠΑ"
        Me.ΑΑΔΕΚατηγορίαΦΠΑBindingSource.DataSource = Me.ΑΑΔΕ_πινακεςDataSet1
        '
        'ΑΑΔΕ_πινακεςDataSet1
        '
        Me.ΑΑΔΕ_πινακεςDataSet1.DataSetName = "ΑΑΔΕ_πινακεςDataSet"
        Me.ΑΑΔΕ_πινακεςDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΕίδηΚλάσηΦΠΑTableAdapter
        '
        Me.ΕίδηΚλάσηΦΠΑTableAdapter.ClearBeforeFill = True
        '
        'ΣυναλΚατΦΠΑTableAdapter
        '
        Me.ΣυναλΚατΦΠΑTableAdapter.ClearBeforeFill = True
        '
        'ΑΑΔΕΚατηγορίαΦΠΑTableAdapter
        '
        Me.ΑΑΔΕΚατηγορίαΦΠΑTableAdapter.ClearBeforeFill = True
        '
        'xf_συνδεσηΦΠΑ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 426)
        Me.Controls.Add(Me.ΕίδηΚατΦΠΑGridControl)
        Me.Controls.Add(Me.αποθηκευσηSimpleButton)
        Me.Controls.Add(Me.εκτυπωσηSimpleButton)
        Me.Name = "xf_συνδεσηΦΠΑ"
        Me.Text = "xf_συνδεσηΦΠΑ"
        CType(Me.ΑΑΔΕ_πινακεςDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηΚατΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηΚατΦΠΑGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΣυναλΚατΦορολ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλΚατΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΕιδηΚλασηΦΠΑ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηΚλάσηΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕΚατηγορίαΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑΑΔΕ_πινακεςDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents αποθηκευσηSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents εκτυπωσηSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ΑΑΔΕ_πινακεςDataSet As zenmetor.ΑΑΔΕ_πινακεςDataSet
    Friend WithEvents ΕίδηΚατΦΠΑBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΕίδηΚατΦΠΑTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΕίδηΚατΦΠΑTableAdapter
    Friend WithEvents TableAdapterManager As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.TableAdapterManager
    Friend WithEvents ΕίδηΚατΦΠΑGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΣυναλΚατΦΠΑ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠοσοστό As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΕίδηΚλάσηΦΠΑ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑΑΔΕΚατηγορίαΦΠΑ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEditΕιδηΚλασηΦΠΑ As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ΕίδηΚλάσηΦΠΑBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΕίδηΚλάσηΦΠΑTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΕίδηΚλάσηΦΠΑTableAdapter
    Friend WithEvents RepositoryItemLookUpEditΣυναλΚατΦορολ As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ΣυναλΚατΦΠΑBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΣυναλΚατΦΠΑTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΣυναλΚατΦΠΑTableAdapter
    Friend WithEvents RepositoryItemLookUpEditΚατΦΠΑΑΑΔΕ As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ΑΑΔΕ_πινακεςDataSet1 As zenmetor.ΑΑΔΕ_πινακεςDataSet
    Friend WithEvents ΑΑΔΕΚατηγορίαΦΠΑBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΑΑΔΕΚατηγορίαΦΠΑTableAdapter As zenmetor.ΑΑΔΕ_πινακεςDataSetTableAdapters.ΑΑΔΕΚατηγορίαΦΠΑTableAdapter
End Class
