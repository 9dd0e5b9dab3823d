' Shows the first table of the supplied DataSet in a grid that can be sent to print preview. The
' constructor keeps the table and sets the toolbar icons, and the Load handler binds the grid.
Imports System.Data
Public Class DX_FormFather
    Private dt As DataTable
    Public Sub New(ByVal ds As DataSet)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dt = ds.Tables(0)
        Using iconImages16 As New icons
            ΕξοδοςToolStripButton.Image = iconImages16._exitImage16
            ΑποθήκευσηToolStripButton.Image = iconImages16._okImage16
            ΔιαγραφήToolStripButton.Image = iconImages16._deleteImage16
            ΕκτύπωσηToolStripButton.Image = iconImages16._printImage16
        End Using

    End Sub

    Private Sub ΕκτύπωσηToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ΕκτύπωσηToolStripButton.Click
        GridControl1.ShowPrintPreview()

    End Sub

    Private Sub DX_FormFather_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Binding waits for Load, so the table captured in the constructor shows up when the form
        ' opens.
        GridControl1.DataSource = dt
    End Sub
End Class
