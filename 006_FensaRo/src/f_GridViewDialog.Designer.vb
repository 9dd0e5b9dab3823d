<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_GridViewDialog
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
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ΟΚSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ΑκυροSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ΔιαγραφήToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ΕκτύπωσηToolStripButton = New System.Windows.Forms.ToolStripButton()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControl1.Location = New System.Drawing.Point(10, 27)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(463, 237)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'ΟΚSimpleButton
        '
        Me.ΟΚSimpleButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ΟΚSimpleButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ΟΚSimpleButton.Location = New System.Drawing.Point(372, 268)
        Me.ΟΚSimpleButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ΟΚSimpleButton.Name = "ΟΚSimpleButton"
        Me.ΟΚSimpleButton.Size = New System.Drawing.Size(101, 34)
        Me.ΟΚSimpleButton.TabIndex = 1
        Me.ΟΚSimpleButton.Text = "OK"
        '
        'ΑκυροSimpleButton
        '
        Me.ΑκυροSimpleButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ΑκυροSimpleButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ΑκυροSimpleButton.Location = New System.Drawing.Point(257, 268)
        Me.ΑκυροSimpleButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ΑκυροSimpleButton.Name = "ΑκυροSimpleButton"
        Me.ΑκυροSimpleButton.Size = New System.Drawing.Size(101, 34)
        Me.ΑκυροSimpleButton.TabIndex = 2
        Me.ΑκυροSimpleButton.Text = "Άκυρο"
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΔιαγραφήToolStripButton, Me.ΕκτύπωσηToolStripButton})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(484, 25)
        Me.BindingNavigator1.TabIndex = 3
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'ΔιαγραφήToolStripButton
        '
        Me.ΔιαγραφήToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΔιαγραφήToolStripButton.Name = "ΔιαγραφήToolStripButton"
        Me.ΔιαγραφήToolStripButton.Size = New System.Drawing.Size(65, 22)
        Me.ΔιαγραφήToolStripButton.Text = "Διαγραφή"
        '
        'ΕκτύπωσηToolStripButton
        '
        Me.ΕκτύπωσηToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ΕκτύπωσηToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ΕκτύπωσηToolStripButton.Name = "ΕκτύπωσηToolStripButton"
        Me.ΕκτύπωσηToolStripButton.Size = New System.Drawing.Size(69, 22)
        Me.ΕκτύπωσηToolStripButton.Text = "Εκτύπωση"
        '
        'f_GridViewDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 312)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.ΑκυροSimpleButton)
        Me.Controls.Add(Me.ΟΚSimpleButton)
        Me.Controls.Add(Me.GridControl1)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "f_GridViewDialog"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ΟΚSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ΑκυροSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents ΔιαγραφήToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΕκτύπωσηToolStripButton As System.Windows.Forms.ToolStripButton
End Class
