<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xf_ΛισταΠαραστατικωνΔιαβιβΛαθηΠαραμετροποιησης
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xf_ΛισταΠαραστατικωνΔιαβιβΛαθηΠαραμετροποιησης))
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.ΛισταΠαραστατικώνDataSet = New zenmetor.ΛισταΠαραστατικώνDataSet()
        Me.ΛαθηΠαραμετροποιησηςBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ΛαθηΠαραμετροποιησηςTableAdapter = New zenmetor.ΛισταΠαραστατικώνDataSetTableAdapters.ΛαθηΠαραμετροποιησηςTableAdapter()
        Me.TableAdapterManager = New zenmetor.ΛισταΠαραστατικώνDataSetTableAdapters.TableAdapterManager()
        Me.ΛαθηΠαραμετροποιησηςGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colΛάθος = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΤιμή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠερισσότερα = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.ΛισταΠαραστατικώνDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΛαθηΠαραμετροποιησηςBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΛαθηΠαραμετροποιησηςGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(861, 12)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(35, 35)
        Me.SimpleButton1.TabIndex = 3
        Me.SimpleButton1.ToolTip = "Εκτύπωση"
        '
        'ΛισταΠαραστατικώνDataSet
        '
        Me.ΛισταΠαραστατικώνDataSet.DataSetName = "ΛισταΠαραστατικώνDataSet"
        Me.ΛισταΠαραστατικώνDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΛαθηΠαραμετροποιησηςBindingSource
        '
        Me.ΛαθηΠαραμετροποιησηςBindingSource.DataMember = "ΛαθηΠαραμετροποιησης"
        Me.ΛαθηΠαραμετροποιησηςBindingSource.DataSource = Me.ΛισταΠαραστατικώνDataSet
        '
        'ΛαθηΠαραμετροποιησηςTableAdapter
        '
        Me.ΛαθηΠαραμετροποιησηςTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.Connection = Nothing
        Me.TableAdapterManager.UpdateOrder = zenmetor.ΛισταΠαραστατικώνDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίTableAdapter = Nothing
        '
        'ΛαθηΠαραμετροποιησηςGridControl
        '
        Me.ΛαθηΠαραμετροποιησηςGridControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ΛαθηΠαραμετροποιησηςGridControl.DataSource = Me.ΛαθηΠαραμετροποιησηςBindingSource
        Me.ΛαθηΠαραμετροποιησηςGridControl.Location = New System.Drawing.Point(12, 53)
        Me.ΛαθηΠαραμετροποιησηςGridControl.MainView = Me.GridView1
        Me.ΛαθηΠαραμετροποιησηςGridControl.Name = "ΛαθηΠαραμετροποιησηςGridControl"
        Me.ΛαθηΠαραμετροποιησηςGridControl.Size = New System.Drawing.Size(884, 501)
        Me.ΛαθηΠαραμετροποιησηςGridControl.TabIndex = 5
        Me.ΛαθηΠαραμετροποιησηςGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colΛάθος, Me.colΤιμή, Me.colΠερισσότερα})
        Me.GridView1.GridControl = Me.ΛαθηΠαραμετροποιησηςGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colΛάθος
        '
        Me.colΛάθος.FieldName = "Λάθος"
        Me.colΛάθος.Name = "colΛάθος"
        Me.colΛάθος.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.colΛάθος.OptionsColumn.ReadOnly = True
        Me.colΛάθος.Visible = True
        Me.colΛάθος.VisibleIndex = 0
        '
        'colΤιμή
        '
        Me.colΤιμή.FieldName = "Τιμή"
        Me.colΤιμή.Name = "colΤιμή"
        Me.colΤιμή.OptionsColumn.ReadOnly = True
        Me.colΤιμή.Visible = True
        Me.colΤιμή.VisibleIndex = 1
        '
        'colΠερισσότερα
        '
        Me.colΠερισσότερα.FieldName = "Περισσότερα"
        Me.colΠερισσότερα.Name = "colΠερισσότερα"
        Me.colΠερισσότερα.OptionsColumn.ReadOnly = True
        Me.colΠερισσότερα.Visible = True
        Me.colΠερισσότερα.VisibleIndex = 2
        '
        'xf_ΛισταΠαραστατικωνΔιαβιβΛαθηΠαραμετροποιησης
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(908, 566)
        Me.Controls.Add(Me.ΛαθηΠαραμετροποιησηςGridControl)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Name = "xf_ΛισταΠαραστατικωνΔιαβιβΛαθηΠαραμετροποιησης"
        Me.Text = "Λάθη παραμετροποίησης"
        CType(Me.ΛισταΠαραστατικώνDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΛαθηΠαραμετροποιησηςBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΛαθηΠαραμετροποιησηςGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ΛισταΠαραστατικώνDataSet As zenmetor.ΛισταΠαραστατικώνDataSet
    Friend WithEvents ΛαθηΠαραμετροποιησηςBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΛαθηΠαραμετροποιησηςTableAdapter As zenmetor.ΛισταΠαραστατικώνDataSetTableAdapters.ΛαθηΠαραμετροποιησηςTableAdapter
    Friend WithEvents TableAdapterManager As zenmetor.ΛισταΠαραστατικώνDataSetTableAdapters.TableAdapterManager
    Friend WithEvents ΛαθηΠαραμετροποιησηςGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colΛάθος As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΤιμή As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠερισσότερα As DevExpress.XtraGrid.Columns.GridColumn
End Class
