<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xf_ΓενικέςΠαράμετροι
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
        Me.ΠαραμετροιDataSet = New zenmetor.ΠαραμετροιDataSet()
        Me.ΑΑΔΕ_ΓενικέςΠαράμετροιTableAdapter = New zenmetor.ΠαραμετροιDataSetTableAdapters.ΑΑΔΕ_ΓενικέςΠαράμετροιTableAdapter()
        Me.ΧρήστηςLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.ΧρήστηςTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΚωδικόςLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.ΚωδικόςTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΧρήστηςTestLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.ΧρήστηςTestTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ΚωδικόςTestLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.ΚωδικόςTestTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.POSTTestCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.GETTestCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.αποθηκευσηSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ακυρωσηSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ΠαραμετροιDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ΠαραμετροιDataSet
        '
        Me.ΠαραμετροιDataSet.DataSetName = "ΠαραμετροιDataSet"
        Me.ΠαραμετροιDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ΑΑΔΕ_ΓενικέςΠαράμετροιTableAdapter
        '
        Me.ΑΑΔΕ_ΓενικέςΠαράμετροιTableAdapter.ClearBeforeFill = True
        '
        'ΧρήστηςLabelControl
        '
        Me.ΧρήστηςLabelControl.Location = New System.Drawing.Point(12, 15)
        Me.ΧρήστηςLabelControl.Name = "ΧρήστηςLabelControl"
        Me.ΧρήστηςLabelControl.Size = New System.Drawing.Size(160, 13)
        Me.ΧρήστηςLabelControl.Text = "Χρήστης (aade-user-id)"
        '
        'ΧρήστηςTextEdit
        '
        Me.ΧρήστηςTextEdit.Location = New System.Drawing.Point(180, 12)
        Me.ΧρήστηςTextEdit.Name = "ΧρήστηςTextEdit"
        Me.ΧρήστηςTextEdit.Size = New System.Drawing.Size(228, 20)
        '
        'ΚωδικόςLabelControl
        '
        Me.ΚωδικόςLabelControl.Location = New System.Drawing.Point(12, 43)
        Me.ΚωδικόςLabelControl.Name = "ΚωδικόςLabelControl"
        Me.ΚωδικόςLabelControl.Size = New System.Drawing.Size(160, 13)
        Me.ΚωδικόςLabelControl.Text = "Κωδικός (subscription key)"
        '
        'ΚωδικόςTextEdit
        '
        Me.ΚωδικόςTextEdit.Location = New System.Drawing.Point(180, 40)
        Me.ΚωδικόςTextEdit.Name = "ΚωδικόςTextEdit"
        Me.ΚωδικόςTextEdit.Size = New System.Drawing.Size(228, 20)
        '
        'ΧρήστηςTestLabelControl
        '
        Me.ΧρήστηςTestLabelControl.Location = New System.Drawing.Point(12, 71)
        Me.ΧρήστηςTestLabelControl.Name = "ΧρήστηςTestLabelControl"
        Me.ΧρήστηςTestLabelControl.Size = New System.Drawing.Size(160, 13)
        Me.ΧρήστηςTestLabelControl.Text = "Χρήστης δοκιμών"
        '
        'ΧρήστηςTestTextEdit
        '
        Me.ΧρήστηςTestTextEdit.Location = New System.Drawing.Point(180, 68)
        Me.ΧρήστηςTestTextEdit.Name = "ΧρήστηςTestTextEdit"
        Me.ΧρήστηςTestTextEdit.Size = New System.Drawing.Size(228, 20)
        '
        'ΚωδικόςTestLabelControl
        '
        Me.ΚωδικόςTestLabelControl.Location = New System.Drawing.Point(12, 99)
        Me.ΚωδικόςTestLabelControl.Name = "ΚωδικόςTestLabelControl"
        Me.ΚωδικόςTestLabelControl.Size = New System.Drawing.Size(160, 13)
        Me.ΚωδικόςTestLabelControl.Text = "Κωδικός δοκιμών"
        '
        'ΚωδικόςTestTextEdit
        '
        Me.ΚωδικόςTestTextEdit.Location = New System.Drawing.Point(180, 96)
        Me.ΚωδικόςTestTextEdit.Name = "ΚωδικόςTestTextEdit"
        Me.ΚωδικόςTestTextEdit.Size = New System.Drawing.Size(228, 20)
        '
        'POSTTestCheckEdit
        '
        Me.POSTTestCheckEdit.Location = New System.Drawing.Point(12, 124)
        Me.POSTTestCheckEdit.Name = "POSTTestCheckEdit"
        Me.POSTTestCheckEdit.Properties.Caption = "Διαβίβαση στο δοκιμαστικό περιβάλλον"
        Me.POSTTestCheckEdit.Size = New System.Drawing.Size(396, 20)
        '
        'GETTestCheckEdit
        '
        Me.GETTestCheckEdit.Location = New System.Drawing.Point(12, 148)
        Me.GETTestCheckEdit.Name = "GETTestCheckEdit"
        Me.GETTestCheckEdit.Properties.Caption = "Λήψη από το δοκιμαστικό περιβάλλον"
        Me.GETTestCheckEdit.Size = New System.Drawing.Size(396, 20)
        '
        'αποθηκευσηSimpleButton
        '
        Me.αποθηκευσηSimpleButton.Location = New System.Drawing.Point(252, 192)
        Me.αποθηκευσηSimpleButton.Name = "αποθηκευσηSimpleButton"
        Me.αποθηκευσηSimpleButton.Size = New System.Drawing.Size(75, 26)
        Me.αποθηκευσηSimpleButton.Text = "Αποθήκευση"
        '
        'ακυρωσηSimpleButton
        '
        Me.ακυρωσηSimpleButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ακυρωσηSimpleButton.Location = New System.Drawing.Point(333, 192)
        Me.ακυρωσηSimpleButton.Name = "ακυρωσηSimpleButton"
        Me.ακυρωσηSimpleButton.Size = New System.Drawing.Size(75, 26)
        Me.ακυρωσηSimpleButton.Text = "Άκυρο"
        '
        'xf_ΓενικέςΠαράμετροι
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ακυρωσηSimpleButton
        Me.ClientSize = New System.Drawing.Size(420, 230)
        Me.Controls.Add(Me.ΧρήστηςLabelControl)
        Me.Controls.Add(Me.ΧρήστηςTextEdit)
        Me.Controls.Add(Me.ΚωδικόςLabelControl)
        Me.Controls.Add(Me.ΚωδικόςTextEdit)
        Me.Controls.Add(Me.ΧρήστηςTestLabelControl)
        Me.Controls.Add(Me.ΧρήστηςTestTextEdit)
        Me.Controls.Add(Me.ΚωδικόςTestLabelControl)
        Me.Controls.Add(Me.ΚωδικόςTestTextEdit)
        Me.Controls.Add(Me.POSTTestCheckEdit)
        Me.Controls.Add(Me.GETTestCheckEdit)
        Me.Controls.Add(Me.αποθηκευσηSimpleButton)
        Me.Controls.Add(Me.ακυρωσηSimpleButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "xf_ΓενικέςΠαράμετροι"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Παράμετροι myDATA"
        CType(Me.ΠαραμετροιDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ΠαραμετροιDataSet As zenmetor.ΠαραμετροιDataSet
    Friend WithEvents ΑΑΔΕ_ΓενικέςΠαράμετροιTableAdapter As zenmetor.ΠαραμετροιDataSetTableAdapters.ΑΑΔΕ_ΓενικέςΠαράμετροιTableAdapter
    Friend WithEvents ΧρήστηςLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ΧρήστηςTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΚωδικόςLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ΚωδικόςTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΧρήστηςTestLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ΧρήστηςTestTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΚωδικόςTestLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ΚωδικόςTestTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents POSTTestCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GETTestCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents αποθηκευσηSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ακυρωσηSimpleButton As DevExpress.XtraEditors.SimpleButton
End Class
