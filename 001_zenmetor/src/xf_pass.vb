''' <summary>The check before a log is deleted or a MARK changed: the caller compares TextEdit1 with the hour.</summary>
Public Class xf_pass

End Class
