Imports System.Globalization
Imports FensaRo

''' <summary>
''' "Λήψη - χαρακτηρισμοί": the documents received from myDATA (ΑΑΔΕ_RequestedDocs) with the evteno2
''' document each was matched to and what its characterisations still lack. "Λήψη" fetches the ones
''' after the last MARK kept (xf_requestDocs), "Αντιστοίχιση" matches the unmatched ones that have
''' exactly one evteno2 document of the same day, VAT number and amount.
''' </summary>
Public Class xf_ΛίσταΠαραστατικώνΛήψεων
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GridControl1 As New DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As New DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ληψηSimpleButton As New DevExpress.XtraEditors.SimpleButton
    Friend WithEvents αντιστοιχισηSimpleButton As New DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ανανεωσηSimpleButton As New DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' The left joins keep every received document, matched or not, with null evteno2 columns when
    ''' unmatched; a document with several rows in the gaps table appears once per row, and the
    ''' newest MARK comes first.
    ''' </summary>
    Private Const sql As String = "SELECT ΑΑΔΕ_RequestedDocs.id, ΑΑΔΕ_RequestedDocs.issueDate, ΑΑΔΕ_RequestedDocs.series_aa, ΑΑΔΕ_RequestedDocs.vatNumber, " &
        "ΑΑΔΕ_RequestedDocs.totalGrossValue, ΑΑΔΕ_RequestedDocs.invoiceType, ΑΑΔΕ_RequestedDocs.InvoiceMark, ΑΑΔΕ_RequestedDocs.InvoiceUid, " &
        "Παραστατικά.ΗμερομηνίαΠαραστατικού, Παραστατικά.Παραστατικό, Συναλλασσόμενοι.Επωνυμία, ΑΑΔΕ_χαρακτηρισμώνΕλείψεις.λάθη, ΑΑΔΕ_RequestedDocs.ΠαραστατικόGUID " &
        "FROM ΑΑΔΕ_RequestedDocs " &
        "LEFT OUTER JOIN Παραστατικά ON ΑΑΔΕ_RequestedDocs.ΠαραστατικόGUID = Παραστατικά.id " &
        "LEFT OUTER JOIN Συναλλασσόμενοι ON Παραστατικά.ΣυναλλασσόμενοςGUID = Συναλλασσόμενοι.id " &
        "LEFT OUTER JOIN ΑΑΔΕ_χαρακτηρισμώνΕλείψεις ON ΑΑΔΕ_χαρακτηρισμώνΕλείψεις.ΠαραστατικόGUID = ΑΑΔΕ_RequestedDocs.ΠαραστατικόGUID " &
        "ORDER BY ΑΑΔΕ_RequestedDocs.InvoiceMark DESC"

    ''' <summary>
    ''' The layout is built in code: a fill-docked read-only grid under a top panel of three
    ''' buttons.
    ''' </summary>
    Public Sub New()
        Text = "Λήψεις"
        ClientSize = New Size(1000, 560)
        GridControl1.Dock = DockStyle.Fill
        GridControl1.MainView = GridView1
        GridControl1.ViewCollection.Add(GridView1)
        GridView1.OptionsBehavior.Editable = False
        Dim πάνω As New Panel With {.Dock = DockStyle.Top, .Height = 36}
        Dim x = 6
        ' Each tuple pairs a button with its caption; x grows by 136, the 130 width plus a 6 gap,
        ' placing the buttons at 6, 142 and 278.
        For Each κ In {(ληψηSimpleButton, "Λήψη από myDATA"), (αντιστοιχισηSimpleButton, "Αντιστοίχιση"), (ανανεωσηSimpleButton, "Ανανέωση")}
            κ.Item1.Text = κ.Item2 : κ.Item1.Size = New Size(130, 26) : κ.Item1.Location = New Point(x, 5)
            πάνω.Controls.Add(κ.Item1)
            x += 136
        Next
        Controls.Add(GridControl1)
        ' The panel is added after the grid so it takes the top edge and the fill-docked grid gets
        ' the rest.
        Controls.Add(πάνω)
    End Sub

    ''' <summary>
    ''' Re-runs the query and rebinds the grid; if the helper returns Nothing, the previous data
    ''' stays shown.
    ''' </summary>
    Private Sub Ανανέωση()
        Try
            Using x As New MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                Dim ds = x.SelectRows_ToDataset_ΜεΕνανΠίνακα(sql)
                If ds Is Nothing Then Exit Sub
                GridControl1.DataSource = ds.Tables(0)
            End Using
            ' The key columns are hidden after each rebind because the bound columns may be
            ' regenerated.
            For Each κρυφή In {"id", "ΠαραστατικόGUID"}
                If GridView1.Columns(κρυφή) IsNot Nothing Then GridView1.Columns(κρυφή).Visible = False
            Next
            GridView1.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub xf_ΛίσταΠαραστατικώνΛήψεων_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ανανέωση()
    End Sub

    Private Sub ανανεωσηSimpleButton_Click(sender As Object, e As EventArgs) Handles ανανεωσηSimpleButton.Click
        Ανανέωση()
    End Sub

    Private Sub ληψηSimpleButton_Click(sender As Object, e As EventArgs) Handles ληψηSimpleButton.Click
        ' The last MARK kept is passed so only later documents are requested; the list is
        ' refreshed however the dialog closes.
        Using f As New xf_requestDocs(ΑΑΔΕ.ΕΝΤΟΛΕΣ.ληψης.ληψης.φερεΤελευταιοΛηφθενMARK(), xf_requestDocs.whatRequest.RequestDocs)
            f.ShowDialog(Me)
        End Using
        Ανανέωση()
    End Sub

    Private Sub αντιστοιχισηSimpleButton_Click(sender As Object, e As EventArgs) Handles αντιστοιχισηSimpleButton.Click
        Dim dt = TryCast(GridControl1.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        For Each r As DataRow In dt.Rows
            ' A row counts as matched when its GUID is neither null nor the empty Guid.
            If Not IsDBNull(r("ΠαραστατικόGUID")) AndAlso r("ΠαραστατικόGUID").ToString <> Guid.Empty.ToString Then Continue For
            Dim ημερομηνία As Date, ποσό As Decimal
            ' Both values are parsed with the invariant culture, so "1,234.50" gives 1234.50; a
            ' row whose date or amount fails to parse is silently skipped.
            If Date.TryParse(r("issueDate").ToString, CultureInfo.InvariantCulture, DateTimeStyles.None, ημερομηνία) AndAlso
               Decimal.TryParse(r("totalGrossValue").ToString, NumberStyles.Number, CultureInfo.InvariantCulture, ποσό) Then
                ΑΑΔΕ.ΕΝΤΟΛΕΣ.αντιστοιχισεων.αντιστοιχισεων.ΑυτόματηΑντιστοίχισηΛηφθεισαςΣύνοψηςΜεΠαραστατικόADA(ημερομηνία, r("vatNumber").ToString, ποσό, r("id"))
            End If
        Next
        Ανανέωση()
    End Sub
End Class
