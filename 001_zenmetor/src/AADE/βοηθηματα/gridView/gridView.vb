' Passes a grid view, a query string, a column name and the connection string setting to
' FensaRo.Grid's dialog routine. Any exception is shown in a message box instead of being thrown.
Imports FensaRo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace ΑΑΔΕ.βοηθηματα.gridView
Module gridView
    ''' <summary>
    ''' _me is optional and is passed on as Nothing when it is omitted.
    ''' </summary>
    Public Sub επελεξεΚαιΒαλεΤιμη(ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView, sq As String, ονομαΣτηλης As String,
     Optional _me As System.Windows.Forms.Form = Nothing)
        Try
            Dim oGrid As New FensaRo.Grid
            oGrid.Βαλε_setFocused_Απο_gridDialog(gv, sq, ονομαΣτηλης, My.Settings.Evteno2ConnectionString, _me)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

End Module
End Namespace
