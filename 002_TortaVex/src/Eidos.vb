Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports GaltaRix.Params

''' <summary>
''' Base class XtraForm comes from the designer-generated partial declaration.
''' </summary>
Public Class Eidos
    Private ΕίδουςGUID As Guid
    Private ΝέοΕίδος As Boolean

    Sub New(ByVal Evteno2ConnString As String, ByVal Είδους_GUID As Guid, ByVal Νέο As Boolean)
        InitializeComponent()

        ΕίδουςGUID = Είδους_GUID
        ΝέοΕίδος = Νέο

        My.Settings("evteno2ConnectionString") = Evteno2ConnString
    End Sub

End Class
