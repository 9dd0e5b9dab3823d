' Plain data classes that a myDATA reply is read into. ResponseDoc wraps one response, which
' carries identifiers, a status code and a list of errors; λαθη holds just an error list.
Namespace ΑΑΔΕ.myDATA.ResponseClassesFromMyDATA
''' <summary>
''' Brackets are needed because error is a reserved word in Visual Basic.
''' </summary>
Public Class [error]
    Public Property message As String
    Public Property code As String
End Class


Public Class response
    Public Property index As String
    Public Property invoiceUid As String
    Public Property invoiceMark As String
    Public Property qrUrl As String
    Public Property cancellationMark As String
    Public Property statusCode As String
    Public Property errors As List(Of [error])
End Class

Public Class ResponseDoc
    Public Property response As response

End Class

Public Class λαθη
    Public Property errors As List(Of [error])

End Class
End Namespace
