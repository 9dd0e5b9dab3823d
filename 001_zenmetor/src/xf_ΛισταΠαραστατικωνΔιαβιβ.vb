Imports DevExpress.XtraSplashScreen

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xf_ΛισταΠαραστατικωνΔιαβιβ
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose. During finalization they
        ' may already be collected. The field stays Nothing when the form holds no non-visual
        ' components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form must always release its window handle and controls, even when disposing is
        ' False.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Typed as Object, so member access on it is resolved only at run time, and a wrong member
    ''' name fails there, not at build.
    ''' </summary>
    Private _καταστασηΠαραστατικων As Object

End Class
