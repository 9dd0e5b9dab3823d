<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xf_pass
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
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.οκSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ακυρωσηSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(12, 12)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextEdit1.Size = New System.Drawing.Size(236, 20)
        Me.TextEdit1.TabIndex = 0
        '
        'οκSimpleButton
        '
        Me.οκSimpleButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.οκSimpleButton.Location = New System.Drawing.Point(92, 46)
        Me.οκSimpleButton.Name = "οκSimpleButton"
        Me.οκSimpleButton.Size = New System.Drawing.Size(75, 23)
        Me.οκSimpleButton.TabIndex = 1
        Me.οκSimpleButton.Text = "OK"
        '
        'ακυρωσηSimpleButton
        '
        Me.ακυρωσηSimpleButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ακυρωσηSimpleButton.Location = New System.Drawing.Point(173, 46)
        Me.ακυρωσηSimpleButton.Name = "ακυρωσηSimpleButton"
        Me.ακυρωσηSimpleButton.Size = New System.Drawing.Size(75, 23)
        Me.ακυρωσηSimpleButton.TabIndex = 2
        Me.ακυρωσηSimpleButton.Text = "Άκυρο"
        '
        'xf_pass
        '
        Me.AcceptButton = Me.οκSimpleButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ακυρωσηSimpleButton
        Me.ClientSize = New System.Drawing.Size(260, 80)
        Me.Controls.Add(Me.TextEdit1)
        Me.Controls.Add(Me.οκSimpleButton)
        Me.Controls.Add(Me.ακυρωσηSimpleButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "xf_pass"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Κωδικός"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents οκSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ακυρωσηSimpleButton As DevExpress.XtraEditors.SimpleButton
End Class
