<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EidKvdProm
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
        Me.ΕίδηΠρομηθευτέςBindingSource = New System.Windows.Forms.BindingSource()
        Me.ΕίδηΠρομηθευτέςTableAdapter = New TortaVex.Evteno2DataSetTableAdapters.ΕίδηΠρομηθευτέςTableAdapter()
        Me.TableAdapterManager = New TortaVex.Evteno2DataSetTableAdapters.TableAdapterManager()
        Me.ΕίδηΠρομηθευτέςBindingNavigator = New System.Windows.Forms.BindingNavigator()
        Me.ΈξοδοςToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΑποθήκευσηToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ΕίδηΠρομηθευτέςGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚωδικοποίσήΤου = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠρομηθευτήςGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit_Προμηθευτες = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ΣυναλλασσόμενοιBindingSource = New System.Windows.Forms.BindingSource()
        Me.colΒασικός = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidΕίδους = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ΣυναλλασσόμενοιTableAdapter = New TortaVex.Evteno2DataSetTableAdapters.ΣυναλλασσόμενοιTableAdapter()
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηΠρομηθευτέςBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕίδηΠρομηθευτέςBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ΕίδηΠρομηθευτέςBindingNavigator.SuspendLayout()
        CType(Me.ΕίδηΠρομηθευτέςGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit_Προμηθευτες, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣυναλλασσόμενοιBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Evteno2DataSet
        '
        Me.Evteno2DataSet.DataSetName = "Evteno2DataSet"
        Me.Evteno2DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΕίδηΠρομηθευτέςBindingSource
        '
        Me.ΕίδηΠρομηθευτέςBindingSource.DataMember = "ΕίδηΠρομηθευτές"
        Me.ΕίδηΠρομηθευτέςBindingSource.DataSource = Me.Evteno2DataSet
        '
        'ΕίδηΠρομηθευτέςTableAdapter
        '
        Me.ΕίδηΠρομηθευτέςTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = TortaVex.Evteno2DataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.ΕίδηBarCodesTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΕναλλΜΜTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΚατηγορίεςTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΚλάσηΦΠΑTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΜονΜέτρTableAdapter = Nothing
        Me.TableAdapterManager.ΕίδηΠρομηθευτέςTableAdapter = Me.ΕίδηΠρομηθευτέςTableAdapter
        '
        'ΕίδηΠρομηθευτέςBindingNavigator
        '
        Me.ΕίδηΠρομηθευτέςBindingNavigator.AddNewItem = Nothing
        Me.ΕίδηΠρομηθευτέςBindingNavigator.BindingSource = Me.ΕίδηΠρομηθευτέςBindingSource
        Me.ΕίδηΠρομηθευτέςBindingNavigator.CountItem = Nothing
        Me.ΕίδηΠρομηθευτέςBindingNavigator.DeleteItem = Nothing
        Me.ΕίδηΠρομηθευτέςBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΈξοδοςToolStripButton, Me.ΑποθήκευσηToolStripButton, Me.ToolStripButton1})
        Me.ΕίδηΠρομηθευτέςBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.ΕίδηΠρομηθευτέςBindingNavigator.MoveFirstItem = Nothing
        Me.ΕίδηΠρομηθευτέςBindingNavigator.MoveLastItem = Nothing
        Me.ΕίδηΠρομηθευτέςBindingNavigator.MoveNextItem = Nothing
        Me.ΕίδηΠρομηθευτέςBindingNavigator.MovePreviousItem = Nothing
        Me.ΕίδηΠρομηθευτέςBindingNavigator.Name = "ΕίδηΠρομηθευτέςBindingNavigator"
        Me.ΕίδηΠρομηθευτέςBindingNavigator.PositionItem = Nothing
        Me.ΕίδηΠρομηθευτέςBindingNavigator.Size = New System.Drawing.Size(445, 25)
        Me.ΕίδηΠρομηθευτέςBindingNavigator.TabIndex = 0
        Me.ΕίδηΠρομηθευτέςBindingNavigator.Text = "BindingNavigator1"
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
        'ΕίδηΠρομηθευτέςGridControl
        '
        Me.ΕίδηΠρομηθευτέςGridControl.DataSource = Me.ΕίδηΠρομηθευτέςBindingSource
        Me.ΕίδηΠρομηθευτέςGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ΕίδηΠρομηθευτέςGridControl.Location = New System.Drawing.Point(0, 25)
        Me.ΕίδηΠρομηθευτέςGridControl.MainView = Me.GridView1
        Me.ΕίδηΠρομηθευτέςGridControl.Name = "ΕίδηΠρομηθευτέςGridControl"
        Me.ΕίδηΠρομηθευτέςGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit_Προμηθευτες})
        Me.ΕίδηΠρομηθευτέςGridControl.Size = New System.Drawing.Size(445, 277)
        Me.ΕίδηΠρομηθευτέςGridControl.TabIndex = 1
        Me.ΕίδηΠρομηθευτέςGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colΚωδικοποίσήΤου, Me.colΠρομηθευτήςGUID, Me.colΒασικός, Me.colidΕίδους})
        Me.GridView1.GridControl = Me.ΕίδηΠρομηθευτέςGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colΚωδικοποίσήΤου
        '
        Me.colΚωδικοποίσήΤου.Caption = "Κωδικοποίησή του"
        Me.colΚωδικοποίσήΤου.FieldName = "ΚωδικοποίσήΤου"
        Me.colΚωδικοποίσήΤου.Name = "colΚωδικοποίσήΤου"
        Me.colΚωδικοποίσήΤου.Visible = True
        Me.colΚωδικοποίσήΤου.VisibleIndex = 1
        Me.colΚωδικοποίσήΤου.Width = 691
        '
        'colΠρομηθευτήςGUID
        '
        Me.colΠρομηθευτήςGUID.Caption = "Προμηθευτής"
        Me.colΠρομηθευτήςGUID.ColumnEdit = Me.RepositoryItemLookUpEdit_Προμηθευτες
        Me.colΠρομηθευτήςGUID.FieldName = "ΠρομηθευτήςGUID"
        Me.colΠρομηθευτήςGUID.Name = "colΠρομηθευτήςGUID"
        Me.colΠρομηθευτήςGUID.Visible = True
        Me.colΠρομηθευτήςGUID.VisibleIndex = 0
        Me.colΠρομηθευτήςGUID.Width = 471
        '
        'RepositoryItemLookUpEdit_Προμηθευτες
        '
        Me.RepositoryItemLookUpEdit_Προμηθευτες.AutoHeight = False
        Me.RepositoryItemLookUpEdit_Προμηθευτες.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit_Προμηθευτες.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 300, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Επωνυμία", "Επωνυμία", 56, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.RepositoryItemLookUpEdit_Προμηθευτες.DataSource = Me.ΣυναλλασσόμενοιBindingSource
        Me.RepositoryItemLookUpEdit_Προμηθευτες.DisplayMember = "Επωνυμία"
        Me.RepositoryItemLookUpEdit_Προμηθευτες.Name = "RepositoryItemLookUpEdit_Προμηθευτες"
        Me.RepositoryItemLookUpEdit_Προμηθευτες.NullText = ""
        Me.RepositoryItemLookUpEdit_Προμηθευτες.ValueMember = "id"
        '
        'ΣυναλλασσόμενοιBindingSource
        '
        Me.ΣυναλλασσόμενοιBindingSource.DataMember = "Συναλλασσόμενοι"
        Me.ΣυναλλασσόμενοιBindingSource.DataSource = Me.Evteno2DataSet
        '
        'colΒασικός
        '
        Me.colΒασικός.FieldName = "Βασικός"
        Me.colΒασικός.Name = "colΒασικός"
        Me.colΒασικός.Visible = True
        Me.colΒασικός.VisibleIndex = 2
        Me.colΒασικός.Width = 252
        '
        'colidΕίδους
        '
        Me.colidΕίδους.FieldName = "idΕίδους"
        Me.colidΕίδους.Name = "colidΕίδους"
        '
        'ΣυναλλασσόμενοιTableAdapter
        '
        Me.ΣυναλλασσόμενοιTableAdapter.ClearBeforeFill = True
        '
        'EidKvdProm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 302)
        Me.Controls.Add(Me.ΕίδηΠρομηθευτέςGridControl)
        Me.Controls.Add(Me.ΕίδηΠρομηθευτέςBindingNavigator)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "EidKvdProm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Κωδικοποίηση"
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηΠρομηθευτέςBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕίδηΠρομηθευτέςBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ΕίδηΠρομηθευτέςBindingNavigator.ResumeLayout(False)
        Me.ΕίδηΠρομηθευτέςBindingNavigator.PerformLayout()
        CType(Me.ΕίδηΠρομηθευτέςGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit_Προμηθευτες, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυναλλασσόμενοιBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Evteno2DataSet As TortaVex.Evteno2DataSet
    Friend WithEvents ΕίδηΠρομηθευτέςBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΕίδηΠρομηθευτέςTableAdapter As TortaVex.Evteno2DataSetTableAdapters.ΕίδηΠρομηθευτέςTableAdapter
    Friend WithEvents TableAdapterManager As TortaVex.Evteno2DataSetTableAdapters.TableAdapterManager
    Friend WithEvents ΕίδηΠρομηθευτέςBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents ΕίδηΠρομηθευτέςGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΚωδικοποίσήΤου As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠρομηθευτήςGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΒασικός As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidΕίδους As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit_Προμηθευτες As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ΣυναλλασσόμενοιBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΣυναλλασσόμενοιTableAdapter As TortaVex.Evteno2DataSetTableAdapters.ΣυναλλασσόμενοιTableAdapter
    Friend WithEvents ΈξοδοςToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΑποθήκευσηToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
End Class
