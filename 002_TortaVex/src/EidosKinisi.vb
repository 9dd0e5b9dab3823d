Imports TortaVex.Evteno2DataSetTableAdapters

Public Class EidosKinisi
    Private ΕίδουςGUID As Guid

    Sub New(ByVal Evteno2ConnString As String, ByVal Είδους_GUID As Guid)
        InitializeComponent()

        ΕίδουςGUID = Είδους_GUID

        My.Settings("evteno2ConnectionString") = Evteno2ConnString
    End Sub

End Class
