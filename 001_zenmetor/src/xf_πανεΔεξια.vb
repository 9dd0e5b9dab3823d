Public Class xf_πανεΔεξια

    Public Sub New(ByVal κειμενο As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.MemoEdit1.EditValue = κειμενο

        Me.Top = 0
        Me.Left = 0

    End Sub
    Private Sub xf_πανεΔεξια_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        System.Threading.Thread.Sleep(5000)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Public Property _κειμενο As String = ""
End Class
