''' <summary>
''' Shows the given text in a memo box at screen position 0,0. Five seconds after first showing, it
''' sets DialogResult to OK, which closes it when shown modally.
''' </summary>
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

        Dim t As New Windows.Forms.Timer With {.Interval = 5000}
        AddHandler t.Tick, Sub(s As Object, a As System.EventArgs)
                               t.Stop()
                               t.Dispose()
                               ' Skips setting the result if the form was disposed before the
                               ' tick.
                               If Not Me.IsDisposed Then
                                   Me.DialogResult = Windows.Forms.DialogResult.OK
                               End If
                           End Sub
        t.Start()
    End Sub
    Public Property _κειμενο As String = ""
End Class
