<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xf_συγκρισηΜεΛηφθεν_DailyInvoicesReport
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
        Me.dailyInvoiceReportGridControl = New DevExpress.XtraGrid.GridControl()
        Me.dailyInvoiceReportGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.αρχειοExcelButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ελεγχος1SimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ελεγχος2SimpleButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dailyInvoiceReportGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dailyInvoiceReportGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.αρχειοExcelButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dailyInvoiceReportGridControl
        '
        Me.dailyInvoiceReportGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dailyInvoiceReportGridControl.Location = New System.Drawing.Point(0, 0)
        Me.dailyInvoiceReportGridControl.MainView = Me.dailyInvoiceReportGridView
        Me.dailyInvoiceReportGridControl.Name = "dailyInvoiceReportGridControl"
        Me.dailyInvoiceReportGridControl.Size = New System.Drawing.Size(994, 496)
        Me.dailyInvoiceReportGridControl.TabIndex = 0
        Me.dailyInvoiceReportGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dailyInvoiceReportGridView})
        '
        'dailyInvoiceReportGridView
        '
        Me.dailyInvoiceReportGridView.GridControl = Me.dailyInvoiceReportGridControl
        Me.dailyInvoiceReportGridView.Name = "dailyInvoiceReportGridView"
        Me.dailyInvoiceReportGridView.OptionsFind.AlwaysVisible = True
        Me.dailyInvoiceReportGridView.OptionsView.ColumnAutoWidth = False
        Me.dailyInvoiceReportGridView.OptionsView.ShowAutoFilterRow = True
        Me.dailyInvoiceReportGridView.OptionsView.ShowFooter = True
        Me.dailyInvoiceReportGridView.OptionsView.ShowGroupPanel = False
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.HeaderButtonsShowMode = DevExpress.XtraTab.TabButtonShowMode.WhenNeeded
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 79)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage3
        Me.XtraTabControl1.Size = New System.Drawing.Size(1000, 515)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage3})
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.dailyInvoiceReportGridControl)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(994, 496)
        '
        'αρχειοExcelButtonEdit
        '
        Me.αρχειοExcelButtonEdit.Location = New System.Drawing.Point(176, 42)
        Me.αρχειοExcelButtonEdit.Name = "αρχειοExcelButtonEdit"
        Me.αρχειοExcelButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.αρχειοExcelButtonEdit.Size = New System.Drawing.Size(384, 20)
        Me.αρχειοExcelButtonEdit.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(27, 45)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(143, 13)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Αρχείο ""DailyInvoicesReport"":"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ελεγχος1SimpleButton
        '
        Me.ελεγχος1SimpleButton.Location = New System.Drawing.Point(595, 36)
        Me.ελεγχος1SimpleButton.Name = "ελεγχος1SimpleButton"
        Me.ελεγχος1SimpleButton.Size = New System.Drawing.Size(123, 37)
        Me.ελεγχος1SimpleButton.TabIndex = 4
        Me.ελεγχος1SimpleButton.Text = "Έλεγχος1"
        '
        'ελεγχος2SimpleButton
        '
        Me.ελεγχος2SimpleButton.Location = New System.Drawing.Point(724, 36)
        Me.ελεγχος2SimpleButton.Name = "ελεγχος2SimpleButton"
        Me.ελεγχος2SimpleButton.Size = New System.Drawing.Size(123, 37)
        Me.ελεγχος2SimpleButton.TabIndex = 5
        Me.ελεγχος2SimpleButton.Text = "Έλεγχος2"
        '
        'xf_συγκρισηΜεΛηφθεν_DailyInvoicesReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 606)
        Me.Controls.Add(Me.ελεγχος2SimpleButton)
        Me.Controls.Add(Me.ελεγχος1SimpleButton)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.αρχειοExcelButtonEdit)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Name = "xf_συγκρισηΜεΛηφθεν_DailyInvoicesReport"
        Me.Text = "Σύγκριση με το ληφθέν ""DailyInvoicesReport.xls"""
        CType(Me.dailyInvoiceReportGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dailyInvoiceReportGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.αρχειοExcelButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents dailyInvoiceReportGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents dailyInvoiceReportGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents αρχειοExcelButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ελεγχος1SimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabPage5 As Global.DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ελεγχος2SimpleButton As Global.DevExpress.XtraEditors.SimpleButton
End Class
