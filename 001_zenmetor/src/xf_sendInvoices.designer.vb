<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xf_sendInvoices
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SimpleButton0 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.εναρξηBackgroundSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.cancelBackgroundWorkerSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButton0
        '
        Me.SimpleButton0.Location = New System.Drawing.Point(12, 38)
        Me.SimpleButton0.Name = "SimpleButton0"
        Me.SimpleButton0.Size = New System.Drawing.Size(163, 32)
        Me.SimpleButton0.TabIndex = 0
        Me.SimpleButton0.Text = "Αποστολή (με κύριο νήμα)"
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = ""
        Me.TextEdit1.Location = New System.Drawing.Point(12, 12)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(400, 20)
        Me.TextEdit1.TabIndex = 1
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MemoEdit1.Location = New System.Drawing.Point(12, 76)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.Appearance.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.MemoEdit1.Size = New System.Drawing.Size(400, 231)
        Me.MemoEdit1.TabIndex = 3
        '
        'εναρξηBackgroundSimpleButton
        '
        Me.εναρξηBackgroundSimpleButton.Location = New System.Drawing.Point(208, 38)
        Me.εναρξηBackgroundSimpleButton.Name = "εναρξηBackgroundSimpleButton"
        Me.εναρξηBackgroundSimpleButton.Size = New System.Drawing.Size(99, 32)
        Me.εναρξηBackgroundSimpleButton.TabIndex = 4
        Me.εναρξηBackgroundSimpleButton.Text = "ΕΝΑΡΞΗ"
        '
        'cancelBackgroundWorkerSimpleButton
        '
        Me.cancelBackgroundWorkerSimpleButton.Location = New System.Drawing.Point(313, 38)
        Me.cancelBackgroundWorkerSimpleButton.Name = "cancelBackgroundWorkerSimpleButton"
        Me.cancelBackgroundWorkerSimpleButton.Size = New System.Drawing.Size(99, 32)
        Me.cancelBackgroundWorkerSimpleButton.TabIndex = 5
        Me.cancelBackgroundWorkerSimpleButton.Text = "ΛΗΞΗ"
        '
        'xf_sendInvoices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(553, 319)
        Me.Controls.Add(Me.cancelBackgroundWorkerSimpleButton)
        Me.Controls.Add(Me.εναρξηBackgroundSimpleButton)
        Me.Controls.Add(Me.MemoEdit1)
        Me.Controls.Add(Me.TextEdit1)
        Me.Controls.Add(Me.SimpleButton0)
        Me.Name = "xf_sendInvoices"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form1"
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SimpleButton0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents εναρξηBackgroundSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents cancelBackgroundWorkerSimpleButton As DevExpress.XtraEditors.SimpleButton
End Class
