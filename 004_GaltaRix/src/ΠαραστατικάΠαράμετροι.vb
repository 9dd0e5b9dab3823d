' Partial DevExpress form class declaring the fields for two data bindings, a lookup editor,
' layout items and three custom fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ΠαραστατικάΠαράμετροι
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in other parts of this partial class handle this object's events
    ''' with Handles clauses.
    ''' </summary>
    Friend WithEvents ΕίδηΑποθήκεςBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΕίδηΑποθήκεςTableAdapter As GaltaRix.evteno2DataSetTableAdapters.ΕίδηΑποθήκεςTableAdapter
    Friend WithEvents ΧρήματαΚαταστάσειςLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Paired with the table adapter below, as the pair above is paired, so the dataset table and
    ''' its bound view stay together.
    ''' </summary>
    Friend WithEvents ΧρήματαΚαταστάσειςBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΧρήματαΚαταστάσειςTableAdapter As GaltaRix.evteno2DataSetTableAdapters.ΧρήματαΚαταστάσειςTableAdapter

    '##### custom user code fields #####
    Dim ομαδαΠαραστ As String

    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can target its events.
    ''' </summary>
    Private _ενοτηταΦορμων As FensaRo.RepX.ενοτηταΦορμων
    Private cl_mdlexecutesql As FensaRo.MdlExecuteSQL
    '###################################
End Class
