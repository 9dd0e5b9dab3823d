<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ΛισταΑπογραφών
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
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.ΑπογραφέςΕιδώνΕπικεφBindingSource = New System.Windows.Forms.BindingSource()
        Me.Evteno2DataSetΑπογραφέςΕιδών = New TortaVex.Evteno2DataSetΑπογραφέςΕιδών()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΗμερομηνία = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠαραστατικό = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠεριγραφή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑποτίμησηΒάσει = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΛογιστικήΑπογραφή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ΑπογραφέςΕιδώνΕπικεφTableAdapter = New TortaVex.Evteno2DataSetΑπογραφέςΕιδώνTableAdapters.ΑπογραφέςΕιδώνΕπικεφTableAdapter()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.IdTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ΑπογραφέςΕιδώνΛεπτGridControl = New DevExpress.XtraGrid.GridControl()
        Me.ΑπογραφέςΕιδώνΛεπτBindingSource = New System.Windows.Forms.BindingSource()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕπικεφGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΕίδουςGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠοσότητα = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΤιμή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑξία = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΚωδικόςΕίδους = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΠεριγραφήΕίδους = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΜονάδαΜέτρησης = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΣειρά = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ΑπογραφέςΕιδώνΛεπτTableAdapter = New TortaVex.Evteno2DataSetΑπογραφέςΕιδώνTableAdapters.ΑπογραφέςΕιδώνΛεπτTableAdapter()
        Me.TableAdapterManager = New TortaVex.Evteno2DataSetΑπογραφέςΕιδώνTableAdapters.TableAdapterManager()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.BindingNavigator2 = New System.Windows.Forms.BindingNavigator()
        Me.ΕξοδοςΜετρήσειςToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΑποθήκευσηToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator()
        Me.ΕξοδοςToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΝέαΕγγραφήToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΜεταβολήToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΔιαγραφήToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΛογιστικήΑπογραφήCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ΑποτίμησηΒάσειLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ΠεριγραφήTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΠαραστατικόTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΗμερομηνίαDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.ΑπογραφέςLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ΑπογραφήLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑπογραφέςΕιδώνΕπικεφBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Evteno2DataSetΑπογραφέςΕιδών, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.IdTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑπογραφέςΕιδώνΛεπτGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑπογραφέςΕιδώνΛεπτBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator2.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.ΛογιστικήΑπογραφήCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑποτίμησηΒάσειLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠεριγραφήTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠαραστατικόTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΗμερομηνίαDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΗμερομηνίαDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑπογραφέςLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΑπογραφήLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.ΑπογραφέςΕιδώνΕπικεφBindingSource
        Me.GridControl1.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.First.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridControl1.Location = New System.Drawing.Point(36, 111)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(818, 479)
        Me.GridControl1.TabIndex = 3
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ΑπογραφέςΕιδώνΕπικεφBindingSource
        '
        Me.ΑπογραφέςΕιδώνΕπικεφBindingSource.DataMember = "ΑπογραφέςΕιδώνΕπικεφ"
        Me.ΑπογραφέςΕιδώνΕπικεφBindingSource.DataSource = Me.Evteno2DataSetΑπογραφέςΕιδών
        '
        'Evteno2DataSetΑπογραφέςΕιδών
        '
        Me.Evteno2DataSetΑπογραφέςΕιδών.DataSetName = "Evteno2DataSetΑπογραφέςΕιδών"
        Me.Evteno2DataSetΑπογραφέςΕιδών.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colΗμερομηνία, Me.colΠαραστατικό, Me.colΠεριγραφή, Me.colΑποτίμησηΒάσει, Me.colΛογιστικήΑπογραφή})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colΗμερομηνία, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colΗμερομηνία
        '
        Me.colΗμερομηνία.FieldName = "Ημερομηνία"
        Me.colΗμερομηνία.Name = "colΗμερομηνία"
        Me.colΗμερομηνία.Visible = True
        Me.colΗμερομηνία.VisibleIndex = 0
        Me.colΗμερομηνία.Width = 91
        '
        'colΠαραστατικό
        '
        Me.colΠαραστατικό.FieldName = "Παραστατικό"
        Me.colΠαραστατικό.Name = "colΠαραστατικό"
        Me.colΠαραστατικό.Width = 71
        '
        'colΠεριγραφή
        '
        Me.colΠεριγραφή.FieldName = "Περιγραφή"
        Me.colΠεριγραφή.Name = "colΠεριγραφή"
        Me.colΠεριγραφή.Visible = True
        Me.colΠεριγραφή.VisibleIndex = 1
        Me.colΠεριγραφή.Width = 340
        '
        'colΑποτίμησηΒάσει
        '
        Me.colΑποτίμησηΒάσει.FieldName = "ΑποτίμησηΒάσει"
        Me.colΑποτίμησηΒάσει.Name = "colΑποτίμησηΒάσει"
        Me.colΑποτίμησηΒάσει.Visible = True
        Me.colΑποτίμησηΒάσει.VisibleIndex = 2
        Me.colΑποτίμησηΒάσει.Width = 108
        '
        'colΛογιστικήΑπογραφή
        '
        Me.colΛογιστικήΑπογραφή.FieldName = "ΛογιστικήΑπογραφή"
        Me.colΛογιστικήΑπογραφή.Name = "colΛογιστικήΑπογραφή"
        Me.colΛογιστικήΑπογραφή.Visible = True
        Me.colΛογιστικήΑπογραφή.VisibleIndex = 3
        Me.colΛογιστικήΑπογραφή.Width = 129
        '
        'ΑπογραφέςΕιδώνΕπικεφTableAdapter
        '
        Me.ΑπογραφέςΕιδώνΕπικεφTableAdapter.ClearBeforeFill = True
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.AutoScroll = True
        Me.XtraTabPage2.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(792, 414)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LayoutControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(792, 414)
        Me.PanelControl1.TabIndex = 0
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.IdTextEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(788, 410)
        Me.LayoutControl1.TabIndex = 0
        '
        'IdTextEdit
        '
        Me.IdTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑπογραφέςΕιδώνΕπικεφBindingSource, "id", True))
        Me.IdTextEdit.Location = New System.Drawing.Point(81, 12)
        Me.IdTextEdit.Name = "IdTextEdit"
        Me.IdTextEdit.Size = New System.Drawing.Size(792, 20)
        Me.IdTextEdit.StyleController = Me.LayoutControl1
        Me.IdTextEdit.TabIndex = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.IdTextEdit
        Me.LayoutControlItem2.CustomizationFormText = "id:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(865, 24)
        Me.LayoutControlItem2.Text = "id:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(788, 410)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Στοιχεία απογραφής:"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(768, 125)
        Me.LayoutControlGroup2.Text = "Στοιχεία απογραφής:"
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 66)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(744, 16)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(744, 66)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Μετρήσεις:"
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 125)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(768, 265)
        Me.LayoutControlGroup3.Text = "Μετρήσεις:"
        '
        'ΑπογραφέςΕιδώνΛεπτGridControl
        '
        Me.ΑπογραφέςΕιδώνΛεπτGridControl.DataSource = Me.ΑπογραφέςΕιδώνΛεπτBindingSource
        Me.ΑπογραφέςΕιδώνΛεπτGridControl.Location = New System.Drawing.Point(36, 263)
        Me.ΑπογραφέςΕιδώνΛεπτGridControl.MainView = Me.GridView2
        Me.ΑπογραφέςΕιδώνΛεπτGridControl.Name = "ΑπογραφέςΕιδώνΛεπτGridControl"
        Me.ΑπογραφέςΕιδώνΛεπτGridControl.Size = New System.Drawing.Size(818, 327)
        Me.ΑπογραφέςΕιδώνΛεπτGridControl.TabIndex = 1
        Me.ΑπογραφέςΕιδώνΛεπτGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'ΑπογραφέςΕιδώνΛεπτBindingSource
        '
        Me.ΑπογραφέςΕιδώνΛεπτBindingSource.DataSource = Me.ΑπογραφέςΕιδώνΕπικεφBindingSource
        Me.ΑπογραφέςΕιδώνΛεπτBindingSource.DataMember = "ΑπογραφέςΕιδώνΕπικεφ_ΑπογραφέςΕιδώνΛεπτ"
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid1, Me.colΕπικεφGUID, Me.colΕίδουςGUID, Me.colΠοσότητα, Me.colΤιμή, Me.colΑξία, Me.colΚωδικόςΕίδους, Me.colΠεριγραφήΕίδους, Me.colΜονάδαΜέτρησης, Me.colΣειρά})
        Me.GridView2.GridControl = Me.ΑπογραφέςΕιδώνΛεπτGridControl
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'colid1
        '
        Me.colid1.FieldName = "id"
        Me.colid1.Name = "colid1"
        Me.colid1.Visible = True
        Me.colid1.VisibleIndex = 0
        '
        'colΕπικεφGUID
        '
        Me.colΕπικεφGUID.FieldName = "ΕπικεφGUID"
        Me.colΕπικεφGUID.Name = "colΕπικεφGUID"
        Me.colΕπικεφGUID.Visible = True
        Me.colΕπικεφGUID.VisibleIndex = 1
        '
        'colΕίδουςGUID
        '
        Me.colΕίδουςGUID.FieldName = "ΕίδουςGUID"
        Me.colΕίδουςGUID.Name = "colΕίδουςGUID"
        Me.colΕίδουςGUID.Visible = True
        Me.colΕίδουςGUID.VisibleIndex = 2
        '
        'colΠοσότητα
        '
        Me.colΠοσότητα.FieldName = "Ποσότητα"
        Me.colΠοσότητα.Name = "colΠοσότητα"
        Me.colΠοσότητα.Visible = True
        Me.colΠοσότητα.VisibleIndex = 7
        '
        'colΤιμή
        '
        Me.colΤιμή.FieldName = "Τιμή"
        Me.colΤιμή.Name = "colΤιμή"
        Me.colΤιμή.Visible = True
        Me.colΤιμή.VisibleIndex = 8
        '
        'colΑξία
        '
        Me.colΑξία.FieldName = "Αξία"
        Me.colΑξία.Name = "colΑξία"
        Me.colΑξία.Visible = True
        Me.colΑξία.VisibleIndex = 9
        '
        'colΚωδικόςΕίδους
        '
        Me.colΚωδικόςΕίδους.FieldName = "ΚωδικόςΕίδους"
        Me.colΚωδικόςΕίδους.Name = "colΚωδικόςΕίδους"
        Me.colΚωδικόςΕίδους.Visible = True
        Me.colΚωδικόςΕίδους.VisibleIndex = 4
        '
        'colΠεριγραφήΕίδους
        '
        Me.colΠεριγραφήΕίδους.FieldName = "ΠεριγραφήΕίδους"
        Me.colΠεριγραφήΕίδους.Name = "colΠεριγραφήΕίδους"
        Me.colΠεριγραφήΕίδους.Visible = True
        Me.colΠεριγραφήΕίδους.VisibleIndex = 5
        '
        'colΜονάδαΜέτρησης
        '
        Me.colΜονάδαΜέτρησης.FieldName = "ΜονάδαΜέτρησης"
        Me.colΜονάδαΜέτρησης.Name = "colΜονάδαΜέτρησης"
        Me.colΜονάδαΜέτρησης.Visible = True
        Me.colΜονάδαΜέτρησης.VisibleIndex = 6
        '
        'colΣειρά
        '
        Me.colΣειρά.FieldName = "Σειρά"
        Me.colΣειρά.Name = "colΣειρά"
        Me.colΣειρά.Visible = True
        Me.colΣειρά.VisibleIndex = 3
        '
        'ΑπογραφέςΕιδώνΛεπτTableAdapter
        '
        Me.ΑπογραφέςΕιδώνΛεπτTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = TortaVex.Evteno2DataSetΑπογραφέςΕιδώνTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.ΑπογραφέςΕιδώνΕπικεφTableAdapter = Me.ΑπογραφέςΕιδώνΕπικεφTableAdapter
        Me.TableAdapterManager.ΑπογραφέςΕιδώνΛεπτTableAdapter = Me.ΑπογραφέςΕιδώνΛεπτTableAdapter
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.BindingNavigator2)
        Me.LayoutControl3.Controls.Add(Me.BindingNavigator1)
        Me.LayoutControl3.Controls.Add(Me.ΛογιστικήΑπογραφήCheckEdit)
        Me.LayoutControl3.Controls.Add(Me.ΑποτίμησηΒάσειLookUpEdit)
        Me.LayoutControl3.Controls.Add(Me.ΠεριγραφήTextEdit)
        Me.LayoutControl3.Controls.Add(Me.ΠαραστατικόTextEdit)
        Me.LayoutControl3.Controls.Add(Me.ΗμερομηνίαDateEdit)
        Me.LayoutControl3.Controls.Add(Me.ΑπογραφέςΕιδώνΛεπτGridControl)
        Me.LayoutControl3.Controls.Add(Me.GridControl1)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1760, 757, 391, 658)
        Me.LayoutControl3.Root = Me.LayoutControlGroup6
        Me.LayoutControl3.Size = New System.Drawing.Size(890, 626)
        Me.LayoutControl3.TabIndex = 6
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'BindingNavigator2
        '
        Me.BindingNavigator2.AddNewItem = Nothing
        Me.BindingNavigator2.AutoSize = False
        Me.BindingNavigator2.CountItem = Nothing
        Me.BindingNavigator2.DeleteItem = Nothing
        Me.BindingNavigator2.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΕξοδοςΜετρήσειςToolStripButton, Me.ΑποθήκευσηToolStripButton})
        Me.BindingNavigator2.Location = New System.Drawing.Point(24, 46)
        Me.BindingNavigator2.MoveFirstItem = Nothing
        Me.BindingNavigator2.MoveLastItem = Nothing
        Me.BindingNavigator2.MoveNextItem = Nothing
        Me.BindingNavigator2.MovePreviousItem = Nothing
        Me.BindingNavigator2.Name = "BindingNavigator2"
        Me.BindingNavigator2.PositionItem = Nothing
        Me.BindingNavigator2.Size = New System.Drawing.Size(842, 30)
        Me.BindingNavigator2.TabIndex = 13
        Me.BindingNavigator2.Text = "BindingNavigator2"
        '
        'ΕξοδοςΜετρήσειςToolStripButton
        '
        Me.ΕξοδοςΜετρήσειςToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΕξοδοςΜετρήσειςToolStripButton.Name = "ΕξοδοςΜετρήσειςToolStripButton"
        Me.ΕξοδοςΜετρήσειςToolStripButton.Size = New System.Drawing.Size(50, 27)
        Me.ΕξοδοςΜετρήσειςToolStripButton.Text = "Έξοδος"
        '
        'ΑποθήκευσηToolStripButton
        '
        Me.ΑποθήκευσηToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΑποθήκευσηToolStripButton.Name = "ΑποθήκευσηToolStripButton"
        Me.ΑποθήκευσηToolStripButton.Size = New System.Drawing.Size(80, 27)
        Me.ΑποθήκευσηToolStripButton.Text = "Αποθήκευση"
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.AutoSize = False
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΕξοδοςToolStripButton, Me.ΝέαΕγγραφήToolStripButton, Me.ΜεταβολήToolStripButton, Me.ΔιαγραφήToolStripButton})
        Me.BindingNavigator1.Location = New System.Drawing.Point(24, 46)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(842, 30)
        Me.BindingNavigator1.TabIndex = 12
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'ΕξοδοςToolStripButton
        '
        Me.ΕξοδοςToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΕξοδοςToolStripButton.Name = "ΕξοδοςToolStripButton"
        Me.ΕξοδοςToolStripButton.Size = New System.Drawing.Size(50, 27)
        Me.ΕξοδοςToolStripButton.Text = "Έξοδος"
        '
        'ΝέαΕγγραφήToolStripButton
        '
        Me.ΝέαΕγγραφήToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΝέαΕγγραφήToolStripButton.Name = "ΝέαΕγγραφήToolStripButton"
        Me.ΝέαΕγγραφήToolStripButton.Size = New System.Drawing.Size(82, 27)
        Me.ΝέαΕγγραφήToolStripButton.Text = "Νέα εγγραφή"
        '
        'ΜεταβολήToolStripButton
        '
        Me.ΜεταβολήToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΜεταβολήToolStripButton.Name = "ΜεταβολήToolStripButton"
        Me.ΜεταβολήToolStripButton.Size = New System.Drawing.Size(67, 27)
        Me.ΜεταβολήToolStripButton.Text = "Μεταβολή"
        '
        'ΔιαγραφήToolStripButton
        '
        Me.ΔιαγραφήToolStripButton.Enabled = False
        Me.ΔιαγραφήToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΔιαγραφήToolStripButton.Name = "ΔιαγραφήToolStripButton"
        Me.ΔιαγραφήToolStripButton.Size = New System.Drawing.Size(65, 27)
        Me.ΔιαγραφήToolStripButton.Text = "Διαγραφή"
        '
        'ΛογιστικήΑπογραφήCheckEdit
        '
        Me.ΛογιστικήΑπογραφήCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑπογραφέςΕιδώνΕπικεφBindingSource, "ΛογιστικήΑπογραφή", True))
        Me.ΛογιστικήΑπογραφήCheckEdit.Location = New System.Drawing.Point(496, 142)
        Me.ΛογιστικήΑπογραφήCheckEdit.Name = "ΛογιστικήΑπογραφήCheckEdit"
        Me.ΛογιστικήΑπογραφήCheckEdit.Properties.Caption = ""
        Me.ΛογιστικήΑπογραφήCheckEdit.Size = New System.Drawing.Size(191, 19)
        Me.ΛογιστικήΑπογραφήCheckEdit.StyleController = Me.LayoutControl3
        Me.ΛογιστικήΑπογραφήCheckEdit.TabIndex = 11
        '
        'ΑποτίμησηΒάσειLookUpEdit
        '
        Me.ΑποτίμησηΒάσειLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑπογραφέςΕιδώνΕπικεφBindingSource, "ΑποτίμησηΒάσει", True))
        Me.ΑποτίμησηΒάσειLookUpEdit.Location = New System.Drawing.Point(121, 159)
        Me.ΑποτίμησηΒάσειLookUpEdit.Name = "ΑποτίμησηΒάσειLookUpEdit"
        Me.ΑποτίμησηΒάσειLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΑποτίμησηΒάσειLookUpEdit.Size = New System.Drawing.Size(359, 20)
        Me.ΑποτίμησηΒάσειLookUpEdit.StyleController = Me.LayoutControl3
        Me.ΑποτίμησηΒάσειLookUpEdit.TabIndex = 10
        '
        'ΠεριγραφήTextEdit
        '
        Me.ΠεριγραφήTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑπογραφέςΕιδώνΕπικεφBindingSource, "Περιγραφή", True))
        Me.ΠεριγραφήTextEdit.Location = New System.Drawing.Point(121, 135)
        Me.ΠεριγραφήTextEdit.Name = "ΠεριγραφήTextEdit"
        Me.ΠεριγραφήTextEdit.Size = New System.Drawing.Size(359, 20)
        Me.ΠεριγραφήTextEdit.StyleController = Me.LayoutControl3
        Me.ΠεριγραφήTextEdit.TabIndex = 9
        '
        'ΠαραστατικόTextEdit
        '
        Me.ΠαραστατικόTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑπογραφέςΕιδώνΕπικεφBindingSource, "Παραστατικό", True))
        Me.ΠαραστατικόTextEdit.Location = New System.Drawing.Point(353, 111)
        Me.ΠαραστατικόTextEdit.Name = "ΠαραστατικόTextEdit"
        Me.ΠαραστατικόTextEdit.Size = New System.Drawing.Size(127, 20)
        Me.ΠαραστατικόTextEdit.StyleController = Me.LayoutControl3
        Me.ΠαραστατικόTextEdit.TabIndex = 8
        '
        'ΗμερομηνίαDateEdit
        '
        Me.ΗμερομηνίαDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΑπογραφέςΕιδώνΕπικεφBindingSource, "Ημερομηνία", True))
        Me.ΗμερομηνίαDateEdit.EditValue = Nothing
        Me.ΗμερομηνίαDateEdit.Location = New System.Drawing.Point(121, 111)
        Me.ΗμερομηνίαDateEdit.Name = "ΗμερομηνίαDateEdit"
        Me.ΗμερομηνίαDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ΗμερομηνίαDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ΗμερομηνίαDateEdit.Size = New System.Drawing.Size(143, 20)
        Me.ΗμερομηνίαDateEdit.StyleController = Me.LayoutControl3
        Me.ΗμερομηνίαDateEdit.TabIndex = 6
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = "LayoutControlGroup6"
        Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "Root"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(890, 626)
        Me.LayoutControlGroup6.Text = "Root"
        Me.LayoutControlGroup6.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.ΑπογραφέςLayoutControlGroup
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(870, 606)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ΑπογραφέςLayoutControlGroup, Me.ΑπογραφήLayoutControlGroup})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'ΑπογραφέςLayoutControlGroup
        '
        Me.ΑπογραφέςLayoutControlGroup.CustomizationFormText = "LayoutControlGroup7"
        Me.ΑπογραφέςLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlItem3})
        Me.ΑπογραφέςLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.ΑπογραφέςLayoutControlGroup.Name = "ΑπογραφέςLayoutControlGroup"
        Me.ΑπογραφέςLayoutControlGroup.Size = New System.Drawing.Size(846, 560)
        Me.ΑπογραφέςLayoutControlGroup.Text = "Απογραφές"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "Απογραφές:"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(846, 526)
        Me.LayoutControlGroup5.Text = "Απογραφές:"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.GridControl1
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(822, 483)
        Me.LayoutControlItem8.Text = "Απογραφές"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BindingNavigator1
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(846, 34)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'ΑπογραφήLayoutControlGroup
        '
        Me.ΑπογραφήLayoutControlGroup.CustomizationFormText = "LayoutControlGroup8"
        Me.ΑπογραφήLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup9, Me.LayoutControlItem10})
        Me.ΑπογραφήLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.ΑπογραφήLayoutControlGroup.Name = "ΑπογραφήLayoutControlGroup"
        Me.ΑπογραφήLayoutControlGroup.Size = New System.Drawing.Size(846, 560)
        Me.ΑπογραφήLayoutControlGroup.Text = "Απογραφή"
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Απογραφή:"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlGroup10, Me.EmptySpaceItem4, Me.EmptySpaceItem5})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(846, 152)
        Me.LayoutControlGroup4.Text = "Απογραφή:"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ΗμερομηνίαDateEdit
        Me.LayoutControlItem4.CustomizationFormText = "Ημερομηνία:"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(232, 24)
        Me.LayoutControlItem4.Text = "Ημερομηνία:"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ΠαραστατικόTextEdit
        Me.LayoutControlItem5.CustomizationFormText = "Παραστατικό:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(232, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(216, 24)
        Me.LayoutControlItem5.Text = "Παραστατικό:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ΠεριγραφήTextEdit
        Me.LayoutControlItem6.CustomizationFormText = "Περιγραφή:"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(448, 24)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(448, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(448, 24)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Περιγραφή:"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.ΑποτίμησηΒάσειLookUpEdit
        Me.LayoutControlItem7.CustomizationFormText = "Αποτίμηση Βάσει:"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(448, 28)
        Me.LayoutControlItem7.Text = "Αποτίμηση Βάσει:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CustomizationFormText = "Είναι απογραφή έναρξης λειτουργίας;"
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.EmptySpaceItem3})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(448, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(219, 76)
        Me.LayoutControlGroup10.Text = "Είναι απογραφή έναρξης λειτουργίας;"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.ΛογιστικήΑπογραφήCheckEdit
        Me.LayoutControlItem9.CustomizationFormText = "Λογιστική Απογραφή:"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(23, 23)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(195, 23)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Λογιστική Απογραφή:"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 23)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(195, 10)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(667, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(155, 76)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 76)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(822, 33)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CustomizationFormText = "Μετρήσεις:"
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 186)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(846, 374)
        Me.LayoutControlGroup9.Text = "Μετρήσεις:"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ΑπογραφέςΕιδώνΛεπτGridControl
        Me.LayoutControlItem1.CustomizationFormText = "Μετρήσεις"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(822, 331)
        Me.LayoutControlItem1.Text = "Μετρήσεις"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BindingNavigator2
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(846, 34)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'ΛισταΑπογραφών
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(890, 626)
        Me.Controls.Add(Me.LayoutControl3)
        Me.Name = "ΛισταΑπογραφών"
        Me.Text = "ΛισταΑπογραφών"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑπογραφέςΕιδώνΕπικεφBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Evteno2DataSetΑπογραφέςΕιδών, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.IdTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑπογραφέςΕιδώνΛεπτGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑπογραφέςΕιδώνΛεπτBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator2.ResumeLayout(False)
        Me.BindingNavigator2.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.ΛογιστικήΑπογραφήCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑποτίμησηΒάσειLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠεριγραφήTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραστατικόTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΗμερομηνίαDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΗμερομηνίαDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑπογραφέςLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΑπογραφήLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Evteno2DataSetΑπογραφέςΕιδών As TortaVex.Evteno2DataSetΑπογραφέςΕιδών
    Friend WithEvents ΑπογραφέςΕιδώνΕπικεφBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΑπογραφέςΕιδώνΕπικεφTableAdapter As TortaVex.Evteno2DataSetΑπογραφέςΕιδώνTableAdapters.ΑπογραφέςΕιδώνΕπικεφTableAdapter
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΗμερομηνία As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠαραστατικό As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠεριγραφή As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑποτίμησηΒάσει As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΛογιστικήΑπογραφή As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ΑπογραφέςΕιδώνΛεπτBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΑπογραφέςΕιδώνΛεπτTableAdapter As TortaVex.Evteno2DataSetΑπογραφέςΕιδώνTableAdapters.ΑπογραφέςΕιδώνΛεπτTableAdapter
    Friend WithEvents TableAdapterManager As TortaVex.Evteno2DataSetΑπογραφέςΕιδώνTableAdapters.TableAdapterManager
    Friend WithEvents ΑπογραφέςΕιδώνΛεπτGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΕπικεφGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΕίδουςGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠοσότητα As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΤιμή As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑξία As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΚωδικόςΕίδους As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠεριγραφήΕίδους As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΜονάδαΜέτρησης As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΣειρά As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents IdTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ΗμερομηνίαDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents ΑπογραφήLayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ΑπογραφέςLayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ΛογιστικήΑπογραφήCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ΑποτίμησηΒάσειLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ΠεριγραφήTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΠαραστατικόTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup10 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BindingNavigator2 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ΕξοδοςToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΝέαΕγγραφήToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΜεταβολήToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΔιαγραφήToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΕξοδοςΜετρήσειςToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΑποθήκευσηToolStripButton As System.Windows.Forms.ToolStripButton
End Class
