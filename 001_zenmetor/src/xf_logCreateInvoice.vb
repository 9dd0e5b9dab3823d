''' <summary>
''' Polls a log file in the application's directory on each timer tick and shows its full text in
''' TextBox1, scrolled to the end; a missing file leaves the box unchanged.
''' </summary>
Public Class xf_logCreateInvoice

    Private Sub fileUpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileUpdateTimer.Tick
        fileUpdateTimer.Stop() ' Ndal timer-in për të lexuar file të saktë
        Dim filePath As String = My.Application.Info.DirectoryPath & "\logCreateInvoice.txt"

        Try
            If System.IO.File.Exists(filePath) = True Then
                Dim fileContents As String = System.IO.File.ReadAllText(filePath)
                TextBox1.Text = fileContents
                TextBox1.SelectionStart = TextBox1.Text.Length
                TextBox1.ScrollToCaret()
            End If
        Catch ex As Exception
            ' A read error replaces the text with the exception details, and the timer still
            ' restarts below, so polling continues.
            TextBox1.Text = ex.ToString()
            TextBox1.SelectionStart = TextBox1.Text.Length
            TextBox1.ScrollToCaret()
        End Try
        fileUpdateTimer.Start() ' Rinis timer-in
    End Sub
End Class
