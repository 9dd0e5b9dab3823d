Imports FensaRo

''' <summary>
''' The members xf_main's other parts call but did not declare: the start (connection choice), the
''' version check, the status-bar and tray notices of the background sender, the table check, and the
''' handlers of the two system items that had none ("Αρχείο καταγραφής ενεργειών", "Αποτυχία λήψης MARK").
''' </summary>
Partial Public Class xf_main
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>How NavBarItem_LinkClickedExtracted treats a tab already open under the same caption.</summary>
    Friend Enum Activate_or_CloseOpen
        activate = 0
        close = 1
    End Enum

    ''' <summary>A call the worker thread hands to the form's thread.</summary>
    Private Delegate Sub Ενημερωση()

    Private _autorunCmd As String = ""
    Private _προειδοποίηση As String = ""

    ''' <summary>
    ''' Chooses the company database. With επιλογήΣύνδεσης the connections of syndeseis.xml are shown
    ''' (idΧρήστη > 0 chooses that row, counted from 1, at once); without it the connection given on the
    ''' command line stays. Cancelling the choice ends the program. autorunCmd "GET" opens the received
    ''' documents.
    ''' </summary>
    Private Sub xf_main_LoadExtracted(idΧρήστη As Integer, επιλογήΣύνδεσης As Boolean, autorunCmd As String)
        _autorunCmd = If(autorunCmd, "")
        If επιλογήΣύνδεσης Then
            Using f As New xf_επιλογηΕταιρίας(idΧρήστη)
                If f.ShowDialog() <> DialogResult.OK Then End
                Dim r As DataRow = f.GridView1.GetFocusedDataRow()
                If r Is Nothing Then End
                My.Settings("Evteno2ConnectionString") = r("ConStr").ToString
                _prinoniaPath = r("prinoniaPath").ToString
                επωνυμιαTextEdit.EditValue = r("Τίτλος").ToString
            End Using
        Else
            επωνυμιαTextEdit.EditValue = New SqlClient.SqlConnectionStringBuilder(My.Settings.Evteno2ConnectionString).InitialCatalog
        End If
        If _autorunCmd.ToUpperInvariant = "GET" Then ληψηNavBarItem_LinkClicked(Nothing, Nothing)
    End Sub

    Private Sub ΕμφάνισηΌλωνΑσυμβίβαστηΕφαρμογή()
        Me.Opacity = 1
        Me.ShowInTaskbar = True
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
        Me.BringToFront()
        Me.Activate()
    End Sub

    ''' <summary>Test service: the banner " *** ΚΑΤΑΣΤΑΣΗ ΔΟΚΙΜΩΝ ***" shows.</summary>
    Private Sub OnMethod_POSTTest()
        TESTTextEdit.Visible = True
    End Sub

    ''' <summary>Production service: no banner.</summary>
    Private Sub OnMethod_GRAPHQL()
        TESTTextEdit.Visible = False
    End Sub

    Private Sub Προειδοποίηση(μήνυμα As String)
        καταγραφηSimpleButton.Text = μήνυμα
        ενδεικτηςΠροοδουSimpleButton.Properties.Appearance.BackColor = Color.Red
        If _προειδοποίηση <> μήνυμα Then συνδεσηMyDATANotifyIcon.ShowBalloonTip(5000, "myDATA", μήνυμα, ToolTipIcon.Warning)
        _προειδοποίηση = μήνυμα
    End Sub

    Private Sub ΕχουνΥποβληθει()
        Προειδοποίηση("Υπάρχουν διαβιβάσεις που δεν έγιναν δεκτές από το myDATA.")
    End Sub

    Private Sub ΕχουνΥποβληθειΔιαφορετικο()
        Προειδοποίηση("Υπάρχουν διαβιβάσεις με το ίδιο ΜΑΡΚ.")
    End Sub

    ''' <summary>Shows the document just sent (the query sq returns "kind: Παραστατικό / Επωνυμία") and how many jobs wait.</summary>
    Private Sub _enimerosi(sq As String, KindOfJob As String, ακόμα As Integer, ΠαραστατικόGUID As String)
        Dim κείμενο As String
        Using x As New MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
            κείμενο = x.SQLExecuteFromStringReturnFirstValueOrError(sq, False, KindOfJob & ": " & ΠαραστατικόGUID)
        End Using
        If ακόμα > 1 Then κείμενο &= String.Format(" (σε αναμονή {0})", ακόμα - 1)
        καταγραφηSimpleButton.Text = κείμενο
        ενδεικτηςΠροοδουSimpleButton.Properties.Appearance.BackColor = Color.Transparent
        _προειδοποίηση = ""
        συνδεσηMyDATANotifyIcon.ShowBalloonTip(2000, "myDATA", κείμενο, ToolTipIcon.Info)
    End Sub

    Private Sub ΞεκινησεΕλεγχος()
        ελεγχοςΔιαβιασμενωνSimpleButton.Enabled = False
        καταγραφηSimpleButton.Text = "Έλεγχος βάσης..."
    End Sub

    Private Sub ΤελειωσεΕλεγχος()
        ελεγχοςΔιαβιασμενωνSimpleButton.Enabled = True
        καταγραφηSimpleButton.Text = ""
    End Sub

    ''' <summary>"Ελεγχος βάσης": the full check on a worker thread, then the item is enabled again.</summary>
    Private Sub ΕλεγχοςΠινάκων()
        ελεγχοςΒασης(True, True)
        Invoke(Sub()
                   ελεγχοςΠινακωνNavBarItem.Enabled = True
                   MessageBox.Show("Ο έλεγχος της βάσης ολοκληρώθηκε.", "Ελεγχος", MessageBoxButtons.OK, MessageBoxIcon.Information)
               End Sub)
    End Sub

    ''' <summary>
    ''' Compares the program with the published list (forDownload.xml.deploy on the update FTP site);
    ''' when it is newer, fetches the updater (zenmetor.upd.exe.deploy, run on Τερματισμός) and says so.
    ''' Then the window shows.
    ''' </summary>
    Private Sub ληψηΕκδοσης_Async()
        Dim μήνυμα As String = ""
        Try
            Dim φάκελος = My.Application.Info.DirectoryPath
            Using up As New UpdateProgramm
                Dim λίστα = φάκελος & "\forDownload_FromFTP.xml"
                If up.downloadFromFTP("/httpdocs/Vendor/Applic/prinonia_aade/forDownload.xml.deploy", λίστα) Then
                    Using ds As New DataSet
                        ds.ReadXml(λίστα)
                        Dim exe = IO.Path.GetFileName(Application.ExecutablePath)
                        Dim τοπική = IO.File.GetLastWriteTime(Application.ExecutablePath).ToString("yyyyMMddHHmm")
                        For Each r As DataRow In ds.Tables("files").Rows
                            If String.Equals(r("fileName").ToString, exe, StringComparison.OrdinalIgnoreCase) AndAlso String.CompareOrdinal(r("dateModify").ToString, τοπική) > 0 Then
                                up.downloadFromFTP("/httpdocs/Vendor/Applic/prinonia_aade/zenmetor.upd.exe.deploy", φάκελος & "\zenmetor.upd.exe.deploy")
                                μήνυμα = "Υπάρχει νέα έκδοση (" & r("dateModify").ToString & "). Θα εγκατασταθεί με τον τερματισμό του προγράμματος."
                            End If
                        Next
                    End Using
                End If
            End Using
        Catch ex As Exception
            μήνυμα = "Ο έλεγχος νέας έκδοσης απέτυχε: " & ex.Message
        End Try
        Me.Invoke(Sub()
                      If μήνυμα <> "" Then
                          ληψηΕκδοσηςTextEdit.EditValue = μήνυμα
                          ληψηΕκδοσηςTextEdit.Visible = True
                      End If
                      Me.Opacity = 1
                      Me.ShowInTaskbar = True
                  End Sub)
    End Sub

    Private Sub NavBarItemlog_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarItemlog.LinkClicked
        ΑΑΔΕ.βοηθηματα.φορμες.φορμες.ανοιξεΗφερεΜπροσταΤηνΦορμα(My.Forms.xf_logCreateInvoice, e.Link.Caption, Me)
    End Sub

    ''' <summary>The transmissions the service did not give a MARK for, with their document.</summary>
    Private Sub αποτυχιαΛηψηςΜΑΡΚNavBarItem_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles αποτυχιαΛηψηςΜΑΡΚNavBarItem.LinkClicked
        Dim sq As String = <a>SELECT ΑΑΔΕ_SendInvoicesLogs.id, ΑΑΔΕ_SendInvoicesLogs.LastUpdate, Παραστατικά.ΗμερομηνίαΠαραστατικού, Παραστατικά.Παραστατικό,
                                  Συναλλασσόμενοι.Επωνυμία, ΑΑΔΕ_SendInvoicesLogs.εντολή, ΑΑΔΕ_SendInvoicesLogs.StatusCode, ΑΑΔΕ_SendInvoicesLogs.InvoiceUid,
                                  ΑΑΔΕ_SendInvoicesLogs.myDATALastMARK, ΑΑΔΕ_SendInvoicesLogs.responseXML
                              FROM ΑΑΔΕ_SendInvoicesLogs
                              INNER JOIN Παραστατικά ON ΑΑΔΕ_SendInvoicesLogs.ΠαραστατικόGUID = Παραστατικά.id
                              LEFT OUTER JOIN Συναλλασσόμενοι ON Παραστατικά.ΣυναλλασσόμενοςGUID = Συναλλασσόμενοι.id
                              WHERE ISNULL(ΑΑΔΕ_SendInvoicesLogs.InvoiceMark, '') = ''
                              ORDER BY ΑΑΔΕ_SendInvoicesLogs.LastUpdate DESC</a>.Value
        NavBarItem_LinkClickedExtracted(e.Link.Caption, sq, Activate_or_CloseOpen.close, "")
    End Sub

End Class
