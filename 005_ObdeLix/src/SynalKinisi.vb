Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The statement of a transacting party: its documents in date order with debit, credit and the
''' running balance. The rows are written to the work table _tmp, which the Κίνηση adapter reads.
''' </summary>
Public Class SynalKinisi
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReadOnly _connStr As String
    Private ReadOnly _id As Guid
    Friend WithEvents GridControl1 As New GridControl With {.Dock = DockStyle.Fill}
    Friend WithEvents GridView1 As New GridView
    Private ReadOnly Κινήσεις As New evteno2DataSet.ΚίνησηDataTable

    ' The party's documents that are not cancelled; the trader coefficients of each give its debit and credit.
    Private Const sqlΚινήσεις As String = "DELETE FROM _tmp" & vbCrLf &
        "INSERT INTO _tmp (id, ΣυναλλασσόμενοςGUID, Αριθμός, [Ημερομηνία Παραστατικού], Παραστατικό, [Περιγραφή κίνησης], Χρέωση, Πίστωση, Αιτιολογία, ΔιεύθυνσηΠαράδοσης)" & vbCrLf &
        "SELECT newid(), Παραστατικά.ΣυναλλασσόμενοςGUID, Παραστατικά.Αριθμός, Παραστατικά.ΗμερομηνίαΠαραστατικού, Παραστατικά.Παραστατικό, ΠαραστατικάΠαράμετροι.Περιγραφή," & vbCrLf &
        "       ISNULL(Παραστατικά.Πληρωτέο, 0) * ISNULL(Παραστατικά.ΣυντΧρεώσηςΣυναλ, 0), ISNULL(Παραστατικά.Πληρωτέο, 0) * ISNULL(Παραστατικά.ΣυντΠίστωσηςΣυναλ, 0)," & vbCrLf &
        "       Παραστατικά.Αιτιολογία, Παραστατικά.ΔιεύθυνσηΠαράδοσης" & vbCrLf &
        "FROM Παραστατικά INNER JOIN ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id" & vbCrLf &
        "WHERE Παραστατικά.ΣυναλλασσόμενοςGUID = @ΣυναλλασσόμενοςGUID AND ISNULL(Παραστατικά.ΕίναιΑκυρωμένο, 0) = 0" & vbCrLf &
        "  AND (ISNULL(Παραστατικά.ΣυντΧρεώσηςΣυναλ, 0) <> 0 OR ISNULL(Παραστατικά.ΣυντΠίστωσηςΣυναλ, 0) <> 0)"

    Public Sub New(ByVal connStr As String, ByVal idΣυναλλασσόμενου As Guid)
        _connStr = connStr
        _id = idΣυναλλασσόμενου
        My.Settings("evteno2ConnectionString") = connStr
        Text = "Καρτέλα συναλλασσόμενου"
        ClientSize = New Size(800, 500)
        GridControl1.MainView = GridView1
        GridView1.OptionsBehavior.Editable = False
        GridView1.OptionsView.ShowFooter = True
        Controls.Add(GridControl1)
    End Sub

    Private Sub SynalKinisi_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Using cn As New SqlConnection(_connStr), cmd As New SqlCommand(sqlΚινήσεις, cn)
                cmd.Parameters.AddWithValue("@ΣυναλλασσόμενοςGUID", _id)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
            Using ta As New evteno2DataSetTableAdapters.ΚίνησηTableAdapter
                ta.Fill(Κινήσεις)
            End Using
            Dim υπόλοιπο As Decimal = 0
            For Each r As evteno2DataSet.ΚίνησηRow In Κινήσεις.Select("", "[Ημερομηνία Παραστατικού], Αριθμός")
                υπόλοιπο += If(r.IsΧρέωσηNull, 0, r.Χρέωση) - If(r.IsΠίστωσηNull, 0, r.Πίστωση)
                r.Προοδευτικό_υπόλοιπο = υπόλοιπο
            Next
            Κινήσεις.AcceptChanges()
            GridControl1.DataSource = Κινήσεις
            For Each c As String In {"id", "ΣυναλλασσόμενοςGUID", "AA"}
                If GridView1.Columns(c) IsNot Nothing Then GridView1.Columns(c).Visible = False
            Next
            For Each c As String In {"Χρέωση", "Πίστωση"}
                GridView1.Columns(c).Summary.Add(DevExpress.Data.SummaryItemType.Sum, c, "{0:n2}")
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
