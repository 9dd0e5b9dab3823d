''' <summary>The background transmission service of the running program.</summary>
Public Class ΥπηρεσίαTests
    Inherits Εταιρεία

    Public Sub New(πρόγραμμα As ΠρόγραμμαΣεΛειτουργία)
        MyBase.New(πρόγραμμα)
    End Sub

    <Fact>
    Public Sub Στέλνει_την_εντολή_της_ουράς_και_δείχνει_τι_έστειλε()
        Dim κύρια = Πρόγραμμα.Κύρια
        ' The log control is a ButtonEdit despite its field name; each change of its text is
        ' queued below, so messages shown only briefly are still seen.
        Dim καταγραφή = Πρόγραμμα.Στο(Function() ΠρόγραμμαΣεΛειτουργία.Στοιχείο(Of DevExpress.XtraEditors.ButtonEdit)(κύρια, "καταγραφηSimpleButton"))
        ' A concurrent queue, because the handler runs on the program's thread while the test
        ' thread reads the queue inside Περίμενε.
        Dim κείμενα As New Concurrent.ConcurrentQueue(Of String)
        Dim Κατέγραψε As EventHandler = Sub() κείμενα.Enqueue(καταγραφή.Text)
        Πρόγραμμα.Στο(Sub() AddHandler καταγραφή.EditValueChanged, Κατέγραψε)
        ' Finally takes the handler off again, so the running program does not keep feeding this
        ' queue after the test.
        Try
            Dim τιμολόγιο = Παραστατικό(ΣειράΤιμολογίων, 15, Πελάτης, Date.Today, (Εμπόρευμα, 2D, 50D))
            ' The ERP queues the document for the service.
            Εκτέλεσε("INSERT INTO AppDataJobs (id, ΟνομαMaster, IDRowOfMaster, DateTimeIs, IDΠαραστατικό, PCName, KindOfJob) " &
                     "VALUES (newid(), 'Παραστατικά', @p0, getdate(), @p0, 'ERP', 'ΑΑΔΕ_POST_Invoice')", τιμολόγιο)
            ' Περίμενε polls until the query yields a value: the log row appears once the service
            ' has sent the job, and its status must then be Success.
            Assert.Equal("Success", ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() Εκτέλεσε("SELECT StatusCode FROM ΑΑΔΕ_SendInvoicesLogs WHERE ΠαραστατικόGUID = @p0", τιμολόγιο)))
            ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() CInt(Εκτέλεσε("SELECT COUNT(*) FROM AppDataJobs WHERE IDΠαραστατικό = @p0", τιμολόγιο)) = 0)
            ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() κείμενα.Contains($"ΑΑΔΕ_POST_Invoice: ΤΔΑ{Αριθμός} 15 / Πελάτης {Αριθμός}"))
            ' It says it runs here (the heartbeat other computers read), and that it sends to the test service.
            Assert.Equal(1, CInt(Εκτέλεσε("SELECT COUNT(*) FROM AppDataJobs WHERE KindOfJob = 'myDataΕκτελείται' AND PCName = @p0 AND DATEDIFF(SECOND, DateTimeIs, getdate()) < 15", Environment.MachineName)))
            Dim δοκιμές = Πρόγραμμα.Στο(Function() ΠρόγραμμαΣεΛειτουργία.Στοιχείο(Of DevExpress.XtraEditors.TextEdit)(κύρια, "TESTTextEdit"))
            ' The TESTTextEdit box is visible while POSTTest is set and hides once it is cleared.
            Assert.True(Πρόγραμμα.Στο(Function() δοκιμές.Visible))
            Εκτέλεσε("UPDATE ΑΑΔΕ_ΓενικέςΠαράμετροι SET POSTTest = 0")
            ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() Not Πρόγραμμα.Στο(Function() δοκιμές.Visible))
            ' Tray menu, "Διαχείριση": the window shows.
            Πρόγραμμα.Στο(Sub() ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of ToolStripMenuItem)(κύρια, "ΕμφάνισηToolStripMenuItem").PerformClick())
            Assert.Equal(1.0, Πρόγραμμα.Στο(Function() κύρια.Opacity))
        Finally
            Πρόγραμμα.Στο(Sub() RemoveHandler καταγραφή.EditValueChanged, Κατέγραψε)
        End Try
    End Sub

    <Fact>
    Public Sub Η_παύση_σταματά_και_όσο_διαβιβάζει_άλλος_υπολογιστής()
        Dim κύρια = Πρόγραμμα.Κύρια
        Dim καταγραφή = Πρόγραμμα.Στο(Function() ΠρόγραμμαΣεΛειτουργία.Στοιχείο(Of DevExpress.XtraEditors.ButtonEdit)(κύρια, "καταγραφηSimpleButton"))
        Dim Μενού = Sub(όνομα As String) Πρόγραμμα.Στο(Sub() ΠρόγραμμαΣεΛειτουργία.Πεδίο(Of ToolStripMenuItem)(κύρια, όνομα).PerformClick())
        ' The other computer's heartbeat is dated five minutes ahead so it stays fresh for the
        ' whole test; Finally restarts sending even if an assertion fails, leaving the program
        ' transmitting.
        Try
            ' Another computer runs the service: this one waits and says who runs it.
            Εκτέλεσε("INSERT INTO AppDataJobs (id, DateTimeIs, PCName, KindOfJob) VALUES (newid(), DATEADD(MINUTE, 5, getdate()), @p0, 'myDataΕκτελείται')", "ΑΛΛΟΣ" & Αριθμός)
            ΣβήσεΣτοΤέλος("AppDataJobs", "PCName", "ΑΛΛΟΣ" & Αριθμός)
            ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() Πρόγραμμα.Στο(Function() καταγραφή.Text) = "myDataΕκτελείται από ΑΛΛΟΣ" & Αριθμός)
            ' Paused, it stops looking (within a round of 5 seconds).
            Μενού("παυσηΔιαβίβασηςToolStripMenuItem")
            ' Seven seconds outlast the 5-second round, so a round already under way has ended
            ' before the text is cleared.
            Threading.Thread.Sleep(7000)
            Πρόγραμμα.Στο(Sub() καταγραφή.Text = "")
            ' A second 7 seconds: any round run while paused would write the other computer's name
            ' again.
            Threading.Thread.Sleep(7000)
            Assert.Equal("", Πρόγραμμα.Στο(Function() καταγραφή.Text))
        Finally
            ' Started again, it runs (and takes the service over).
            Μενού("εναρξηΔιαβίβασηςToolStripMenuItem")
        End Try
        ΠρόγραμμαΣεΛειτουργία.Περίμενε(Function() Πρόγραμμα.Στο(Function() καταγραφή.Text) = "myDataΕκτελείται από ")
    End Sub
End Class
