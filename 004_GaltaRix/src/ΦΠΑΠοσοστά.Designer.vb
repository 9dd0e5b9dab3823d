Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ΦΠΑΠοσοστά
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.Evteno2DataSet = New GaltaRix.evteno2DataSet()
        Me.ΕίδηΚατΦΠΑBindingSource = New System.Windows.Forms.BindingSource()
        Me.ΕίδηΚατΦΠΑTableAdapter = New GaltaRix.evteno2DataSetTableAdapters.ΕίδηΚατΦΠΑTableAdapter()
        Me.TableAdapterManager = New GaltaRix.evteno2DataSetTableAdapters.TableAdapterManager()
        Me.ΕίδηΚλάσηΦΠΑTableAdapter = New GaltaRix.evteno2DataSetTableAdapters.ΕίδηΚλάσηΦΠΑTableAdapter()
        Me.ΣυναλΚατΦΠΑTableAdapter = New GaltaRix.evteno2DataSetTableAdapters.ΣυναλΚατΦΠΑTableAdapter()
        Me.ΕίδηΚατΦΠΑBindingNavigator = New System.Windows.Forms.BindingNavigator()
        Me.ΕκτύπωσηToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΔιαγραφήToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΕίδηΚατΦΠΑGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΣυναλΚατΦΠΑ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠοσοστό = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.colΕίδηΚλάσηΦΠΑ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ΣυναλΚατΦΠΑBindingSource = New System.Windows.Forms.BindingSource()
        Me.ΕίδηΚλάσηΦΠΑBindingSource = New System.Windows.Forms.BindingSource()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηΚατΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηΚατΦΠΑBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ΕίδηΚατΦΠΑBindingNavigator.SuspendLayout()
        CType(Me.ΕίδηΚατΦΠΑGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣυναλΚατΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηΚλάσηΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Evteno2DataSet
        '
        Me.Evteno2DataSet.DataSetName = "evteno2DataSet"
        Me.Evteno2DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΕίδηΚατΦΠΑBindingSource
        '
        Me.ΕίδηΚατΦΠΑBindingSource.DataMember = "ΕίδηΚατΦΠΑ"
        Me.ΕίδηΚατΦΠΑBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΕίδηΚατΦΠΑTableAdapter
        '
        Me.ΕίδηΚατΦΠΑTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = GaltaRix.evteno2DataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.ΕίδηΚατΦΠΑTableAdapter = Me.ΕίδηΚατΦΠΑTableAdapter
        Me.TableAdapterManager.ΕίδηΚλάσηΦΠΑTableAdapter = Me.ΕίδηΚλάσηΦΠΑTableAdapter
        Me.TableAdapterManager.ΠαραστατικάΟμάδαTableAdapter = Nothing
        Me.TableAdapterManager.ΠαραστατικάΠαράμετροιTableAdapter = Nothing
        Me.TableAdapterManager.ΠαραστατικάΠαράμετροιΛεπτΕκτTableAdapter = Nothing
        Me.TableAdapterManager.ΣυναλΚατΦΠΑTableAdapter = Me.ΣυναλΚατΦΠΑTableAdapter
        Me.TableAdapterManager.ΤρόποιΠληρωμήςTableAdapter = Nothing
        '
        'ΕίδηΚλάσηΦΠΑTableAdapter
        '
        Me.ΕίδηΚλάσηΦΠΑTableAdapter.ClearBeforeFill = True
        '
        'ΣυναλΚατΦΠΑTableAdapter
        '
        Me.ΣυναλΚατΦΠΑTableAdapter.ClearBeforeFill = True
        '
        'ΕίδηΚατΦΠΑBindingNavigator
        '
        Me.ΕίδηΚατΦΠΑBindingNavigator.AddNewItem = Nothing
        Me.ΕίδηΚατΦΠΑBindingNavigator.BindingSource = Me.ΕίδηΚατΦΠΑBindingSource
        Me.ΕίδηΚατΦΠΑBindingNavigator.CountItem = Nothing
        Me.ΕίδηΚατΦΠΑBindingNavigator.DeleteItem = Nothing
        Me.ΕίδηΚατΦΠΑBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΕκτύπωσηToolStripButton, Me.ΔιαγραφήToolStripButton})
        Me.ΕίδηΚατΦΠΑBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.ΕίδηΚατΦΠΑBindingNavigator.MoveFirstItem = Nothing
        Me.ΕίδηΚατΦΠΑBindingNavigator.MoveLastItem = Nothing
        Me.ΕίδηΚατΦΠΑBindingNavigator.MoveNextItem = Nothing
        Me.ΕίδηΚατΦΠΑBindingNavigator.MovePreviousItem = Nothing
        Me.ΕίδηΚατΦΠΑBindingNavigator.Name = "ΕίδηΚατΦΠΑBindingNavigator"
        Me.ΕίδηΚατΦΠΑBindingNavigator.PositionItem = Nothing
        Me.ΕίδηΚατΦΠΑBindingNavigator.Size = New System.Drawing.Size(513, 25)
        Me.ΕίδηΚατΦΠΑBindingNavigator.TabIndex = 0
        Me.ΕίδηΚατΦΠΑBindingNavigator.Text = "BindingNavigator1"
        '
        'ΕκτύπωσηToolStripButton
        '
        Me.ΕκτύπωσηToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ΕκτύπωσηToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΕκτύπωσηToolStripButton.Name = "ΕκτύπωσηToolStripButton"
        Me.ΕκτύπωσηToolStripButton.Size = New System.Drawing.Size(69, 22)
        Me.ΕκτύπωσηToolStripButton.Text = "Εκτύπωση"
        '
        'ΔιαγραφήToolStripButton
        '
        Me.ΔιαγραφήToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΔιαγραφήToolStripButton.Name = "ΔιαγραφήToolStripButton"
        Me.ΔιαγραφήToolStripButton.Size = New System.Drawing.Size(65, 22)
        Me.ΔιαγραφήToolStripButton.Text = "Διαγραφή"
        '
        'ΕίδηΚατΦΠΑGridControl
        '
        Me.ΕίδηΚατΦΠΑGridControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ΕίδηΚατΦΠΑGridControl.DataSource = Me.ΕίδηΚατΦΠΑBindingSource
        Me.ΕίδηΚατΦΠΑGridControl.Location = New System.Drawing.Point(12, 28)
        Me.ΕίδηΚατΦΠΑGridControl.MainView = Me.GridView1
        Me.ΕίδηΚατΦΠΑGridControl.Name = "ΕίδηΚατΦΠΑGridControl"
        Me.ΕίδηΚατΦΠΑGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemLookUpEdit1})
        Me.ΕίδηΚατΦΠΑGridControl.Size = New System.Drawing.Size(489, 303)
        Me.ΕίδηΚατΦΠΑGridControl.TabIndex = 1
        Me.ΕίδηΚατΦΠΑGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.coldt, Me.colΣυναλΚατΦΠΑ, Me.colΠοσοστό, Me.colΕίδηΚλάσηΦΠΑ})
        Me.GridView1.GridControl = Me.ΕίδηΚατΦΠΑGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colΣυναλΚατΦΠΑ, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colΕίδηΚλάσηΦΠΑ, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'coldt
        '
        Me.coldt.FieldName = "dt"
        Me.coldt.Name = "coldt"
        Me.coldt.OptionsColumn.ReadOnly = True
        '
        'colΣυναλΚατΦΠΑ
        '
        Me.colΣυναλΚατΦΠΑ.FieldName = "ΣυναλΚατΦΠΑ"
        Me.colΣυναλΚατΦΠΑ.Name = "colΣυναλΚατΦΠΑ"
        Me.colΣυναλΚατΦΠΑ.Visible = True
        Me.colΣυναλΚατΦΠΑ.VisibleIndex = 0
        Me.colΣυναλΚατΦΠΑ.Width = 155
        '
        'colΠοσοστό
        '
        Me.colΠοσοστό.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.colΠοσοστό.FieldName = "Ποσοστό"
        Me.colΠοσοστό.Name = "colΠοσοστό"
        Me.colΠοσοστό.Visible = True
        Me.colΠοσοστό.VisibleIndex = 2
        Me.colΠοσοστό.Width = 84
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        Me.RepositoryItemCalcEdit1.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        '
        'colΕίδηΚλάσηΦΠΑ
        '
        Me.colΕίδηΚλάσηΦΠΑ.FieldName = "ΕίδηΚλάσηΦΠΑ"
        Me.colΕίδηΚλάσηΦΠΑ.Name = "colΕίδηΚλάσηΦΠΑ"
        Me.colΕίδηΚλάσηΦΠΑ.Visible = True
        Me.colΕίδηΚλάσηΦΠΑ.VisibleIndex = 1
        Me.colΕίδηΚλάσηΦΠΑ.Width = 136
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'ΣυναλΚατΦΠΑBindingSource
        '
        Me.ΣυναλΚατΦΠΑBindingSource.DataMember = "ΣυναλΚατΦΠΑ"
        Me.ΣυναλΚατΦΠΑBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΕίδηΚλάσηΦΠΑBindingSource
        '
        Me.ΕίδηΚλάσηΦΠΑBindingSource.DataMember = "ΕίδηΚλάσηΦΠΑ"
        Me.ΕίδηΚλάσηΦΠΑBindingSource.DataSource = Me.Evteno2DataSet
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.SimpleButton1.Location = New System.Drawing.Point(400, 337)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(101, 34)
        Me.SimpleButton1.TabIndex = 2
        Me.SimpleButton1.Text = "ΟΚ"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton2.Location = New System.Drawing.Point(271, 337)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(101, 34)
        Me.SimpleButton2.TabIndex = 3
        Me.SimpleButton2.Text = "Άκυρο"
        '
        'ΦΠΑΠοσοστά
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(513, 383)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.ΕίδηΚατΦΠΑGridControl)
        Me.Controls.Add(Me.ΕίδηΚατΦΠΑBindingNavigator)
        Me.Name = "ΦΠΑΠοσοστά"
        Me.Text = "ΦΠΑ - Ποσοστά"
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηΚατΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηΚατΦΠΑBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ΕίδηΚατΦΠΑBindingNavigator.ResumeLayout(False)
        Me.ΕίδηΚατΦΠΑBindingNavigator.PerformLayout()
        CType(Me.ΕίδηΚατΦΠΑGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλΚατΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηΚλάσηΦΠΑBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Evteno2DataSet As GaltaRix.evteno2DataSet
    Friend WithEvents ΕίδηΚατΦΠΑBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΕίδηΚατΦΠΑTableAdapter As GaltaRix.evteno2DataSetTableAdapters.ΕίδηΚατΦΠΑTableAdapter
    Friend WithEvents TableAdapterManager As GaltaRix.evteno2DataSetTableAdapters.TableAdapterManager
    Friend WithEvents ΕίδηΚατΦΠΑBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents ΕίδηΚατΦΠΑGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΣυναλΚατΦΠΑ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠοσοστό As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΕίδηΚλάσηΦΠΑ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ΕίδηΚλάσηΦΠΑTableAdapter As GaltaRix.evteno2DataSetTableAdapters.ΕίδηΚλάσηΦΠΑTableAdapter
    Friend WithEvents ΕίδηΚλάσηΦΠΑBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΣυναλΚατΦΠΑTableAdapter As GaltaRix.evteno2DataSetTableAdapters.ΣυναλΚατΦΠΑTableAdapter
    Friend WithEvents ΣυναλΚατΦΠΑBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents ΕκτύπωσηToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ΔιαγραφήToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
