Namespace ΑΑΔΕ.Σταθερες
''' <summary>
''' The files one transmission passes through, in the program's folder: the InvoicesDoc XML that is
''' posted, and the answer of the service (also the answer of a GET). Each call overwrites them.
''' </summary>
Module Σταθερες
    Public ReadOnly Property POST_fnXML As String
        Get
            Return My.Application.Info.DirectoryPath & "\POST.xml"
        End Get
    End Property

    Public ReadOnly Property RESPONSE_fnXML As String
        Get
            Return My.Application.Info.DirectoryPath & "\RESPONSE.xml"
        End Get
    End Property
End Module
End Namespace
