Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Parast
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ΑιτιολογίαLayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup

    '!και  τα 2 μπορουν να γινουν Static και να ενημερωθουν με φορτωση της βασης
    Private CL_appParams As GaltaRix.appParamsClass
    ''' <summary>
    ''' Each instance of this form gets its own copy of the two parameter objects above and the
    ''' helper objects below. Nothing here is shared between open forms.
    ''' </summary>
    Private CL_ParastParams As GaltaRix.ParamsParastClass
    Private CL_ParastParamsEpir As GaltaRix.ParamsParastEpirClass
    Private CL_synal As ObdeLix.SynalClass
    Private CL_ExecuteSQL As FensaRo.MdlExecuteSQL
    ''' <summary>
    ''' The field is Public so code outside the form can read it after the form has run. It starts
    ''' as False and stays False unless the form sets it.
    ''' </summary>
    Public ΝεαΕγγραφηΚαταχωρηθηκεΜεΕπιτυχια_ForPublic As Boolean
    'είδος μεταβολής προβολής
    ''' <summary>
    ''' Guid is a structure, so this field can never be Nothing, and an Is Nothing test against it
    ''' does not compile. Until it is assigned, it holds Guid.Empty.
    ''' </summary>
    Private ΠαραστGUID As Guid
End Class
