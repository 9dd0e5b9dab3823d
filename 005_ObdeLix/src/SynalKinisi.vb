Imports System.Data.SqlClient
Imports FensaRo

''' <summary>
''' The statement of a transacting party: its documents between two dates with debit, credit and the
''' running balance from the balance before, and the items it moved in those days.
''' </summary>
Public Class SynalKinisi
    Private ΣυναλλασσόμενουGUID As Guid
    Dim cl_grid As New Grid

    ' _tmp is scratch space that ΚίνησηTableAdapter reads: the party's documents that are not cancelled and
    ' move its balance, one a row, numbered in date order. Debit and credit are as in ΣυναλλΥπόλοιπα.
    Const ΕντολήΚινήσεων As String =
        "DELETE FROM _tmp;" &
        " INSERT INTO _tmp (id, ΣυναλλασσόμενοςGUID, Αριθμός, [Ημερομηνία Παραστατικού], Παραστατικό, [Περιγραφή κίνησης]," &
        " Χρέωση, Πίστωση, [Προοδευτικό υπόλοιπο], Αιτιολογία, ΔιεύθυνσηΠαράδοσης, AA)" &
        " SELECT Παραστατικά.id, Παραστατικά.ΣυναλλασσόμενοςGUID, Παραστατικά.Αριθμός, Παραστατικά.ΗμερομηνίαΠαραστατικού," &
        " Παραστατικά.Παραστατικό, ΠαραστατικάΠαράμετροι.Περιγραφή," &
        " (ISNULL(Παραστατικά.ΑξίαΚίνησηςΕιδών, 0) + ISNULL(Παραστατικά.ΑξίαΚίνησηςΧρηματ, 0)) * ISNULL(Παραστατικά.ΣυντΧρεώσηςΣυναλ, 0)," &
        " (ISNULL(Παραστατικά.ΑξίαΚίνησηςΕιδών, 0) + ISNULL(Παραστατικά.ΑξίαΚίνησηςΧρηματ, 0)) * ISNULL(Παραστατικά.ΣυντΠίστωσηςΣυναλ, 0)," &
        " 0, Παραστατικά.Αιτιολογία, Παραστατικά.ΔιεύθυνσηΠαράδοσης," &
        " ROW_NUMBER() OVER (ORDER BY Παραστατικά.ΗμερομηνίαΠαραστατικού, Παραστατικά.Αριθμός)" &
        " FROM Παραστατικά" &
        " LEFT OUTER JOIN ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id" &
        " WHERE Παραστατικά.ΣυναλλασσόμενοςGUID = @ΣυναλλασσόμενοςGUID AND ISNULL(Παραστατικά.ΕίναιΑκυρωμένο, 0) = 0" &
        " AND (ISNULL(Παραστατικά.ΣυντΧρεώσηςΣυναλ, 0) <> 0 OR ISNULL(Παραστατικά.ΣυντΠίστωσηςΣυναλ, 0) <> 0)" &
        " AND Παραστατικά.ΗμερομηνίαΠαραστατικού >= @Από AND Παραστατικά.ΗμερομηνίαΠαραστατικού < @Έως"

    Sub New(ByVal Evteno2ConnString As String, ByVal Συναλλασσόμενου_GUID As Guid)
        InitializeComponent()

        ΣυναλλασσόμενουGUID = Συναλλασσόμενου_GUID

        My.Settings("evteno2ConnectionString") = Evteno2ConnString
        Using icon As New FensaRo.icons
            ΈξοδοςToolStripButton.Image = icon._exitImage16
            ΑνανέωσηToolStripButton.Image = icon._refreshImage16
        End Using
        ' The year so far, until the user picks other dates.
        ΑπόDateEdit.EditValue = New Date(Today.Year, 1, 1)
        ΈωςDateEdit.EditValue = Today
    End Sub

    Private Sub SynalKinisi_Load(sender As Object, e As EventArgs) Handles Me.Load
        cl_grid.ΡυθμίσειςΣτήληςΑριθμού(Me.GridView1, "Χρέωση", 2, True, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
        cl_grid.ΡυθμίσειςΣτήληςΑριθμού(Me.GridView1, "Πίστωση", 2, True, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
        cl_grid.ΡυθμίσειςΣτήληςΑριθμού(Me.GridView1, "Προοδευτικό υπόλοιπο", 2, False)
        cl_grid.ΡυθμίσειςΣτήληςΑριθμού(Me.GridView2, "Ποσότητα", 2, True, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
        cl_grid.ΡυθμίσειςΣτήληςΑριθμού(Me.GridView2, "Αξία", 2, True, "", Grid.ΤυποςΑθροισματων.Αθροισμα, False, False)
        ΦέρεΚινήσεις()
    End Sub

    Private Sub ΦέρεΚινήσεις()
        Dim Από As Date = New Date(1900, 1, 1)
        If ΑπόDateEdit.EditValue IsNot Nothing Then Από = CDate(ΑπόDateEdit.EditValue).Date
        Dim Έως As Date = New Date(9999, 12, 30)
        ' The whole last day counts, whatever the time of its documents.
        If ΈωςDateEdit.EditValue IsNot Nothing Then Έως = CDate(ΈωςDateEdit.EditValue).Date.AddDays(1)

        Dim Υπόλοιπο As Decimal = 0
        Try
            Using cn As New SqlConnection(My.Settings.evteno2ConnectionString)
                cn.Open()
                ' The rows written to _tmp live only inside this transaction, so that users who look
                ' at statements at the same time do not see each other's rows.
                Using tr As SqlTransaction = cn.BeginTransaction()
                    Using cmd As New SqlCommand(ΕντολήΚινήσεων, cn, tr)
                        cmd.Parameters.AddWithValue("@ΣυναλλασσόμενοςGUID", ΣυναλλασσόμενουGUID)
                        cmd.Parameters.AddWithValue("@Από", Από)
                        cmd.Parameters.AddWithValue("@Έως", Έως)
                        cmd.ExecuteNonQuery()
                    End Using
                    Me.ΚίνησηTableAdapter.Connection = cn
                    Me.ΚίνησηTableAdapter.Transaction = tr
                    Me.ΚίνησηTableAdapter.Fill(Me.Evteno2DataSet.Κίνηση)
                    tr.Rollback()
                End Using
            End Using
            ' The balance before the first day shown, where the running balance starts.
            Dim πριν As Object = Me.ΣυναλλασσόμενοιQueriesTableAdapter.ScalarQuery_ΥπόλοιποΣυναλλ(Από, ΣυναλλασσόμενουGUID)
            If πριν IsNot Nothing Then Υπόλοιπο = CDec(πριν)
            Me.ΣυναλλΕίδηTableAdapter.Fill(Me.Evteno2DataSet.ΣυναλλΕίδη, Από, Έως.AddSeconds(-1), ΣυναλλασσόμενουGUID)
        Catch ex As Exception
            MsgBox(ex.ToString)
            Exit Sub
        End Try

        ΠροηγούμενοΥπόλοιποTextEdit.EditValue = Υπόλοιπο
        ' The rows come in date order: each one adds what it charges and takes what it credits.
        For Each γραμμή As evteno2DataSet.ΚίνησηRow In Me.Evteno2DataSet.Κίνηση.Rows
            Υπόλοιπο = Υπόλοιπο + If(γραμμή.IsΧρέωσηNull, 0, γραμμή.Χρέωση) - If(γραμμή.IsΠίστωσηNull, 0, γραμμή.Πίστωση)
            γραμμή.Προοδευτικό_υπόλοιπο = Υπόλοιπο
        Next
        Me.Evteno2DataSet.Κίνηση.AcceptChanges()
        Me.GridView1.UpdateSummary()
        Me.GridView2.UpdateSummary()
    End Sub

    Private Sub ΑνανέωσηToolStripButton_Click(sender As Object, e As EventArgs) Handles ΑνανέωσηToolStripButton.Click
        ΦέρεΚινήσεις()
    End Sub

    Private Sub ΈξοδοςToolStripButton_Click(sender As Object, e As EventArgs) Handles ΈξοδοςToolStripButton.Click
        Me.Close()
    End Sub

    Private Sub SynalKinisi_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then Me.Close()
    End Sub

End Class
