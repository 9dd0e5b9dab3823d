' Designer half of a DevExpress XtraForm: declares its state fields and editor controls, builds
' them via InitializeComponent when constructed, and frees the component container on disposal.
Imports FensaRo.PRINONIAUtils
Imports zenmetor.ΑΑΔΕ.params



<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class xf_main
    Inherits DevExpress.XtraEditors.XtraForm

    Private _prinoniaPath As String = ""
    Public _params As ParamsClass = New ParamsClass
    Private oGUIDΑδειαςΧρησης As Object
    Private υπνος As Integer = 1000
    Private prpValue As Boolean
    Public κλησηΑποAdaWeb As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is freed only on explicit disposal, and only if the designer created one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs either way, so the XtraForm frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ενδεικτηςΠροοδουSimpleButton As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ελεγχοςΔιαβιασμενωνSimpleButton As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents TESTTextEdit As DevExpress.XtraEditors.TextEdit

End Class
