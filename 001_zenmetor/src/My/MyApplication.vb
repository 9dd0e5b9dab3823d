' Handles application lifetime events, and lets the program run one command-line job instead of
' its normal startup. Startup scans the arguments for a 36-character GUID-shaped ID, a connection
' string starting with "Data Source=", and an optional POST or GET operand. When both the ID and
' the connection string are present, it passes the ID and operand to εκτελεση, shows a completion
' dialog and ends the process. Otherwise normal startup continues. Unhandled exceptions are
' written to a text file.
Namespace My
    
    Partial Friend Class MyApplication

        Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown

        End Sub

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim counter As Integer = My.Application.CommandLineArgs.Count
            Dim par_guid
            Dim Operand$ = ""
            Dim Binput As Boolean = False
            Dim Bconection As Boolean = False, Boperand As Boolean = False
            ' The body runs at most once. A complete argument set ends the process. An incomplete
            ' one sets counter to 0, so Continue While fails the condition. An exception falls
            ' through to Exit While. With no arguments the loop is skipped.
            While counter > 0
                par_guid = Nothing
                Try
                    For Each arg As String In My.Application.CommandLineArgs
                        ' Mid is 1-based, so any 36-character value with dashes at GUID hyphen
                        ' positions matches. A later matching argument overwrites an earlier one.
                        If arg.Length = 36 And Mid(arg, 9, 1) = "-" And Mid(arg, 14, 1) = "-" And Mid(arg, 19, 1) = "-" And Mid(arg, 24, 1) = "-" Then
                            par_guid = arg
                            Binput = True
                        ElseIf InStr(arg, "Data Source=") = 1 Then
                            ' This replaces the stored connection string before εκτελεση runs.
                            My.Settings("Evteno2ConnectionString") = arg
                            Bconection = True
                        ElseIf arg = "POST" Or arg = "GET" Then
                            Operand$ = arg
                            Boperand = True
                        End If
                    Next

                    ' The operand is optional. Without it, Operand$ stays empty and εκτελεση
                    ' reaches Case Else.
                    If Bconection And Binput Then
                        εκτελεση(par_guid, Operand$)
                        Dim xform As New zenmetor.xf_πανεΔεξια("...εργασία σε ολοκληρώθηκε.")
                        ' After the dialog closes, End terminates the process.
                        xform.ShowDialog
                        End
                    Else
                        counter = 0
                        Continue While
                    End If
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
                Exit While
            End While
        End Sub

        Private Sub εκτελεση(_idΠαραστατικού As Object, Εντολη As String)
            Select Case Εντολη
                Case "POST"
                    ' Sending is attempted only when this check passes. A Nothing result from the
                    ' send counts as failure.
                    If zenmetor.ΑΑΔΕ.ΕΝΤΟΛΕΣ.διαβιβασης.προετοιμασια.προετοιμασια.δενΥπαρχουνΕλλειψεις_βασει_ParGUID(_idΠαραστατικού) Then
                        If zenmetor.ΑΑΔΕ.ΕΝΤΟΛΕΣ.διαβιβασης.εντολεςΔιαβιβασης.στειλεΠαραστατικο_χωριςΧρησηΠαραλληλουΝηματος(_idΠαραστατικού) Is Nothing Then _
                            MessageBox.Show("Η διαβίβαση απέτυχε. Ελέγξτε την παραμετροποίηση του παραστατικού.", "Πρόβλημα στην διαβίβαση", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        MessageBox.Show("Η διαβίβαση απέτυχε. Βρέθηκαν ελλείψεις στον πίνακα <Συνδέσεων / Συνδυασμών λογιστικών ομάδων>.", "Πρόβλημα στην διαβίβαση", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case "GET"
                    MsgBox("GET")
                Case Else
                    MsgBox("CaseElse")
            End Select
        End Sub
        Private Sub MyApplication_StartupNextInstance(sender As Object, e As ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance

        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' Overwrites UnhandledException.txt in the executable's folder, because append is
            ' False.
            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\UnhandledException.txt", e.Exception.ToString, False)
        End Sub

    End Class

End Namespace
