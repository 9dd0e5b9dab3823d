<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_ΚάνεΕρώτηση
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
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.ΟριζόντιαCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ΝαΕμφανιστείΟΤίτλοςCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΟριζόντιαCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΝαΕμφανιστείΟΤίτλοςCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MemoEdit1.Location = New System.Drawing.Point(14, 15)
        Me.MemoEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Size = New System.Drawing.Size(334, 133)
        Me.MemoEdit1.TabIndex = 0
        '
        'ΟριζόντιαCheckEdit
        '
        Me.ΟριζόντιαCheckEdit.Location = New System.Drawing.Point(14, 176)
        Me.ΟριζόντιαCheckEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ΟριζόντιαCheckEdit.Name = "ΟριζόντιαCheckEdit"
        Me.ΟριζόντιαCheckEdit.Properties.Caption = "Οριζόντια"
        Me.ΟριζόντιαCheckEdit.Size = New System.Drawing.Size(154, 21)
        Me.ΟριζόντιαCheckEdit.TabIndex = 1
        '
        'ΝαΕμφανιστείΟΤίτλοςCheckEdit
        '
        Me.ΝαΕμφανιστείΟΤίτλοςCheckEdit.Location = New System.Drawing.Point(14, 207)
        Me.ΝαΕμφανιστείΟΤίτλοςCheckEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ΝαΕμφανιστείΟΤίτλοςCheckEdit.Name = "ΝαΕμφανιστείΟΤίτλοςCheckEdit"
        Me.ΝαΕμφανιστείΟΤίτλοςCheckEdit.Properties.Caption = "Να εμφανιστεί ο τίτλος"
        Me.ΝαΕμφανιστείΟΤίτλοςCheckEdit.Size = New System.Drawing.Size(154, 21)
        Me.ΝαΕμφανιστείΟΤίτλοςCheckEdit.TabIndex = 2
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.SimpleButton1.Location = New System.Drawing.Point(260, 273)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(87, 48)
        Me.SimpleButton1.TabIndex = 3
        Me.SimpleButton1.Text = "ΟΚ"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton2.Location = New System.Drawing.Point(153, 273)
        Me.SimpleButton2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(87, 48)
        Me.SimpleButton2.TabIndex = 4
        Me.SimpleButton2.Text = "Άκυρο"
        '
        'f_ΚάνεΕρώτηση
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(362, 336)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.ΝαΕμφανιστείΟΤίτλοςCheckEdit)
        Me.Controls.Add(Me.ΟριζόντιαCheckEdit)
        Me.Controls.Add(Me.MemoEdit1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "f_ΚάνεΕρώτηση"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ερώτηση"
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΟριζόντιαCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΝαΕμφανιστείΟΤίτλοςCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ΟριζόντιαCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ΝαΕμφανιστείΟΤίτλοςCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
End Class
