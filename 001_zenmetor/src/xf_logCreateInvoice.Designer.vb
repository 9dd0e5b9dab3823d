<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xf_logCreateInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    'Form faqet mbivendosin Dispose për të pastruar listën e komponentëve.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'E kërkuar nga Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'MËRE VËRË: Procedura e mëposhtme kërkohet nga Windows Form Designer
    'Mund të ndryshohet duke përdorur Windows Form Designer.  
    'Mos e ndrysho me redaktuesin e kodit.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.fileUpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'fileUpdateTimer
        '
        Me.fileUpdateTimer.Enabled = True
        '
        'TextBox1
        '
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(475, 429)
        Me.TextBox1.TabIndex = 0
        '
        'xf_logCreateInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(475, 429)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "xf_logCreateInvoice"
        Me.Text = "logCreateInvoice.txt"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents fileUpdateTimer As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
