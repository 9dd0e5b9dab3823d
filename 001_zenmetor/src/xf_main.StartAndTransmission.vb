Imports System.Threading
Imports FensaRo
Imports zenmetor.ΑΑΔΕ.myDATA
Imports zenmetor.ΑΑΔΕ.βοηθηματα.ΑρχείοΚαταγραφής
Imports zenmetor.ΑΑΔΕ.ΕΝΤΟΛΕΣ.διαβιβασης

Partial Public Class xf_main
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Hides the window and sets up the debug-only items. It then chooses the company connection,
    ''' checks the database and starts the background sender. The sender reads
    ''' My.Settings.Evteno2ConnectionString, so it must start only after xf_main_LoadExtracted has
    ''' set that value.
    ''' </summary>
    Private Sub xf_main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The form is loaded fully transparent and stays unseen until something sets Opacity back
        ' to 1, such as xf_main_Shown under a debugger or the Εμφάνιση menu item.
        Me.Opacity = 0

        'Αν το πρόγραμμα τρέχει στο VS τότε αφήνει όλα τα toolbar buttons ορατά
        If System.Diagnostics.Debugger.IsAttached Then
            MenuStripDebug.Visible = True
            ελεγχοςΠινακωνNavBarItem.Visible = True
            ελεγχοςΔιαβιβασμενωνNavBarItem.Visible = True
            dailyInvoicesReportNavBarItem.Visible = True
            αποτυχιαΛηψηςΜΑΡΚNavBarItem.Visible = True
        Else
            ' ελεγχοςΔιαβιβασμενωνNavBarItem is visible in both branches.
            ' ακυρωσηΒασειΜΑΡΚNavBarItem is hidden only here, so under a debugger it keeps its
            ' designer setting.
            MenuStripDebug.Visible = False
            ελεγχοςΠινακωνNavBarItem.Visible = False
            ελεγχοςΔιαβιβασμενωνNavBarItem.Visible = True
            ακυρωσηΒασειΜΑΡΚNavBarItem.Visible = False
            dailyInvoicesReportNavBarItem.Visible = False
            αποτυχιαΛηψηςΜΑΡΚNavBarItem.Visible = False
        End If

        Try

            ' _params is replaced by the object its own αποσεριοποιησηΤου_params returns before
            ' ρυθμισεΔιαστασεις_mainForm reads it.
            _params = _params.αποσεριοποιησηΤου_params()
            _params.ρυθμισεΔιαστασεις_mainForm()
            Dim idΧρήστη As Integer = 0
            ' CommandLineArgs excludes the program path. One argument is taken as the row to
            ' preselect in the connection chooser, and a non-numeric value throws here and lands
            ' in the Catch. Two arguments skip the chooser, keep the configured connection and
            ' pass the second argument as the autorun command ("GET" opens the received
            ' documents). Any other count shows the chooser with nothing preselected.
            Select Case My.Application.CommandLineArgs.Count
                Case 1
                    'Χειριστής υπολογιστής
                    idΧρήστη = My.Application.CommandLineArgs(0)
                    xf_main_LoadExtracted(idΧρήστη, True, "")
                Case 2
                    ' Χειριστής υπολογιστής   / default εντολή για autorun
                    idΧρήστη = 0

                    xf_main_LoadExtracted(idΧρήστη, False, My.Application.CommandLineArgs(1))
                Case Else
                    xf_main_LoadExtracted(idΧρήστη, True, "")
            End Select
        Catch ex As Exception
            MsgBox(ex.ToString)
            Me.Close()
        End Try

        Me.ShowInTaskbar = False
        ' Outside a debugger the full database check runs here, on the UI thread, before
        ' transmission starts. Its Invoke calls then run directly because they are already on the
        ' owning thread.
        If Not System.Diagnostics.Debugger.IsAttached Then
            ελεγχοςΒασης(True, True)
        End If

        ' Assigning True to the property does more than store it: the setter clears the queued
        ' ΑΑΔΕ jobs and starts the background loop.
        _εναρξηΔιαβιβασης = True

        'Φέρε τα απαραίτητα για την εμφάνιση του ενδεικτικού
        συνδεσηMyDATANotifyIcon.Text = επωνυμιαTextEdit.EditValue
        συνδεσηMyDATANotifyIcon.ShowBalloonTip(2000)


        εκδοσηButtonEdit.EditValue = φερεΑριθμοΕκδοσης()

        ΑρχείοΚαταγραφής.γραψε("-Εναρξη ...." & Now.ToString(), True, False)

    End Sub

    Private Sub xf_main_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        'Απεμπλοκή - Ειδοποίηση περι νέας έκδοσης
        If Not Debugger.IsAttached Then
            ληψηΕκδοσης()
        Else
            ' Only under a debugger does Shown make the window visible. Otherwise ληψηΕκδοσης is
            ' called instead and the window stays transparent here.
            Me.Opacity = 1
            Me.ShowInTaskbar = True
        End If

    End Sub

    Private Shared Function φερεΑριθμοΕκδοσης() As String

        Dim VER As String = My.Application.Info.Version.ToString()

        Return $"Ver.{VER}"

    End Function

    Private Sub ΕμφάνισηToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΕμφάνισηToolStripMenuItem.Click
        ' MdiChildren returns an array copy, so disposing children inside the loop does not
        ' disturb the iteration. A child that throws on Dispose is skipped and the rest are still
        ' disposed.
        For Each f As Form In Me.MdiChildren
            Try
                f.Dispose()
            Catch ex As Exception

            End Try
        Next f
        Me.Opacity = 1
        Me.ShowInTaskbar = True
    End Sub

    ''' <summary>
    ''' Hides the form without closing it. FormClosing calls this and then cancels the close, so the
    ''' form and its sender thread keep running.
    ''' </summary>
    Private Sub Απόκρυψη()

        Me.Opacity = 0
        Me.ShowInTaskbar = False

    End Sub

    ''' <summary>
    ''' Fetches the licence's expiry file from FTP into prinoniaPath and ends the program when the
    ''' file is missing or the date has passed. A failed download is ignored, so a copy already on
    ''' disk is still checked.
    ''' </summary>
    Private Sub ΕλεγχοςΑδειαςΧρησης(prinoniaPath As String)

        Dim GIDΑδειαΧρήσης As String = ΆδειαςΧρήσηςGIDΑπόΤοLICENCE(prinoniaPath)
        Dim filename As String = $"{prinoniaPath}\lin-{GIDΑδειαΧρήσης}.txt"

        Using oUp As New UpdateProgramm()

            With oUp

                Try

                    Dim STargetFTPFile As String = $"/httpdocs/tst1/evteno/lin-{GIDΑδειαΧρήσης}.txt"
                    .downloadFromFTP(STargetFTPFile, filename, "", "", "")

                Catch ex As Exception

                Finally
                    .Dispose()
                End Try

            End With

        End Using


        ' The GID is stored before the checks, so it is set even when the program then ends.
        oGUIDΑδειαςΧρησης = GIDΑδειαΧρήσης

        If IO.File.Exists(filename) Then
            Dim ΑδειαΛήγειΣτις = ΗμερομηνίαΛήξηςΑπόΤοLIN(GIDΑδειαΧρήσης, prinoniaPath)

            Dim TODAY As Date = Date.Today

            ' Only a strictly later day ends the program. With an expiry of 31/12 the program
            ' still runs on 31/12 and ends on 01/01. The failure dates of the two helpers below
            ' are always earlier than today, so they count as expired.
            If TODAY > ΑδειαΛήγειΣτις Then

                Dim msg As String =
                    "Η ΣΥΝΔΕΣΗ ΜΕ myDATA ΔΕΝ ΜΠΟΡΕΙ ΝΑ ΓΙΝΕΙ. {0}Η σύμβαση υποστήριξης και νέων εκδόσεων του PRINONIA έληξε. {0}Το πρόγραμμα θα τερματιστεί.{0}Επικοινωνήστε με τον προμηθευτή σας. "
                msg = String.Format(msg, vbNewLine)
                MessageBox.Show(msg, "Αδεια χρήσης", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End

            End If
        Else
            Dim msg As String =
                "Δεν βρέθηκε η άδεια χρησης.{0}Επικοινωνήστε με τον προμηθευτή σας. {0}Η εφαρμογή δεν μπορεί να συνεχίσει και θα τερματιστεί."
            msg = String.Format(msg, vbNewLine)

            MessageBox.Show(msg, "Αδεια χρήσης", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End

        End If

    End Sub

    Private Function ΆδειαςΧρήσηςGIDΑπόΤοLICENCE(prinoniaPath As String) As String

        Dim ΆδειαΧρήσης As String = ""

        Try

            Dim filename As String = prinoniaPath & "\licence.txt"

            ' File number 10 is closed first so an earlier call that left it open does not make
            ' FileOpen fail.
            FileClose(10)
            FileOpen(10, filename, OpenMode.Input, OpenAccess.Read)
            ΆδειαΧρήσης = LineInput(10)
            ΆδειαΧρήσης = LineInput(10)
            ΆδειαΧρήσης = LineInput(10)

            FileClose(10)
            ' The GID is the third line of licence.txt. A file with fewer than three lines makes
            ' LineInput throw at end of file, and the function returns "".
            Return ΆδειαΧρήσης

        Catch ex As Exception

            Return ""

        End Try

    End Function

    Private Function ΗμερομηνίαΛήξηςΑπόΤοLIN(GIDΑδειαΧρήσης As String, prinoniaPath As String) As Date

        Dim Line As String = ""

        Dim filename As String = $"{prinoniaPath}\lin-{GIDΑδειαΧρήσης}.txt"

        Try
            FileClose(1)
            FileOpen(1, filename, OpenMode.Input, OpenAccess.Read)
            ' Only the first line of lin-{GID}.txt is read. It carries the date in the form
            ' Ημερομηνία_ΑποκωδικοποίησέΤην expects.
            Line = LineInput(1)
            FileClose(1)
            Dim ΑδειαΧρήσης As Date = Ημερομηνία_ΑποκωδικοποίησέΤην(Line)
            Return ΑδειαΧρήσης


        Catch ex As Exception

            ' Returned when the file cannot be read or parsed. Being far in the past, it makes
            ' ΕλεγχοςΑδειαςΧρησης treat the licence as expired.
            Return CDate("01/01/1903")

        End Try

    End Function

    ''' <summary>
    ''' Builds "dd/MM/yyyy" from single characters at fixed positions: day from 23 and 27, month
    ''' from 33 and 37, year from 43, 47, 53 and 57. A string shorter than 57 yields missing digits,
    ''' and the date then fails to parse.
    ''' </summary>
    Public Function Ημερομηνία_ΑποκωδικοποίησέΤην(ΣυμβολοσειράΠουΚρύβειΤηνΗμερομηνία As String) As Date

        Dim Συμβολοσειρα As String = ΣυμβολοσειράΠουΚρύβειΤηνΗμερομηνία

        Dim Μερα As String = ""
        Try

            Μερα = Mid(Συμβολοσειρα, 23, 1)
            Μερα += Mid(Συμβολοσειρα, 27, 1)
            Μερα += "/"
            Μερα += Mid(Συμβολοσειρα, 33, 1)
            Μερα += Mid(Συμβολοσειρα, 37, 1)
            Μερα += "/"
            Μερα += Mid(Συμβολοσειρα, 43, 1)
            Μερα += Mid(Συμβολοσειρα, 47, 1)
            Μερα += Mid(Συμβολοσειρα, 53, 1)
            Μερα += Mid(Συμβολοσειρα, 57, 1)

            Dim Ημέρα As Integer = CInt(Mid(Συμβολοσειρα, 23, 1) & Mid(Συμβολοσειρα, 27, 1))
            Dim Μήνας As Integer = CInt(Mid(Συμβολοσειρα, 33, 1) & Mid(Συμβολοσειρα, 37, 1))
            Dim Έτος As Integer = CInt(Mid(Συμβολοσειρα, 43, 1) & Mid(Συμβολοσειρα, 47, 1) & Mid(Συμβολοσειρα, 53, 1) & Mid(Συμβολοσειρα, 57, 1))

            ' DateValue parses with the current culture's date order. The string is built day
            ' first, so a month-first culture would swap day and month or fail.
            Dim oΗμερομηνία As Date = DateValue(Μερα)

            Return oΗμερομηνία

        Catch ex As Exception

            ' For a Date, Nothing is Date.MinValue, which the caller also treats as an expired
            ' licence.
            Return Nothing

        End Try

    End Function

    Private Sub εκκίνησηΔιαβίβασης()

        Try

            ' Runs the endless loop on a thread-pool thread and returns at once. The loop swallows
            ' its own exceptions, so nothing comes back to this method.
            Dim ooo As Task(Of Integer) = Task.Factory.StartNew(Sub() διαβίβασηΣυνεχόμενη())
        Catch ex As Exception

        End Try

    End Sub

    Public Property _εναρξηΔιαβιβασης() As Boolean
        Get
            Return prpValue
        End Get
        Set(ByVal Value As Boolean)

            Dim init As Boolean = True

            ' Every assignment of True, even when the value is already True, clears the ΑΑΔΕ jobs
            ' and starts another loop task. Assigning False only updates the icon and menus, and
            ' the running loop exits at its next check of this property.
            prpValue = Value
            With Me
                Select Case Value
                    Case False
                        συνδεσηMyDATANotifyIcon.Icon = My.Resources.Μηδενικές
                        εναρξηΔιαβίβασηςToolStripMenuItem.Enabled = True
                        παυσηΔιαβίβασηςToolStripMenuItem.Enabled = False

                    Case True
                        συνδεσηMyDATANotifyIcon.Icon = My.Resources.Θετικές
                        εναρξηΔιαβίβασηςToolStripMenuItem.Enabled = False
                        παυσηΔιαβίβασηςToolStripMenuItem.Enabled = True

                        ΔιαγραφήΤουAppDataJobsΓιαΝαΞεκινήσειΑπόΤώρα()

                        εκκίνησηΔιαβίβασης()

                End Select

            End With

        End Set

    End Property

    Private Sub ΔιαγραφήΤουAppDataJobsΓιαΝαΞεκινήσειΑπόΤώρα()

        ' LIKE 'ΑΑΔΕ%' matches both ΑΑΔΕ_POST_Invoice and ΑΑΔΕ_POST_InvoiceCancel. Jobs queued
        ' before this start are therefore dropped and never sent.
        Dim sql As String = $"delete from AppDataJobs where KindOfJob like 'ΑΑΔΕ%'"
        Using oSQLite = New MdlExecuteSQL(My.Settings.Evteno2ConnectionString)

            oSQLite.ExecuteNonQuery(sql, False)

        End Using

    End Sub

    ''' <summary>
    ''' The loop runs on a worker thread. Each pass does the following in order: sets the test
    ''' banner, gives way to another PC with a fresh heartbeat, refreshes its own heartbeat, and
    ''' checks the show-window signal file. It then sleeps and sends at most one queued job, and it
    ''' exits only when _εναρξηΔιαβιβασης is False.
    ''' </summary>
    Private Sub διαβίβασηΣυνεχόμενη()

        ' Clears the heartbeat rows of every PC, not only this one, so a stale row left by a crash
        ' no longer blocks this PC.
        Dim sql = $"Delete from AppDataJobs where KindOfJob = 'myDataΕκτελείται'"
        Using oSQLite = New MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
            oSQLite.ExecuteNonQuery(sql, True)
            oSQLite.Dispose()
        End Using

        With Me

            ' ινδεξ counts passes without a sent job. It is reset to 1 after each successful send
            ' and drives both the sleep length and how often the status check runs.
            Dim ινδεξ As Integer = 1

            While True

                Try

                    ' A Σύνδεση is created on each pass so its _POSTTest decides the banner. Any
                    ' exception here is ignored so the loop continues.
                    Using cReceiptsData As New Σύνδεση.Σύνδεση

                        With cReceiptsData

                            ' Μέσω της φόρμας: το κρυφό TESTTextEdit δεν έχει ακόμη handle, και η δική του Invoke θα το άλλαζε σ' αυτό το νήμα.
                            If ._POSTTest Then
                                Invoke(New Action(AddressOf OnMethod_POSTTest))
                            Else
                                Invoke(New Action(AddressOf OnMethod_GRAPHQL))
                            End If

                        End With

                    End Using

                Catch ex As Exception

                End Try

                ' καταχώρησε την εντολή - Τσέκαρε αν την έχει καταχωρήσει κάποιος άλλος
                Try



                    Using oSQLite = New MdlExecuteSQL(My.Settings.Evteno2ConnectionString)

                        With oSQLite

                            ' Returns the largest name among other PCs whose heartbeat is under 15
                            ' seconds old, or "" when there is none. This PC's own row stays fresh
                            ' only if each pass, including its sleep of at most 5 seconds,
                            ' finishes within that window.
                            Dim PCNameThatIsRunningTheAction As String = .SQLExecuteFromStringReturnFirstValueOrError(
                                $"select isnull(max(PCName),'') from AppDataJobs where PCName <> '{My.Computer.Name.ToString().Replace("'", "''")}' and KindOfJob = 'myDataΕκτελείται' and DATEDIFF(SECOND, DateTimeIs , getdate()) < 15", False, "")

                            καταγραφηSimpleButton.Invoke(New Action(Sub() καταγραφηSimpleButton.Text = "myDataΕκτελείται από " & PCNameThatIsRunningTheAction))

                            If My.Computer.Name.ToString <> PCNameThatIsRunningTheAction And PCNameThatIsRunningTheAction <> "" Then

                                Thread.Sleep(5000)

                                ' The stop flag is checked during the wait too, so pausing works
                                ' while another PC holds the sender role.
                                If Not _εναρξηΔιαβιβασης Then Exit While
                                Continue While

                            Else

                                ' The XElement only carries the multi-line SQL. Assigning it to a
                                ' String below gives its text with {0} still in place for
                                ' String.Format.
                                Dim xMessage = New XElement("a", " /*Ενημερώνει την βάση ότι το πρόγραμμα λειτουργεί σ αυτόν τον υπολογιστή*/
                                                
                                                declare @PCName as nvarchar(max) set @PCName = '{0}'


                                                if exists(select * from AppDataJobs where PCName = @PCName and KindOfJob = 'myDataΕκτελείται')

                                                begin
	                                                --Αν βρει τότε αναβαθμίζει την ημερομηνία του
	                                                update AppDataJobs 
			                                                set DateTimeIs = getdate()
			                                                where PCName = @PCName and KindOfJob = 'myDataΕκτελείται'

                                                end
                                                else
                                                begin
                                                    -- Καταχωρει νεα εγγραφη
	                                                INSERT INTO AppDataJobs (id,DateTimeIs,PCName,KindOfJob)
                                                             VALUES (newid(),getdate(),@PCName,'myDataΕκτελείται')

                                                end

                                            ")
                                Dim xxMessage As String = xMessage
                                ' Doubling single quotes keeps a computer name with an apostrophe
                                ' inside the SQL literal.
                                xxMessage = String.Format(xxMessage, My.Computer.Name.ToString().Replace("'", "''"))

                                .ExecuteNonQuery(xxMessage, True)
                                .Dispose()

                            End If

                        End With

                    End Using

                Catch ex As Exception

                End Try

                Try

                    ' An external process can create maximizeeMe.txt to bring the window forward.
                    ' The file is deleted first so one file shows the window once.
                    Dim oMaximise As String = $"{My.Application.Info.DirectoryPath}\maximizeeMe.txt"

                    If IO.File.Exists(oMaximise) Then
                        IO.File.Delete(oMaximise)
                        Me.Opacity = 1

                        Invoke(New Action(AddressOf ΕμφάνισηΌλωνΑσυμβίβαστηΕφαρμογή))

                    End If

                Catch ex As Exception
                    ' The exception text overwrites this file each time, so only the last failure
                    ' is kept.
                    My.Computer.FileSystem.WriteAllText($"{My.Application.Info.DirectoryPath}\ex_2023011201.txt", ex.ToString, False)
                End Try

                If Not _εναρξηΔιαβιβασης Then Exit While

                ' Κάνε απεικόνηση στον δείκτη πρόοδου ότι ο έλεγχος ξεκίνησε και εκτελείται

                συνδεσηMyDATANotifyIcon.Icon = My.Resources.Θετικές

                Try

                    ενδεικτηςΠροοδουSimpleButton.Invoke(New Action(Sub() ενδεικτηςΠροοδουSimpleButton.PerformClick()))

                    ' Sleep after a send or at start (ινδεξ 1) is 50 ms, for passes 2 to 10 it is
                    ' 1 s, and after that 5 s. A burst of queued jobs is therefore drained
                    ' quickly, while an idle loop polls every 5 seconds.
                    If ινδεξ = 1 Then
                        υπνος = 50
                    ElseIf ινδεξ > 1 And ινδεξ <= 10 Then
                        υπνος = 1000
                    ElseIf ινδεξ > 10 Then
                        υπνος = 5000
                    End If

                    ' The last digit of ινδεξ picks even passes, so ινδεξ 12 runs the status check
                    ' and 13 does not.
                    Select Case Strings.Right(ινδεξ.ToString, 1)

                        Case "0", "2", "4", "6", "8"
                            ανΕχειΔιαφορετικοΤουSuccess()
                        Case Else

                    End Select

                    ' The check of transmitted documents runs only on a pass that reaches this
                    ' line within the first five seconds of 10:10.
                    If Hour(Now) = 10 And Minute(Now) = 10 And Second(Now) < 5 Then

                        ελεγχοςΔιαβιβασμενωνNavBarItem_LinkClickedExtracted(False)

                    End If

                    Thread.Sleep(υπνος)

                    Using ο1 As New MdlExecuteSQL(My.Settings.Evteno2ConnectionString)

                        With ο1

                            ' The order puts every ΑΑΔΕ_POST_Invoice row before any
                            ' ΑΑΔΕ_POST_InvoiceCancel row, because the first text is a prefix of
                            ' the second. The oldest row of a kind comes first. In LIKE the
                            ' underscore matches any single character.
                            Dim xMessage = New XElement("a", "SELECT    /*KindOfJob like 'ΑΑΔΕ_POST_Invoice%'*/
                                            id,
                                            DateTimeIs,
                                            IDΠαραστατικό,
                                            PCName,
                                            KindOfJob 
                                        FROM 
                                            AppDataJobs
                                        WHERE 
                                            KindOfJob like 'ΑΑΔΕ_POST_Invoice%' 
                                        order by 
                                            KindOfJob,
                                            DateTimeIs
                                        ")

                            Dim xMessageTe As String = xMessage

                            Dim ώς2 As DataSet = .SelectRows_ToDataset_ΜεΕνανΠίνακα(xMessageTe)

                            ' A null result or an empty table counts as an idle pass and raises
                            ' ινδεξ. Only the first row is handled on each pass.
                            If Not ώς2 Is Nothing Then
                                If ώς2.Tables(0).Rows.Count > 0 Then

                                    Dim GuidOfId As String = ώς2.Tables(0).Rows(0).Item("KindOfJob")
                                    Dim ΠαραστατικόGUID As String = ώς2.Tables(0).Rows(0).Item("IDΠαραστατικό").ToString

                                    ' A kind matched by the LIKE but equal to neither case is left
                                    ' in the table, and ινδεξ does not change.
                                    Select Case GuidOfId

                                        Case "ΑΑΔΕ_POST_Invoice"

                                            ελεγχοςΒασης(True, False)

                                            ' Only the account group update runs before each send,
                                            ' not the full table check. A non-Nothing result
                                            ' counts as sent. Otherwise the job stays and is
                                            ' retried after the 4 s wait.
                                            If Not IsNothing(εντολεςΔιαβιβασης.στειλεΠαραστατικο_χωριςΧρησηΠαραλληλουΝηματος(New Guid(ΠαραστατικόGUID))) Then

                                                ΑρχείοΚαταγραφής.γραψε("", True, True)

                                                ' The row count is passed as the waiting total. With
                                                ' 3 rows, _enimerosi shows "(σε αναμονή 2)", because
                                                ' the job just sent is subtracted.
                                                If διαγραφηΑποΤοAppDataJobs(ο1, GuidOfId, ΠαραστατικόGUID) Then

                                                    ινδεξ = 1

                                                    'Να αφαιρούνται απο τον πίνακα ώς2 μέχρι να μείνουν 5 προς απεικόνιση
                                                    'Για να μπορεί να στειλει την πληροφορία στο App

                                                    If ώς2.Tables(0).Rows.Count > 5 Then

                                                        ενημερωσηΤουΚατωΜερουςΟθονης(ο1, ΠαραστατικόGUID, GuidOfId, False, ώς2.Tables(0).Rows.Count)

                                                    Else

                                                        ενημερωσηΤουΚατωΜερουςΟθονης(ο1, ΠαραστατικόGUID, GuidOfId, True, ώς2.Tables(0).Rows.Count)

                                                    End If

                                                End If

                                                ΑρχείοΚαταγραφής.γραψε("", False, True)

                                            Else

                                                ενδεικτηςΠροοδουSimpleButton.Invoke(New Action(AddressOf My.Application.DoEvents))

                                                Thread.Sleep(4000)

                                            End If

                                        Case "ΑΑΔΕ_POST_InvoiceCancel"

                                            Using oSQLite = New MdlExecuteSQL(My.Settings.Evteno2ConnectionString)

                                                With oSQLite

                                                    ' The mark comes from the send log of the same
                                                    ' document, and the quote doubling protects the GUID
                                                    ' literal.
                                                    Dim sqlInvoiceMark As String = $"SELECT InvoiceMark FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = '{ΠαραστατικόGUID.Replace("'", "''")}'"
                                                    Dim xInvoiceMark As String = .ExecuteSQLScalar(sqlInvoiceMark)


                                                    'Σε διαβίβαση από το App
                                                    εντολεςΔιαβιβασης.στειλεΑκυρωση(xInvoiceMark, True, True)


                                                    ' The job is removed whatever στειλεΑκυρωση does, so
                                                    ' a cancellation is attempted once per queued job.
                                                    If διαγραφηΑποΤοAppDataJobs(ο1, GuidOfId, ΠαραστατικόGUID) Then

                                                        ινδεξ = 1

                                                        'Να αφαιρούνται απο τον πίνακα ώς2 μέχρι να μείνουν 5 προς απεικόνιση
                                                        'Για να μπορεί να στειλει την πληροφορία στο App

                                                        If ώς2.Tables(0).Rows.Count > 5 Then

                                                            ενημερωσηΤουΚατωΜερουςΟθονης(ο1, ΠαραστατικόGUID, GuidOfId, False, ώς2.Tables(0).Rows.Count)

                                                        Else

                                                            ενημερωσηΤουΚατωΜερουςΟθονης(ο1, ΠαραστατικόGUID, GuidOfId, True, ώς2.Tables(0).Rows.Count)

                                                        End If

                                                    End If

                                                End With

                                            End Using

                                    End Select


                                Else

                                    ινδεξ = ινδεξ + 1

                                End If

                            Else

                                ινδεξ = ινδεξ + 1

                            End If


                        End With

                        'ΕΛΕΓΧΟΣ ΑΝ ΥΠΑΡΧΕΙ ΣΥΝΔΕΣΗ
                        If κλησηΑποAdaWeb Then

                            Dim result = "Select [onLine] from [AppPCs] where PCName = '" & My.Computer.Name.Replace("'", "''") & "'"
                            ' A missing row gives 0 and so False, which ends the program just as
                            ' an onLine value of 0 does.
                            Dim Αποτέλεσμα As Boolean = Convert.ToBoolean(ο1.SQLExecuteFromStringReturnFirstNumericlValueOrZero(result, False))

                            'Αν δεν είναι εντάξει η σύνδεση
                            If Not Αποτέλεσμα Then
                                ΤερματισμόςToolStripMenuItem_ClickExtracted()
                            End If

                        End If

                    End Using

                Catch ex As Exception

                    ΑρχείοΚαταγραφής.γραψε(ex.ToString, True, True)

                End Try

            End While

        End With

    End Sub

End Class
