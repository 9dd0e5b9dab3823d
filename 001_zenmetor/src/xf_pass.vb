''' <summary>The check before a log is deleted or a MARK changed: the caller compares TextEdit1 with the hour.</summary>
Public Class xf_pass
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents οκSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ακυρωσηSimpleButton As DevExpress.XtraEditors.SimpleButton

    Public Sub New()
        Text = "Κωδικός"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False : MinimizeBox = False : ShowInTaskbar = False
        ClientSize = New Size(260, 80)
        TextEdit1 = New DevExpress.XtraEditors.TextEdit With {.Location = New Point(12, 12), .Size = New Size(236, 20), .Name = "TextEdit1"}
        TextEdit1.Properties.PasswordChar = "*"c
        οκSimpleButton = New DevExpress.XtraEditors.SimpleButton With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(92, 46), .Size = New Size(75, 23)}
        ακυρωσηSimpleButton = New DevExpress.XtraEditors.SimpleButton With {.Text = "Άκυρο", .DialogResult = DialogResult.Cancel, .Location = New Point(173, 46), .Size = New Size(75, 23)}
        Controls.AddRange({TextEdit1, οκSimpleButton, ακυρωσηSimpleButton})
        AcceptButton = οκSimpleButton
        CancelButton = ακυρωσηSimpleButton
    End Sub
End Class
