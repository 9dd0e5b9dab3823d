' Edits the parameters of each document type in a grid, where lookup columns pick the
' tax-authority document kind, the movement purpose and the accounting link model. Lookup tables
' are filled from the database on load. Save writes every pending grid change back through the
' table adapter manager, then deletes unsuccessful send-log rows for documents whose parameters
' still lack an action or a movement purpose, and finally closes the form.
Imports DevExpress.XtraEditors.Controls
Imports FensaRo

Public Class xf_ΣυνδεσηΠαραστατικων


    ''' <summary>
    ''' Fills the lookup tables and both document tables from the database, then sizes the grid
    ''' columns to fit the loaded rows.
    ''' </summary>
    Private Sub XtraForm1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.ΜοντέλοΣύνδεσηςΜεΛογιστικήTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet2.ΜοντέλοΣύνδεσηςΜεΛογιστική)
        Me.ΑΑΔΕΣκοπόςΔιακίνησηςTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet1.ΑΑΔΕΣκοπόςΔιακίνησης)
        Me.ΑΑΔΕΕίδηΠαραστατικώνTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΑΑΔΕΕίδηΠαραστατικών)
        Me.ΠαραστατικάΟμάδαTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΠαραστατικάΟμάδα)
        Me.ΠαραστατικάΠαράμετροιTableAdapter.Fill(Me.ΑΑΔΕ_πινακεςDataSet.ΠαραστατικάΠαράμετροι)

        GridView1.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Button index 1 is the lookup editor's second button; pressing it sets the focused grid cell
    ''' to Nothing, leaving the code column empty.
    ''' </summary>
    Private Sub RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος_ButtonPressed(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΚωδικος.ButtonPressed
        If e.Button.Index = 1 Then
            GridView1.SetFocusedValue(Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same clearing behaviour for the description lookup column.
    ''' </summary>
    Private Sub RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη_ButtonPressed(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpEditΑΑΔΕείδοςΠαραστατικούΠεριγραφη.ButtonPressed
        If e.Button.Index = 1 Then
            GridView1.SetFocusedValue(Nothing)
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        Using _Grid As New FensaRo.Grid
            ' Opens a preview of the parameters grid, using the form title as its heading.
            _Grid.ΠροεπισκόπισηGridView(ΠαραστατικάΠαράμετροιGridControl, False, True, Me.Text, "Ρυθμίσεις")
        End Using
    End Sub

    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton2.Click
        If MessageBox.Show("Να γίνει αποθήκευση;", "Ερώτηση", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            ' Validate and EndEdit push any in-progress cell edit into the dataset, so UpdateAll
            ' does not miss the last change.
            Me.Validate()
            Me.ΠαραστατικάΠαράμετροιBindingSource.EndEdit()
            Me.TableAdapterManager.UpdateAll(Me.ΑΑΔΕ_πινακεςDataSet)
            Try


                ' Runs after UpdateAll because the join reads the newly saved parameter values.
                ' Only log rows whose status does not begin with "Success" are removed, and only
                ' for parameters with an empty or null action or movement purpose.
                Dim y As New XElement("a")
                y.Add("DELETE FROM ΑΑΔΕ_SendInvoicesLogs
                                        FROM            Παραστατικά INNER JOIN
                                                                 ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id INNER JOIN
                                                                 ΑΑΔΕ_SendInvoicesLogs ON Παραστατικά.id = ΑΑΔΕ_SendInvoicesLogs.ΠαραστατικόGUID
                                        WHERE        (ΑΑΔΕ_SendInvoicesLogs.StatusCode NOT LIKE N'Success%') and
                                                                 ((ISNULL(ΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργεια, N'') = N'') OR
                                                                 (ISNULL(ΠαραστατικάΠαράμετροι.ΑΑΔΕΣκοπόςΔιακίνησης, N'') = N''))")

                ' Converting the element to String yields its text content, which here is the SQL
                ' statement.
                Dim cString As String = y
                Using _MdlExecuteSQL As New FensaRo.MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                    _MdlExecuteSQL.ExecuteNonQuery(cString, False)
                End Using

            Catch ex As Exception
                ' A failed delete is shown to the user, but the form still closes.
                MsgBox(ex.ToString)
            End Try

            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both the movement-purpose and link-model lookups.
    ''' </summary>
    Private Sub RepositoryItemLookUpEditΣκοποςΔιακινησης_ButtonPressed(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpEditΣκοποςΔιακινησης.ButtonPressed, RepositoryItemLookUpEditΜοντέλοΣύνδεσης.ButtonPressed
        If e.Button.Index = 1 Then
            GridView1.SetFocusedValue(Nothing)
        End If
    End Sub

End Class
