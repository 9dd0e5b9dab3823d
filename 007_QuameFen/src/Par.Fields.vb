Partial Public Class Par

    Private components As System.ComponentModel.IContainer
    Private cl_mdlExecuteSQL As FensaRo.MdlExecuteSQL
    ''' <summary>
    ''' The id of the document the form shows (new or loaded).
    ''' </summary>
    Private ΠαραστGUID As Guid
    ''' <summary>
    ''' True after the user saved the document; callers read it when the form has closed.
    ''' </summary>
    Public ΝεαΕγγραφηΚαταχωρηθηκεΜεΕπιτυχια_ForPublic As Boolean = False

End Class
