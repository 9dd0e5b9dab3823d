<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xf_ΣύνδεσηΚωδικώνΑΑΔΕ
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ΑΑΔΕ_πινακεςDataSet = New zenmetor.ΑΑΔΕ_πινακεςDataSet()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemLookUpEditΚωδικός = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.αποθηκευσηSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ΑΑΔΕ_πινακεςDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditΚωδικός, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ΑΑΔΕ_πινακεςDataSet
        '
        Me.ΑΑΔΕ_πινακεςDataSet.DataSetName = "ΑΑΔΕ_πινακεςDataSet"
        Me.ΑΑΔΕ_πινακεςDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditΚωδικός})
        Me.GridControl1.Size = New System.Drawing.Size(760, 444)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'RepositoryItemLookUpEditΚωδικός
        '
        Me.RepositoryItemLookUpEditΚωδικός.Name = "RepositoryItemLookUpEditΚωδικός"
        Me.RepositoryItemLookUpEditΚωδικός.NullText = ""
        Me.RepositoryItemLookUpEditΚωδικός.ValueMember = "Κωδικός"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.αποθηκευσηSimpleButton)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 444)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(760, 36)
        Me.PanelControl1.TabIndex = 1
        '
        'αποθηκευσηSimpleButton
        '
        Me.αποθηκευσηSimpleButton.Location = New System.Drawing.Point(6, 5)
        Me.αποθηκευσηSimpleButton.Name = "αποθηκευσηSimpleButton"
        Me.αποθηκευσηSimpleButton.Size = New System.Drawing.Size(100, 26)
        Me.αποθηκευσηSimpleButton.TabIndex = 0
        Me.αποθηκευσηSimpleButton.Text = "Αποθήκευση"
        '
        'xf_ΣύνδεσηΚωδικώνΑΑΔΕ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 480)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "xf_ΣύνδεσηΚωδικώνΑΑΔΕ"
        CType(Me.ΑΑΔΕ_πινακεςDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditΚωδικός, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ΑΑΔΕ_πινακεςDataSet As zenmetor.ΑΑΔΕ_πινακεςDataSet
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemLookUpEditΚωδικός As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents αποθηκευσηSimpleButton As DevExpress.XtraEditors.SimpleButton
End Class
