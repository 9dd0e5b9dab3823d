<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EidosBarcodes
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
        Me.ΕίδηBarCodesBindingSource = New System.Windows.Forms.BindingSource()
        Me.ΕίδηBarCodesTableAdapter = New TortaVex.Evteno2DataSetTableAdapters.ΕίδηBarCodesTableAdapter()
        Me.TableAdapterManager = New TortaVex.Evteno2DataSetTableAdapters.TableAdapterManager()
        Me.ΕίδηBarCodesBindingNavigator = New System.Windows.Forms.BindingNavigator()
        Me.ΈξοδοςToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΑποθήκευσηToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBarCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑναλογίαΜεΒασική = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΒασικο = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidΕίδους = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ΕίδηBarCodesGridControl = New DevExpress.XtraGrid.GridControl()
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηBarCodesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηBarCodesBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ΕίδηBarCodesBindingNavigator.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηBarCodesGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Evteno2DataSet
        '
        Me.Evteno2DataSet.DataSetName = "Evteno2DataSet"
        Me.Evteno2DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΕίδηBarCodesBindingSource
        '
        Me.ΕίδηBarCodesBindingSource.DataMember = "ΕίδηBarCodes"
        Me.ΕίδηBarCodesBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΕίδηBarCodesTableAdapter
        '
        Me.ΕίδηBarCodesTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = TortaVex.Evteno2DataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.ΕίδηBarCodesTableAdapter = Me.ΕίδηBarCodesTableAdapter
        Me.TableAdapterManager.ΕίδηTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΕναλλΜΜTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΚατηγορίεςTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΚλάσηΦΠΑTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΜονΜέτρTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΠρομηθευτέςTableAdapter = Nothing
        '
        'ΕίδηBarCodesBindingNavigator
        '
        Me.ΕίδηBarCodesBindingNavigator.AddNewItem = Nothing
        Me.ΕίδηBarCodesBindingNavigator.BindingSource = Me.ΕίδηBarCodesBindingSource
        Me.ΕίδηBarCodesBindingNavigator.CountItem = Nothing
        Me.ΕίδηBarCodesBindingNavigator.DeleteItem = Nothing
        Me.ΕίδηBarCodesBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΈξοδοςToolStripButton, Me.ΑποθήκευσηToolStripButton, Me.ToolStripButton1})
        Me.ΕίδηBarCodesBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.ΕίδηBarCodesBindingNavigator.MoveFirstItem = Nothing
        Me.ΕίδηBarCodesBindingNavigator.MoveLastItem = Nothing
        Me.ΕίδηBarCodesBindingNavigator.MoveNextItem = Nothing
        Me.ΕίδηBarCodesBindingNavigator.MovePreviousItem = Nothing
        Me.ΕίδηBarCodesBindingNavigator.Name = "ΕίδηBarCodesBindingNavigator"
        Me.ΕίδηBarCodesBindingNavigator.PositionItem = Nothing
        Me.ΕίδηBarCodesBindingNavigator.Size = New System.Drawing.Size(445, 25)
        Me.ΕίδηBarCodesBindingNavigator.TabIndex = 0
        Me.ΕίδηBarCodesBindingNavigator.Text = "BindingNavigator1"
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
        'ToolStripButton1
        '
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(65, 22)
        Me.ToolStripButton1.Text = "Διαγραφή"
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colBarCode, Me.colΑναλογίαΜεΒασική, Me.colΒασικο, Me.colidΕίδους})
        Me.GridView1.GridControl = Me.ΕίδηBarCodesGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colBarCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colBarCode
        '
        Me.colBarCode.FieldName = "BarCode"
        Me.colBarCode.Name = "colBarCode"
        Me.colBarCode.Visible = True
        Me.colBarCode.VisibleIndex = 0
        Me.colBarCode.Width = 249
        '
        'colΑναλογίαΜεΒασική
        '
        Me.colΑναλογίαΜεΒασική.FieldName = "ΑναλογίαΜεΒασική"
        Me.colΑναλογίαΜεΒασική.Name = "colΑναλογίαΜεΒασική"
        Me.colΑναλογίαΜεΒασική.Visible = True
        Me.colΑναλογίαΜεΒασική.VisibleIndex = 1
        Me.colΑναλογίαΜεΒασική.Width = 116
        '
        'colΒασικο
        '
        Me.colΒασικο.FieldName = "Βασικο"
        Me.colΒασικο.Name = "colΒασικο"
        Me.colΒασικο.Visible = True
        Me.colΒασικο.VisibleIndex = 2
        Me.colΒασικο.Width = 62
        '
        'colidΕίδους
        '
        Me.colidΕίδους.FieldName = "idΕίδους"
        Me.colidΕίδους.Name = "colidΕίδους"
        '
        'ΕίδηBarCodesGridControl
        '
        Me.ΕίδηBarCodesGridControl.DataSource = Me.ΕίδηBarCodesBindingSource
        Me.ΕίδηBarCodesGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ΕίδηBarCodesGridControl.Location = New System.Drawing.Point(0, 25)
        Me.ΕίδηBarCodesGridControl.MainView = Me.GridView1
        Me.ΕίδηBarCodesGridControl.Name = "ΕίδηBarCodesGridControl"
        Me.ΕίδηBarCodesGridControl.Size = New System.Drawing.Size(445, 277)
        Me.ΕίδηBarCodesGridControl.TabIndex = 1
        Me.ΕίδηBarCodesGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'EidosBarcodes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 302)
        Me.Controls.Add(Me.ΕίδηBarCodesGridControl)
        Me.Controls.Add(Me.ΕίδηBarCodesBindingNavigator)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "EidosBarcodes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Barcodes"
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηBarCodesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηBarCodesBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ΕίδηBarCodesBindingNavigator.ResumeLayout(False)
        Me.ΕίδηBarCodesBindingNavigator.PerformLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηBarCodesGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Evteno2DataSet As TortaVex.Evteno2DataSet
    Friend WithEvents ΕίδηBarCodesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΕίδηBarCodesTableAdapter As TortaVex.Evteno2DataSetTableAdapters.ΕίδηBarCodesTableAdapter
    Friend WithEvents TableAdapterManager As TortaVex.Evteno2DataSetTableAdapters.TableAdapterManager
    Friend WithEvents ΕίδηBarCodesBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents ΈξοδοςToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΑποθήκευσηToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBarCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑναλογίαΜεΒασική As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΒασικο As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidΕίδους As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ΕίδηBarCodesGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
End Class
