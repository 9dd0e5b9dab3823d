<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_emailΠροετοιμασία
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
        Me.ΘέμαTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΠαραλήπτηςTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΑποστολήSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ΆκυροSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ΕπισύναψηTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΚείμενοMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Dim ΚείμενοLabel As System.Windows.Forms.Label
        Dim ΘέμαLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        ΚείμενοLabel = New System.Windows.Forms.Label()
        ΘέμαLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        CType(Me.ΘέμαTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΠαραλήπτηςTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΕπισύναψηTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ΚείμενοMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ΚείμενοLabel
        '
        ΚείμενοLabel.AutoSize = True
        ΚείμενοLabel.Location = New System.Drawing.Point(15, 103)
        ΚείμενοLabel.Name = "ΚείμενοLabel"
        ΚείμενοLabel.Size = New System.Drawing.Size(47, 13)
        ΚείμενοLabel.TabIndex = 11
        ΚείμενοLabel.Text = "Κείμενο:"
        '
        'ΘέμαLabel
        '
        ΘέμαLabel.AutoSize = True
        ΘέμαLabel.Location = New System.Drawing.Point(15, 80)
        ΘέμαLabel.Name = "ΘέμαLabel"
        ΘέμαLabel.Size = New System.Drawing.Size(36, 13)
        ΘέμαLabel.TabIndex = 10
        ΘέμαLabel.Text = "Θέμα:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(15, 54)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(35, 13)
        Label1.TabIndex = 14
        Label1.Text = "Προς:"
        '
        'Label2
        '
        Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(15, 356)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(63, 13)
        Label2.TabIndex = 18
        Label2.Text = "Επισύναψη:"
        '
        'ΘέμαTextEdit
        '
        Me.ΘέμαTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ΘέμαTextEdit.Location = New System.Drawing.Point(91, 77)
        Me.ΘέμαTextEdit.Name = "ΘέμαTextEdit"
        Me.ΘέμαTextEdit.Size = New System.Drawing.Size(487, 20)
        Me.ΘέμαTextEdit.TabIndex = 12
        '
        'ΠαραλήπτηςTextEdit
        '
        Me.ΠαραλήπτηςTextEdit.Location = New System.Drawing.Point(91, 51)
        Me.ΠαραλήπτηςTextEdit.Name = "ΠαραλήπτηςTextEdit"
        Me.ΠαραλήπτηςTextEdit.Size = New System.Drawing.Size(184, 20)
        Me.ΠαραλήπτηςTextEdit.TabIndex = 15
        '
        'ΑποστολήSimpleButton
        '
        Me.ΑποστολήSimpleButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ΑποστολήSimpleButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ΑποστολήSimpleButton.Location = New System.Drawing.Point(469, 396)
        Me.ΑποστολήSimpleButton.Name = "ΑποστολήSimpleButton"
        Me.ΑποστολήSimpleButton.Size = New System.Drawing.Size(109, 49)
        Me.ΑποστολήSimpleButton.TabIndex = 16
        Me.ΑποστολήSimpleButton.Text = "Αποστολή"
        '
        'ΆκυροSimpleButton
        '
        Me.ΆκυροSimpleButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ΆκυροSimpleButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ΆκυροSimpleButton.Location = New System.Drawing.Point(354, 396)
        Me.ΆκυροSimpleButton.Name = "ΆκυροSimpleButton"
        Me.ΆκυροSimpleButton.Size = New System.Drawing.Size(109, 49)
        Me.ΆκυροSimpleButton.TabIndex = 17
        Me.ΆκυροSimpleButton.Text = "Άκυρο"
        '
        'ΕπισύναψηTextEdit
        '
        Me.ΕπισύναψηTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ΕπισύναψηTextEdit.Location = New System.Drawing.Point(91, 353)
        Me.ΕπισύναψηTextEdit.Name = "ΕπισύναψηTextEdit"
        Me.ΕπισύναψηTextEdit.Properties.ReadOnly = True
        Me.ΕπισύναψηTextEdit.Size = New System.Drawing.Size(487, 20)
        Me.ΕπισύναψηTextEdit.TabIndex = 19
        '
        'ΚείμενοMemoEdit
        '
        Me.ΚείμενοMemoEdit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ΚείμενοMemoEdit.Location = New System.Drawing.Point(91, 103)
        Me.ΚείμενοMemoEdit.Name = "ΚείμενοMemoEdit"
        Me.ΚείμενοMemoEdit.Size = New System.Drawing.Size(487, 244)
        Me.ΚείμενοMemoEdit.TabIndex = 20
        '
        'f_emailΠροετοιμασία
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 456)
        Me.ControlBox = False
        Me.Controls.Add(Me.ΚείμενοMemoEdit)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.ΕπισύναψηTextEdit)
        Me.Controls.Add(Me.ΆκυροSimpleButton)
        Me.Controls.Add(Me.ΑποστολήSimpleButton)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.ΠαραλήπτηςTextEdit)
        Me.Controls.Add(ΚείμενοLabel)
        Me.Controls.Add(ΘέμαLabel)
        Me.Controls.Add(Me.ΘέμαTextEdit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MinimumSize = New System.Drawing.Size(309, 275)
        Me.Name = "f_emailΠροετοιμασία"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Προετοιμασία ηλ.ταχυδρομείου"
        CType(Me.ΘέμαTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΠαραλήπτηςTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΕπισύναψηTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ΚείμενοMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ΘέμαTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΠαραλήπτηςTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΑποστολήSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ΆκυροSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ΕπισύναψηTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΚείμενοMemoEdit As DevExpress.XtraEditors.MemoEdit
End Class
