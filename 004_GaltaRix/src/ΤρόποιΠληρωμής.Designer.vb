<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ΤρόποιΠληρωμής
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
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator
        Me.ΔιαγραφήToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ΕκτύπωηToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ΑκυροSimpleButton = New DevExpress.XtraEditors.SimpleButton
        Me.ΟΚSimpleButton = New DevExpress.XtraEditors.SimpleButton
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.ΤρόποιΠληρωμήςBindingSource = New System.Windows.Forms.BindingSource
        Me.Evteno2DataSet = New GaltaRix.evteno2DataSet
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colΠεριγραφή = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colΕμφάνισηΚίνησηςΕίσπραξης = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colΠαραστατικούΚωδικόςGUID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colΗμέρεςΕξόφλησης = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colΠαραστατικούΚωδικόςGUIDΑγορών = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ΤρόποιΠληρωμήςTableAdapter = New GaltaRix.evteno2DataSetTableAdapters.ΤρόποιΠληρωμήςTableAdapter
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΤρόποιΠληρωμήςBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΔιαγραφήToolStripButton, Me.ΕκτύπωηToolStripButton})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(734, 25)
        Me.BindingNavigator1.TabIndex = 7
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'ΔιαγραφήToolStripButton
        '
        Me.ΔιαγραφήToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΔιαγραφήToolStripButton.Name = "ΔιαγραφήToolStripButton"
        Me.ΔιαγραφήToolStripButton.Size = New System.Drawing.Size(65, 22)
        Me.ΔιαγραφήToolStripButton.Text = "Διαγραφή"
        '
        'ΕκτύπωηToolStripButton
        '
        Me.ΕκτύπωηToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ΕκτύπωηToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΕκτύπωηToolStripButton.Name = "ΕκτύπωηToolStripButton"
        Me.ΕκτύπωηToolStripButton.Size = New System.Drawing.Size(69, 22)
        Me.ΕκτύπωηToolStripButton.Text = "Εκτύπωση"
        '
        'ΑκυροSimpleButton
        '
        Me.ΑκυροSimpleButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ΑκυροSimpleButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ΑκυροSimpleButton.Location = New System.Drawing.Point(514, 290)
        Me.ΑκυροSimpleButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ΑκυροSimpleButton.Name = "ΑκυροSimpleButton"
        Me.ΑκυροSimpleButton.Size = New System.Drawing.Size(101, 34)
        Me.ΑκυροSimpleButton.TabIndex = 6
        Me.ΑκυροSimpleButton.Text = "Άκυρο"
        '
        'ΟΚSimpleButton
        '
        Me.ΟΚSimpleButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ΟΚSimpleButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ΟΚSimpleButton.Location = New System.Drawing.Point(621, 290)
        Me.ΟΚSimpleButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ΟΚSimpleButton.Name = "ΟΚSimpleButton"
        Me.ΟΚSimpleButton.Size = New System.Drawing.Size(101, 34)
        Me.ΟΚSimpleButton.TabIndex = 5
        Me.ΟΚSimpleButton.Text = "OK"
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.DataSource = Me.ΤρόποιΠληρωμήςBindingSource
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControl1.Location = New System.Drawing.Point(12, 27)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(710, 259)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ΤρόποιΠληρωμήςBindingSource
        '
        Me.ΤρόποιΠληρωμήςBindingSource.DataMember = "ΤρόποιΠληρωμής"
        Me.ΤρόποιΠληρωμήςBindingSource.DataSource = Me.Evteno2DataSet
        '
        'Evteno2DataSet
        '
        Me.Evteno2DataSet.DataSetName = "evteno2DataSet"
        Me.Evteno2DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colΠεριγραφή, Me.colΕμφάνισηΚίνησηςΕίσπραξης, Me.colΠαραστατικούΚωδικόςGUID, Me.colΗμέρεςΕξόφλησης, Me.colΠαραστατικούΚωδικόςGUIDΑγορών})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colid
        '
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colΠεριγραφή
        '
        Me.colΠεριγραφή.FieldName = "Περιγραφή"
        Me.colΠεριγραφή.Name = "colΠεριγραφή"
        Me.colΠεριγραφή.Visible = True
        Me.colΠεριγραφή.VisibleIndex = 0
        Me.colΠεριγραφή.Width = 161
        '
        'colΕμφάνισηΚίνησηςΕίσπραξης
        '
        Me.colΕμφάνισηΚίνησηςΕίσπραξης.FieldName = "ΕμφάνισηΚίνησηςΕίσπραξης"
        Me.colΕμφάνισηΚίνησηςΕίσπραξης.Name = "colΕμφάνισηΚίνησηςΕίσπραξης"
        Me.colΕμφάνισηΚίνησηςΕίσπραξης.Width = 196
        '
        'colΠαραστατικούΚωδικόςGUID
        '
        Me.colΠαραστατικούΚωδικόςGUID.Caption = "Αυτόματη είσπραξη"
        Me.colΠαραστατικούΚωδικόςGUID.FieldName = "ΠαραστατικούΚωδικόςGUID"
        Me.colΠαραστατικούΚωδικόςGUID.Name = "colΠαραστατικούΚωδικόςGUID"
        Me.colΠαραστατικούΚωδικόςGUID.Visible = True
        Me.colΠαραστατικούΚωδικόςGUID.VisibleIndex = 1
        Me.colΠαραστατικούΚωδικόςGUID.Width = 238
        '
        'colΗμέρεςΕξόφλησης
        '
        Me.colΗμέρεςΕξόφλησης.FieldName = "ΗμέρεςΕξόφλησης"
        Me.colΗμέρεςΕξόφλησης.Name = "colΗμέρεςΕξόφλησης"
        '
        'colΠαραστατικούΚωδικόςGUIDΑγορών
        '
        Me.colΠαραστατικούΚωδικόςGUIDΑγορών.Caption = "Αυτόματη πληρωμή"
        Me.colΠαραστατικούΚωδικόςGUIDΑγορών.FieldName = "ΠαραστατικούΚωδικόςGUIDΑγορών"
        Me.colΠαραστατικούΚωδικόςGUIDΑγορών.Name = "colΠαραστατικούΚωδικόςGUIDΑγορών"
        Me.colΠαραστατικούΚωδικόςGUIDΑγορών.Visible = True
        Me.colΠαραστατικούΚωδικόςGUIDΑγορών.VisibleIndex = 2
        Me.colΠαραστατικούΚωδικόςGUIDΑγορών.Width = 217
        '
        'ΤρόποιΠληρωμήςTableAdapter
        '
        Me.ΤρόποιΠληρωμήςTableAdapter.ClearBeforeFill = True
        '
        'ΤρόποιΠληρωμής
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 335)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.ΑκυροSimpleButton)
        Me.Controls.Add(Me.ΟΚSimpleButton)
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "ΤρόποιΠληρωμής"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ΤρόποιΠληρωμής"
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΤρόποιΠληρωμήςBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Evteno2DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents ΔιαγραφήToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΕκτύπωηToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΑκυροSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ΟΚSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Evteno2DataSet As GaltaRix.evteno2DataSet
    Friend WithEvents ΤρόποιΠληρωμήςBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΤρόποιΠληρωμήςTableAdapter As GaltaRix.evteno2DataSetTableAdapters.ΤρόποιΠληρωμήςTableAdapter
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠεριγραφή As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΕμφάνισηΚίνησηςΕίσπραξης As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠαραστατικούΚωδικόςGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΗμέρεςΕξόφλησης As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠαραστατικούΚωδικόςGUIDΑγορών As DevExpress.XtraGrid.Columns.GridColumn
End Class
