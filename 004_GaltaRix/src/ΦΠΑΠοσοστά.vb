' A form for editing a grid of rows that pair a transaction VAT category with an item VAT class,
' both shown as lookup columns. Load fills three dataset tables and attaches the two lookups. Each
' new row gets a Guid id, and a row whose two displayed lookup texts match another row fails
' validation and shows a duplicate message. Deletions and edits stay in the dataset until the save
' button confirms and writes every table through the TableAdapterManager.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Public Class ΦΠΑΠοσοστά
    Public Sub New(ByVal ConnStr As Object)
        ' This call is required by the designer.
        InitializeComponent()
        ' This writes into the application settings, so the later reads in Load use the connection
        ' string passed to the constructor.
        My.Settings("evteno2ConnectionString") = ConnStr
        Using ic As New FensaRo.icons
            ΔιαγραφήToolStripButton.Image = ic._deleteImage16
            ΕκτύπωσηToolStripButton.Image = ic._printImage16
        End Using
    End Sub
    Private Sub ΦΠΑΠοσοστά_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The two lookup source tables are filled along with ΕίδηΚατΦΠΑ, the table the grid edits.
        Me.ΣυναλΚατΦΠΑTableAdapter.Fill(Me.Evteno2DataSet.ΣυναλΚατΦΠΑ)
        Me.ΕίδηΚλάσηΦΠΑTableAdapter.Fill(Me.Evteno2DataSet.ΕίδηΚλάσηΦΠΑ)
        Me.ΕίδηΚατΦΠΑTableAdapter.Fill(Me.Evteno2DataSet.ΕίδηΚατΦΠΑ)
        Dim r As New FensaRo.LookUpRepository
        r.γεμισεLookUpRepository(GridView1,
                             "ΣυναλΚατΦΠΑ",
                             My.Settings.evteno2ConnectionString,
                             "SELECT id,Περιγραφή FROM ΣυναλΚατΦΠΑ",
                             "id",
                             "Περιγραφή")
        r.γεμισεLookUpRepository(GridView1,
                             "ΕίδηΚλάσηΦΠΑ",
                             My.Settings.evteno2ConnectionString,
                             "SELECT id, Περιγραφή FROM ΕίδηΚλάσηΦΠΑ",
                             "id",
                             "Περιγραφή")
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Validate and EndEdit commit the cell still being edited first, so HasChanges sees it
            ' and UpdateAll also writes it.
            Me.Validate()
            Me.ΕίδηΚατΦΠΑBindingSource.EndEdit()
            ' When nothing changed, the user is not asked and nothing is written.
            If Evteno2DataSet.HasChanges Then
                If FensaRo.μηνυματα.ναΑποθηκευτουνΟιΑλλαγες("Να αποθηκευτούν οι αλλαγές;", "Αποθήκευση") Then
                    ' UpdateAll runs only when the confirmation call returns True.
                    Me.TableAdapterManager.UpdateAll(Me.Evteno2DataSet)
                End If
            End If
        Catch ex As Exception
            ' Any failure, including from UpdateAll, is shown as the full exception text.
            MessageBox.Show(ex.ToString(), "Πρόβλημα", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ΕκτύπωσηToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles ΕκτύπωσηToolStripButton.Click
        Using r As New FensaRo.Grid
            r.ΠροεπισκόπισηGridView(ΕίδηΚατΦΠΑGridControl, False, False, "", "")
        End Using
    End Sub
    Private Sub ΔιαγραφήToolStripButton_Click(sender As Object, e As EventArgs) Handles ΔιαγραφήToolStripButton.Click
        ' This removes rows from the dataset only; the database changes only on a confirmed save.
        GridView1.DeleteSelectedRows()
    End Sub
    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        ' A fresh Guid fills the key as soon as the row is added, so each new row has a distinct
        ' id.
        GridView1.SetFocusedRowCellValue("id", Guid.NewGuid)
    End Sub
    Private Sub GridView1_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.Ignore
        ' Closing the box with its only button, OK, switches the mode to NoAction; Ignore stays
        ' only for any other result.
        If DevExpress.XtraEditors.XtraMessageBox.Show("Υπάρχει διπλή εγγραφή!", "Πρόβλημα", MessageBoxButtons.OK) = DialogResult.OK Then
            e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
        End If
    End Sub
    Private Sub GridView1_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim ftase As Integer = GridView1.FocusedRowHandle
        ' The row's two display texts are joined into one key. For example, if they read X and Y,
        ' the key is XY, and any other row that also yields XY fails the check.
        Dim current As String = GridView1.GetRowCellDisplayText(ftase, colΣυναλΚατΦΠΑ).ToString + _
                                GridView1.GetRowCellDisplayText(ftase, colΕίδηΚλάσηΦΠΑ).ToString
        ' The loop does not stop at the first match, but once Valid is False it stays False.
        For i As Integer = 0 To GridView1.RowCount - 1
            If ftase <> i Then
                Dim row As String = GridView1.GetRowCellDisplayText(i, colΣυναλΚατΦΠΑ).ToString + _
                                    GridView1.GetRowCellDisplayText(i, colΕίδηΚλάσηΦΠΑ).ToString

                If current = row Then
                    e.Valid = False
                End If
            End If
        Next
    End Sub
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
    End Sub
End Class
