<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Eidos
    Inherits DevExpress.XtraEditors.XtraForm

End Class
