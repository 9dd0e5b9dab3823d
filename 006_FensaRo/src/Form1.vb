''' <summary>
''' Sends a test email with an attachment on button click and shows whether it succeeded.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' The emailer is disposed at End Using, after the message box closes.
        Using e1 As New emailer
            Dim res = e1.Στειλε_email("smtp.gmail.com", "sender@mail.example", "YOUR_PASSWORD", "sender@mail.example", "subjectMoυ", "akjdhk ahdkjahsd kads", "C:\DC\test.txt", 587, True, "")

            If res = True Then
                MsgBox("εντάξει!")
            Else
                MsgBox("επ!")
            End If

        End Using

    End Sub
End Class
