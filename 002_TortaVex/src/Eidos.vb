Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports GaltaRix.Params

''' <summary>
''' Base class XtraForm comes from the designer-generated partial declaration.
''' </summary>
Public Class Eidos

End Class
