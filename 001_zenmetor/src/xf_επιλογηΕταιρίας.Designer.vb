<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xf_επιλογηΕταιρίας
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
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.ΣυνδέσειςBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsSyndeseis = New zenmetor.dsSyndeseis()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΤίτλος = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colConStr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colΑνενεργή = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coladaPath = New DevExpress.XtraGrid.Columns.GridColumn()
        Me._εισοδοςSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PrinoniaPathButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.αποθηκευσηSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me._ανενεργηCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me._idTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._conStrMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me._τιτλοςButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me._εξοδοςSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ΕπιλογέςToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΜεταβολήToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΠροσθήκηToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΔιαγραφήToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΣυνδέσειςBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsSyndeseis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PrinoniaPathButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ανενεργηCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._idTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._conStrMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._τιτλοςButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.ΣυνδέσειςBindingSource
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(198, 355)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ΣυνδέσειςBindingSource
        '
        Me.ΣυνδέσειςBindingSource.DataMember = "Συνδέσεις"
        Me.ΣυνδέσειςBindingSource.DataSource = Me.DsSyndeseis
        '
        'DsSyndeseis
        '
        Me.DsSyndeseis.DataSetName = "dsSyndeseis"
        Me.DsSyndeseis.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colΤίτλος, Me.colConStr, Me.colΑνενεργή, Me.coladaPath})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsFind.ShowClearButton = False
        Me.GridView1.OptionsFind.ShowCloseButton = False
        Me.GridView1.OptionsFind.ShowFindButton = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colΤίτλος
        '
        Me.colΤίτλος.FieldName = "Τίτλος"
        Me.colΤίτλος.Name = "colΤίτλος"
        Me.colΤίτλος.Visible = True
        Me.colΤίτλος.VisibleIndex = 0
        Me.colΤίτλος.Width = 792
        '
        'colConStr
        '
        Me.colConStr.FieldName = "ConStr"
        Me.colConStr.Name = "colConStr"
        '
        'colΑνενεργή
        '
        Me.colΑνενεργή.FieldName = "Ανενεργή"
        Me.colΑνενεργή.Name = "colΑνενεργή"
        Me.colΑνενεργή.Width = 103
        '
        'coladaPath
        '
        Me.coladaPath.Caption = "Διαδρομή PRINONIA"
        Me.coladaPath.FieldName = "prinoniaPath"
        Me.coladaPath.Name = "coladaPath"
        '
        '_εισοδοςSimpleButton
        '
        Me._εισοδοςSimpleButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me._εισοδοςSimpleButton.Location = New System.Drawing.Point(581, 346)
        Me._εισοδοςSimpleButton.Name = "_εισοδοςSimpleButton"
        Me._εισοδοςSimpleButton.Size = New System.Drawing.Size(90, 35)
        Me._εισοδοςSimpleButton.TabIndex = 1
        Me._εισοδοςSimpleButton.Text = "Είσοδος"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PrinoniaPathButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.αποθηκευσηSimpleButton)
        Me.LayoutControl1.Controls.Add(Me._ανενεργηCheckEdit)
        Me.LayoutControl1.Controls.Add(Me._idTextEdit)
        Me.LayoutControl1.Controls.Add(Me._conStrMemoEdit)
        Me.LayoutControl1.Controls.Add(Me._τιτλοςButtonEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(883, 128, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(265, 355)
        Me.LayoutControl1.TabIndex = 3
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'PrinoniaPathButtonEdit
        '
        Me.PrinoniaPathButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυνδέσειςBindingSource, "prinoniaPath", True))
        Me.PrinoniaPathButtonEdit.EditValue = "c:\dc\Evteno2"
        Me.PrinoniaPathButtonEdit.Location = New System.Drawing.Point(99, 36)
        Me.PrinoniaPathButtonEdit.Name = "PrinoniaPathButtonEdit"
        Me.PrinoniaPathButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PrinoniaPathButtonEdit.Size = New System.Drawing.Size(154, 20)
        Me.PrinoniaPathButtonEdit.StyleController = Me.LayoutControl1
        Me.PrinoniaPathButtonEdit.TabIndex = 11
        '
        'αποθηκευσηSimpleButton
        '
        Me.αποθηκευσηSimpleButton.Location = New System.Drawing.Point(172, 272)
        Me.αποθηκευσηSimpleButton.Name = "αποθηκευσηSimpleButton"
        Me.αποθηκευσηSimpleButton.Size = New System.Drawing.Size(81, 71)
        Me.αποθηκευσηSimpleButton.StyleController = Me.LayoutControl1
        Me.αποθηκευσηSimpleButton.TabIndex = 5
        Me.αποθηκευσηSimpleButton.Text = "ΟΚ"
        '
        '_ανενεργηCheckEdit
        '
        Me._ανενεργηCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυνδέσειςBindingSource, "Ανενεργή", True))
        Me._ανενεργηCheckEdit.Location = New System.Drawing.Point(12, 60)
        Me._ανενεργηCheckEdit.Name = "_ανενεργηCheckEdit"
        Me._ανενεργηCheckEdit.Properties.Caption = "Ανενεργή"
        Me._ανενεργηCheckEdit.Size = New System.Drawing.Size(241, 19)
        Me._ανενεργηCheckEdit.StyleController = Me.LayoutControl1
        Me._ανενεργηCheckEdit.TabIndex = 5
        '
        '_idTextEdit
        '
        Me._idTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυνδέσειςBindingSource, "id", True))
        Me._idTextEdit.Location = New System.Drawing.Point(99, 208)
        Me._idTextEdit.Name = "_idTextEdit"
        Me._idTextEdit.Size = New System.Drawing.Size(154, 20)
        Me._idTextEdit.StyleController = Me.LayoutControl1
        Me._idTextEdit.TabIndex = 4
        '
        '_conStrMemoEdit
        '
        Me._conStrMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυνδέσειςBindingSource, "ConStr", True))
        Me._conStrMemoEdit.Location = New System.Drawing.Point(12, 99)
        Me._conStrMemoEdit.Name = "_conStrMemoEdit"
        Me._conStrMemoEdit.Size = New System.Drawing.Size(241, 105)
        Me._conStrMemoEdit.StyleController = Me.LayoutControl1
        Me._conStrMemoEdit.TabIndex = 0
        '
        '_τιτλοςButtonEdit
        '
        Me._τιτλοςButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ΣυνδέσειςBindingSource, "Τίτλος", True))
        Me._τιτλοςButtonEdit.Location = New System.Drawing.Point(99, 12)
        Me._τιτλοςButtonEdit.Name = "_τιτλοςButtonEdit"
        Me._τιτλοςButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me._τιτλοςButtonEdit.Size = New System.Drawing.Size(154, 20)
        Me._τιτλοςButtonEdit.StyleController = Me.LayoutControl1
        Me._τιτλοςButtonEdit.TabIndex = 2
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.EmptySpaceItem3, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(265, 355)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me._τιτλοςButtonEdit
        Me.LayoutControlItem1.CustomizationFormText = "Τίτλος εταιρείας"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(245, 24)
        Me.LayoutControlItem1.Text = "Τίτλος εταιρείας"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me._conStrMemoEdit
        Me.LayoutControlItem2.CustomizationFormText = "Connection string"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(245, 125)
        Me.LayoutControlItem2.Text = "Connection string"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me._ανενεργηCheckEdit
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(245, 23)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 220)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(245, 40)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me._idTextEdit
        Me.LayoutControlItem3.CustomizationFormText = "id"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 196)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(245, 24)
        Me.LayoutControlItem3.Text = "id"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.αποθηκευσηSimpleButton
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(160, 260)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(41, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(85, 75)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.PrinoniaPathButtonEdit
        Me.LayoutControlItem8.CustomizationFormText = "Διαδρομή PRINONIA"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(245, 24)
        Me.LayoutControlItem8.Text = "Διαδρομή PRINONIA"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(84, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 260)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(160, 75)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Location = New System.Drawing.Point(1, 36)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GridControl1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.LayoutControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(467, 355)
        Me.SplitContainer1.SplitterDistance = 198
        Me.SplitContainer1.TabIndex = 3
        '
        '_εξοδοςSimpleButton
        '
        Me._εξοδοςSimpleButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me._εξοδοςSimpleButton.Location = New System.Drawing.Point(485, 346)
        Me._εξοδοςSimpleButton.Name = "_εξοδοςSimpleButton"
        Me._εξοδοςSimpleButton.Size = New System.Drawing.Size(90, 35)
        Me._εξοδοςSimpleButton.TabIndex = 4
        Me._εξοδοςSimpleButton.Text = "Έξοδος"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΕπιλογέςToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(683, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ΕπιλογέςToolStripMenuItem
        '
        Me.ΕπιλογέςToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ΕπιλογέςToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΜεταβολήToolStripMenuItem, Me.ΠροσθήκηToolStripMenuItem, Me.ΔιαγραφήToolStripMenuItem})
        Me.ΕπιλογέςToolStripMenuItem.Name = "ΕπιλογέςToolStripMenuItem"
        Me.ΕπιλογέςToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ΕπιλογέςToolStripMenuItem.Text = "Επιλογές"
        '
        'ΜεταβολήToolStripMenuItem
        '
        Me.ΜεταβολήToolStripMenuItem.Name = "ΜεταβολήToolStripMenuItem"
        Me.ΜεταβολήToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.ΜεταβολήToolStripMenuItem.Text = "Μεταβολή"
        '
        'ΠροσθήκηToolStripMenuItem
        '
        Me.ΠροσθήκηToolStripMenuItem.Name = "ΠροσθήκηToolStripMenuItem"
        Me.ΠροσθήκηToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.ΠροσθήκηToolStripMenuItem.Text = "Προσθήκη"
        '
        'ΔιαγραφήToolStripMenuItem
        '
        Me.ΔιαγραφήToolStripMenuItem.Name = "ΔιαγραφήToolStripMenuItem"
        Me.ΔιαγραφήToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.ΔιαγραφήToolStripMenuItem.Text = "Διαγραφή"
        '
        'xf_επιλογηΕταιρίας
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(683, 393)
        Me.Controls.Add(Me._εξοδοςSimpleButton)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me._εισοδοςSimpleButton)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "xf_επιλογηΕταιρίας"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Επιλογή εταιρίας"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΣυνδέσειςBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsSyndeseis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PrinoniaPathButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ανενεργηCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._idTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._conStrMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._τιτλοςButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _εισοδοςSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents _conStrMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _idTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _ανενεργηCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _εξοδοςSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents αποθηκευσηSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ΕπιλογέςToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ΜεταβολήToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ΠροσθήκηToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ΔιαγραφήToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ΣυνδέσειςBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsSyndeseis As zenmetor.dsSyndeseis
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΤίτλος As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colConStr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑνενεργή As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coladaPath As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PrinoniaPathButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _τιτλοςButtonEdit As DevExpress.XtraEditors.ButtonEdit
End Class
