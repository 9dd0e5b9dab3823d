' Shows the list of parameterization errors for a date range held in _hm1 and _hm2. The range
' comes either straight from the caller or from one document's date, read by id. On Load, ανανεωση
' first runs the automatic addition over that range and then fills the grid from the table adapter
' with the same two dates. If the grid ends up empty, the form closes itself.
Imports FensaRo

Public Class xf_ΛισταΠαραστατικωνΔιαβιβΛαθηΠαραμετροποιησης

    Private _hm1 As Date
    Private _hm2 As Date

    Public Sub New(hm1 As Date, hm2 As Date)
        InitializeComponent()
        _hm1 = hm1
        _hm2 = hm2
    End Sub

    ''' <summary>
    ''' Both ends of the range are set to one document's ΗμερομηνίαΠαραστατικού, so the list covers
    ''' only that day.
    ''' </summary>
    Public Sub New(ΠαρGUID As Object)

        ' This call is required by the designer.
        InitializeComponent()

        Dim SQL As String = <a>
                                SELECT 
	                                ΗμερομηνίαΠαραστατικού
                                FROM
	                                Παραστατικά
                                WHERE
	                                id = '{0}'
                            </a>
        ' Single quotes are doubled so the id text stays inside the quoted literal, for example
        ' O'B becomes O''B.
        SQL = String.Format(SQL, ΠαρGUID.ToString.Replace("'", "''"))

        Using DBase As New MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
            Try
                'Λήψη πίνακα DB παραστατικού
                _hm1 = CType(DBase.SelectRows_ToDataset_ΜεΕνανΠίνακα(SQL).Tables(0).Rows(0).Item("ΗμερομηνίαΠαραστατικού"), Date)
                _hm2 = _hm1
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End Using

    End Sub

    Private Sub xf_ΛισταΠαραστατικωνΛαθηΠαραμετροποιησης_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub xf_ΛισταΠαραστατικωνΛαθηΠαραμετροποιησης_Load(sender As Object, e As EventArgs) Handles Me.Load

        ανανεωση(False)

    End Sub

    Private Sub ανανεωση(μεΜηνυμα As Boolean)


        ΑΑΔΕ.ΕΝΤΟΛΕΣ.συνδυασμων.συνδυασμων.αυτοματηΠροσθηκη_πουΑφοραΔιαστημα(_hm1, _hm2)

        ' Fill uses the same _hm1 and _hm2 as the automatic addition above it, so both steps act
        ' on one range.
        Try
            Me.ΛαθηΠαραμετροποιησηςTableAdapter.Fill(Me.ΛισταΠαραστατικώνDataSet.ΛαθηΠαραμετροποιησης, _hm1, _hm2)
            ' From Load, μεΜηνυμα is False, so an empty result closes the form without any
            ' message.
            If GridView1.RowCount = 0 Then
                If μεΜηνυμα = True Then
                    MessageBox.Show("Δεν βρέθηκαν λάθη.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Me.Close()
            Else
                Me.GridView1.BestFitColumns()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub ΑυτοματηΠροσθηκηΣτο_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί(parastGUID As Object)

        Try

            Dim SQL As String = ΑΑΔΕ.ΕΝΤΟΛΕΣ.SQLs.SQLs.ΑυτοματηΠροσθηκηΣτο_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί
            ' The same quote doubling keeps parastGUID inside its quoted placeholder.
            SQL = String.Format(SQL, parastGUID.ToString.Replace("'", "''"))

            Using DBase As New MdlExecuteSQL(My.Settings.Evteno2ConnectionString)
                DBase.ExecuteNonQuery(SQL, False)
            End Using

        Catch ex As Exception

        End Try

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Using g As New Grid
            g.ΠροεπισκόπισηGridView(Me.ΛαθηΠαραμετροποιησηςGridControl, False, True, Me.Text, "Λάθη")
        End Using
    End Sub
End Class
