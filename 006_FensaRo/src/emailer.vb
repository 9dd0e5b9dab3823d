' Sends one email using SMTP settings passed in as arguments. Subject, body, attachment, port, SSL
' and sender display name are optional. It returns False when a given attachment file is missing
' or any step throws, and True after a successful send.
Imports System
Imports System.Net.Mail
Imports System.IO

Public Class emailer
    Implements IDisposable

    Public Function Στειλε_email(ByVal serverSMTP$, ByVal myUser$, ByVal myPass$, ByVal toUser$,
                          Optional ByVal subject$ = "", Optional ByVal body$ = "",
                          Optional ByVal attachmentPathFileName$ = "", Optional ByVal portNo% = 587, Optional ByVal enableSSL As Boolean = True,
                                Optional ByVal displayMyName$ = "") As Boolean
        Try


            Dim fromAddress As MailAddress
            ' The display name is applied only when it is non-empty.
            If displayMyName = "" Then
                fromAddress = New MailAddress(myUser)
            Else
                fromAddress = New MailAddress(myUser, displayMyName)
            End If
            Dim toAddress As New MailAddress(toUser)


            Using message As New MailMessage(fromAddress, toAddress)

            ' An empty subject or body is left unset rather than assigned.
            If subject <> String.Empty Then message.Subject = subject
            If body <> String.Empty Then message.Body = body


            ' An empty path means no attachment. A path that is missing on disk returns False
            ' before any connection, and the Using still disposes the message.
            If attachmentPathFileName <> String.Empty Then
                If File.Exists(attachmentPathFileName) Then
                    Dim ολοκληρηδιαδρομη As New System.Net.Mail.Attachment(attachmentPathFileName)
                    message.Attachments.Add(ολοκληρηδιαδρομη)
                Else
                    Return False
                End If

            End If


            ' A fresh client is built for each call with the given credentials, the port (587 by
            ' default) and SSL (on by default), and it is disposed after Send.
            Using client As New SmtpClient(serverSMTP) With {.Credentials = New System.Net.NetworkCredential(myUser, myPass), .Port = portNo, .EnableSsl = enableSSL}
            client.Send(message)
            End Using

            Return True
            End Using

        Catch ex As Exception

            ' Any failure, including a malformed address rejected by MailAddress, ends here, and
            ' the exception is discarded.
            Return False

        End Try

    End Function



#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
