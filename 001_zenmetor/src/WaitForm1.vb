''' <summary>The wait window of the invoice list while it sends (SplashScreenManager3).</summary>
Public Class WaitForm1
    Inherits DevExpress.XtraWaitForm.WaitForm

    Public Sub New()
        Text = "zenmetor"
        SetCaption("Παρακαλώ περιμένετε...")
        SetDescription("Επεξεργασία...")
    End Sub
End Class
