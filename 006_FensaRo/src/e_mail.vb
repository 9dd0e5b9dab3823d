' Sends one HTML email with one attachment over SMTP. The SMTP user, password, host and SSL flag
' come from the first row of the AppParams table, read through MdlExecuteSQL. The caller sets the
' recipient, subject, body and attachment path properties, then calls στειλεΤώρα, which returns
' True on success and False on any exception. Dispose releases nothing and only sets a flag.
Imports System.Net.Mail

Public Class e_mail
    Implements IDisposable

    ''' <summary>
    ''' Built once in the constructor from the connection string and shared by both AppParams
    ''' readers.
    ''' </summary>
    Private cl_sql As MdlExecuteSQL
    Private _conStr As String = ""
    Private θεμαValue As String
    Private μηνυμαValue As String
    Private αρχειοValue As String
    Private emailΠαραληπτηValue As String

    Public Property _θεμα As String
        Get
            Return θεμαValue
        End Get
        Set(ByVal value As String)
            θεμαValue = value
        End Set
    End Property

    Public Property _Μηνυμα As String
        Get
            Return μηνυμαValue
        End Get
        Set(ByVal value As String)
            μηνυμαValue = value
        End Set
    End Property

    Public Property _αρχειο As String
        Get
            Return αρχειοValue
        End Get
        Set(ByVal value As String)
            αρχειοValue = value
        End Set
    End Property

    Public Property _emailΠαραλήπτη As String
        Get
            Return emailΠαραληπτηValue
        End Get
        Set(ByVal value As String)
            emailΠαραληπτηValue = value
        End Set
    End Property


    Public Sub New(ByVal conStr$)
        _conStr = conStr
        cl_sql = New MdlExecuteSQL(_conStr)
    End Sub


    ''' <summary>
    ''' Puts the column name straight into the query text, so "email_user" gives "Select top 1
    ''' email_user from AppParams". Any exception yields an empty string.
    ''' </summary>
    Private Function φερεΑποAppParams_String(ByVal πεδίοString$) As String
        Try
            Dim SQLString As String
            SQLString = "Select top 1 {0} from AppParams"
            SQLString = String.Format(SQLString, πεδίοString)
            SQLString = cl_sql.SQLExecuteFromStringReturnFirstValueOrError(SQLString, False, String.Empty)
            Return SQLString
        Catch ex As Exception
            Return String.Empty
        End Try

    End Function
    Private Function φερεΑποAppParams_Boolean(ByVal πεδίοString$) As Boolean
        Try
            Dim SQLString As String
            SQLString = "Select top 1 {0} from AppParams"
            SQLString = String.Format(SQLString, πεδίοString)
            SQLString = cl_sql.SQLExecuteFromStringReturnFirstValueOrError(SQLString, False, String.Empty)

            ' Text that CBool cannot convert, such as an empty string, throws here, and the Catch
            ' turns that into False.
            Return CBool(SQLString)
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Each setting is read with its own query, and the port is fixed at 587. An empty recipient or
    ''' a bad attachment path throws, and the call returns False.
    ''' </summary>
    Public Function στειλεΤώρα() As Boolean
        Try
            Dim ΑποΦάκελο As String
            Using client As SmtpClient = New SmtpClient
            Dim mail As New MailMessage
            client.UseDefaultCredentials = False
            client.Credentials = New System.Net.NetworkCredential(φερεΑποAppParams_String("email_user"), φερεΑποAppParams_String("email_password"))
            client.Port = 587
            client.EnableSsl = φερεΑποAppParams_Boolean("email_enableSSL")
            client.Host = φερεΑποAppParams_String("email_serverSMTP")

            Using message As New MailMessage
            ' The same email_user value serves as both the login name and the sender address.
            message.From = New MailAddress(φερεΑποAppParams_String("email_user"))

            message.To.Add(_emailΠαραλήπτη)

            message.IsBodyHtml = True
            message.Subject = _θεμα
            message.Body = _Μηνυμα

            ΑποΦάκελο = _αρχειο
            ' An attachment is always added, so _αρχειο must name a readable file.
            message.Attachments.Add(New System.Net.Mail.Attachment(ΑποΦάκελο))

            client.Send(message)
            End Using
            End Using

            ' Reached only after Send returns without throwing.
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' No resources are held, so nothing is released here.
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub


    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
