Imports System.Data.SqlClient
Imports FensaRo

''' <summary>
''' The movements of one item: its document lines between two dates, with the running stock balance.
''' </summary>
Public Class EidosKinisi
    Private ΕίδουςGUID As Guid
    Dim cl_grid As New Grid

    ' _tmp is scratch space that ΕίδηΚίνησηTableAdapter reads: the lines of the item, one a row.
    Const ΕντολήΚινήσεων As String =
        "DELETE FROM _tmp;" &
        " INSERT INTO _tmp (id, ΠαραστατικούGUID, ΕίδουςGUID, ΚωδικόςΕίδους, ΠεριγραφήΕίδους, ΗμερομηνίαΠαραστατικού," &
        " ΚωδικόςΠαραστατικού, Περιγραφή, Παραστατικό, Αριθμός, ΧρέωσηΠοσότητα, ΠίστωσηΠοσότητα, ΓραμμήςΠοσότητα," &
        " ΓραμμήςΑξία, ΕπιρεάζειΚτήσεις, Επωνυμία, Παραλήπτης, Παρτίδα, Τιμή, ΑΦΜ, ΑΦΜΠαραλήπτη)" &
        " SELECT ΚινήσειςΕιδών.id, Παραστατικά.id, ΚινήσειςΕιδών.ΕίδουςGUID, Είδη.Κωδικός, Είδη.Περιγραφή," &
        " Παραστατικά.ΗμερομηνίαΠαραστατικού, ΠαραστατικάΠαράμετροι.Κωδικός, ΠαραστατικάΠαράμετροι.Περιγραφή," &
        " Παραστατικά.Παραστατικό, Παραστατικά.Αριθμός," &
        " ISNULL(ΚινήσειςΕιδών.Ποσότητα, 0) * ISNULL(ΚινήσειςΕιδών.ΣυντΧρεώσηςΠοσότητας, 0)," &
        " ISNULL(ΚινήσειςΕιδών.Ποσότητα, 0) * ISNULL(ΚινήσειςΕιδών.ΣυντΠίστωσηςΠοσότητας, 0)," &
        " ISNULL(ΚινήσειςΕιδών.Ποσότητα, 0), ISNULL(ΚινήσειςΕιδών.Αξία, 0), ΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΚτήσεις," &
        " Συναλλασσόμενοι.Επωνυμία, Παραλήπτες.Επωνυμία, Παρτίδες.Κωδικός, ΚινήσειςΕιδών.Τιμή, Συναλλασσόμενοι.ΑΦΜ, Παραλήπτες.ΑΦΜ" &
        " FROM ΚινήσειςΕιδών" &
        " INNER JOIN Παραστατικά ON ΚινήσειςΕιδών.ΠαραστατικόGUID = Παραστατικά.id" &
        " INNER JOIN Είδη ON ΚινήσειςΕιδών.ΕίδουςGUID = Είδη.id" &
        " LEFT OUTER JOIN ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id" &
        " LEFT OUTER JOIN ΠαραστατικάΠαράμετροιΕπιρεάζουν ON ΠαραστατικάΠαράμετροι.ΕπιρεάζειGUID = ΠαραστατικάΠαράμετροιΕπιρεάζουν.id" &
        " LEFT OUTER JOIN Συναλλασσόμενοι ON Παραστατικά.ΣυναλλασσόμενοςGUID = Συναλλασσόμενοι.id" &
        " LEFT OUTER JOIN Συναλλασσόμενοι AS Παραλήπτες ON Παραστατικά.Συναλ3ΠαραλήπτηςGUID = Παραλήπτες.id" &
        " LEFT OUTER JOIN Παρτίδες ON ΚινήσειςΕιδών.ΠαρτίδαςGUID = Παρτίδες.id" &
        " WHERE ΚινήσειςΕιδών.ΕίδουςGUID = @ΕίδουςGUID AND ISNULL(ΚινήσειςΕιδών.Ακυρωμένο, 0) = 0" &
        " AND Παραστατικά.ΗμερομηνίαΠαραστατικού >= @Από AND Παραστατικά.ΗμερομηνίαΠαραστατικού < @Έως"

    ' The balance the item had before the first day shown, where the running balance starts.
    Const ΕντολήΠροηγούμενουΥπολοίπου As String =
        "SELECT SUM(ISNULL(ΚινήσειςΕιδών.Ποσότητα, 0) * (ISNULL(ΚινήσειςΕιδών.ΣυντΧρεώσηςΠοσότητας, 0) - ISNULL(ΚινήσειςΕιδών.ΣυντΠίστωσηςΠοσότητας, 0)))" &
        " FROM ΚινήσειςΕιδών INNER JOIN Παραστατικά ON ΚινήσειςΕιδών.ΠαραστατικόGUID = Παραστατικά.id" &
        " WHERE ΚινήσειςΕιδών.ΕίδουςGUID = @ΕίδουςGUID AND ISNULL(ΚινήσειςΕιδών.Ακυρωμένο, 0) = 0" &
        " AND Παραστατικά.ΗμερομηνίαΠαραστατικού < @Από"

    ''' <summary>
    ''' The connection string is written into the application setting because ΦέρεΚινήσεις opens its
    ''' connection from that setting. It must therefore be assigned before Load runs.
    ''' </summary>
    Sub New(ByVal Evteno2ConnString As String, ByVal Είδους_GUID As Guid)
        InitializeComponent()

        ΕίδουςGUID = Είδους_GUID

        My.Settings("evteno2ConnectionString") = Evteno2ConnString
        Using icon As New FensaRo.icons
            ΈξοδοςToolStripButton.Image = icon._exitImage16
            ΑνανέωσηToolStripButton.Image = icon._refreshImage16
        End Using
        ' The year so far, until the user picks other dates.
        ΑπόDateEdit.EditValue = New Date(Today.Year, 1, 1)
        ΈωςDateEdit.EditValue = Today
    End Sub

    Private Sub EidosKinisi_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Charge, credit and line value get a sum in the footer. The running balance and the price
        ' do not, because adding them up over the rows gives no meaningful figure.
        cl_grid.ΡυθμίσειςΣτήληςΑριθμού(Me.GridView1, "ΧρέωσηΠοσότητα", 2, True, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
        cl_grid.ΡυθμίσειςΣτήληςΑριθμού(Me.GridView1, "ΠίστωσηΠοσότητα", 2, True, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
        cl_grid.ΡυθμίσειςΣτήληςΑριθμού(Me.GridView1, "ΠοοδευτικόΥπόλοιπο", 2, False)
        cl_grid.ΡυθμίσειςΣτήληςΑριθμού(Me.GridView1, "Τιμή", 2, False)
        cl_grid.ΡυθμίσειςΣτήληςΑριθμού(Me.GridView1, "ΓραμμήςΑξία", 2, True, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
        ΦέρεΚινήσεις()
    End Sub

    ''' <summary>
    ''' Fills _tmp, reads the opening balance and loads the grid, all on one connection and in one
    ''' transaction. It then works out the running balance in memory.
    ''' </summary>
    Private Sub ΦέρεΚινήσεις()
        ' An empty start date falls back to 1900-01-01, so all lines up to the end date are listed
        ' and the opening balance is zero.
        Dim Από As Date = New Date(1900, 1, 1)
        If ΑπόDateEdit.EditValue IsNot Nothing Then Από = CDate(ΑπόDateEdit.EditValue).Date
        ' An empty end date falls back to 9999-12-31 without adding a day, so no date overflow can
        ' occur on that path.
        Dim Έως As Date = New Date(9999, 12, 31)
        ' The whole last day counts, whatever the time of its documents.
        If ΈωςDateEdit.EditValue IsNot Nothing Then Έως = CDate(ΈωςDateEdit.EditValue).Date.AddDays(1)

        ' Holds the opening balance first, then the balance after each row. For example, an
        ' opening balance of 10, then a row charging 5 gives 15, then a row crediting 3 gives 12.
        Dim Υπόλοιπο As Decimal = 0
        Try
            Using cn As New SqlConnection(My.Settings.evteno2ConnectionString)
                cn.Open()
                ' The rows written to _tmp live only inside this transaction, so that users who look
                ' at movements at the same time do not see each other's rows.
                Using tr As SqlTransaction = cn.BeginTransaction()
                    Using cmd As New SqlCommand(ΕντολήΚινήσεων, cn, tr)
                        cmd.Parameters.AddWithValue("@ΕίδουςGUID", ΕίδουςGUID)
                        cmd.Parameters.AddWithValue("@Από", Από)
                        cmd.Parameters.AddWithValue("@Έως", Έως)
                        cmd.ExecuteNonQuery()
                    End Using
                    Using cmd As New SqlCommand(ΕντολήΠροηγούμενουΥπολοίπου, cn, tr)
                        cmd.Parameters.AddWithValue("@ΕίδουςGUID", ΕίδουςGUID)
                        cmd.Parameters.AddWithValue("@Από", Από)
                        Dim τιμή As Object = cmd.ExecuteScalar()
                        ' SUM over no earlier lines returns NULL. In that case the balance stays
                        ' at zero.
                        If τιμή IsNot Nothing AndAlso Not IsDBNull(τιμή) Then Υπόλοιπο = CDec(τιμή)
                    End Using
                    ' The adapter must use this connection and transaction. Otherwise it would
                    ' read _tmp from outside the transaction that holds the newly inserted rows.
                    Me.ΕίδηΚίνησηTableAdapter.Connection = cn
                    Me.ΕίδηΚίνησηTableAdapter.Transaction = tr
                    Me.ΕίδηΚίνησηTableAdapter.Fill(Me.Evteno2DataSet.ΕίδηΚίνηση)
                    ' Rolling back discards both the DELETE and the INSERT on _tmp. The rows have
                    ' already been copied into the dataset, so the grid keeps them.
                    tr.Rollback()
                End Using
            End Using
        Catch ex As Exception
            ' On failure the method returns before the balance box and the running balances are
            ' touched. Any rows the adapter had loaded stay in the grid.
            MsgBox(ex.ToString)
            Exit Sub
        End Try

        ΠροηγούμενοΥπόλοιποTextEdit.EditValue = Υπόλοιπο
        ' The rows come in date order: each one adds what it charges and takes what it credits.
        For Each γραμμή As Evteno2DataSet.ΕίδηΚίνησηRow In Me.Evteno2DataSet.ΕίδηΚίνηση.Rows
            Υπόλοιπο = Υπόλοιπο + γραμμή.ΧρέωσηΠοσότητα - γραμμή.ΠίστωσηΠοσότητα
            γραμμή.ΠοοδευτικόΥπόλοιπο = Υπόλοιπο
        Next
        ' The running balances were set in code. Accepting them keeps them from showing as pending
        ' edits of the dataset.
        Me.Evteno2DataSet.ΕίδηΚίνηση.AcceptChanges()
        ' Footer sums are recomputed after the values changed in code, so the totals match the new
        ' rows.
        Me.GridView1.UpdateSummary()
    End Sub

    ''' <summary>
    ''' Reloads with whatever dates are currently in the two editors.
    ''' </summary>
    Private Sub ΑνανέωσηToolStripButton_Click(sender As Object, e As EventArgs) Handles ΑνανέωσηToolStripButton.Click
        ΦέρεΚινήσεις()
    End Sub

    Private Sub ΈξοδοςToolStripButton_Click(sender As Object, e As EventArgs) Handles ΈξοδοςToolStripButton.Click
        Me.Close()
    End Sub

    Private Sub EidosKinisi_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the form, the same as the exit button.
        If e.KeyData = Keys.Escape Then Me.Close()
    End Sub

End Class
