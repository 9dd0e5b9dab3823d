' Declares the controls and data components of the Par XtraForm. Typed TableAdapters fill tables
' of the evteno2DataSet and evteno2DataSetΕπιταγές instances, BindingSources expose those tables,
' and editors, lookups and the grid bind to the BindingSources. A BindingNavigator toolbar acts on
' the current row of its BindingSource. Because every field is WithEvents, methods can attach to
' their events with Handles clauses.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports GaltaRix.Params

Partial Public Class Par
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A BindingNavigator acts on the BindingSource assigned to it: its move, add and delete items
    ''' change that source's Position or call AddNew or RemoveCurrent. The extra ToolStrip buttons
    ''' declared below only act through their own Click handlers.
    ''' </summary>
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents ΈξοδοςToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SettingsToolStripButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ΑνανέωσηToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ΕκτύπωσηToolStripButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ΑποθήκευσηToolStripButton As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The LayoutControl sizes and places each editor through the LayoutControlItem that hosts it.
    ''' Groups nest items, and EmptySpaceItems fill the gaps between them.
    ''' </summary>
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ΗμερομηνίαΠαραστατικούDateEdit As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Editors bound to this BindingSource read and write whichever Παραστατικά row is its Current
    ''' item, so moving its Position changes what every bound editor shows.
    ''' </summary>
    Friend WithEvents ΠαραστατικάBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' This form holds two instances of evteno2DataSet plus one evteno2DataSetΕπιταγές, and each keeps
    ''' its own rows. A change made through one instance does not show in the others until it is
    ''' saved and reloaded.
    ''' </summary>
    Friend WithEvents Evteno2DataSet As QuameFen.evteno2DataSet
    Friend WithEvents ΠαραστατικόTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΚωδικόςΠαραστατικούGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ΠαραστατικάTableAdapter As QuameFen.evteno2DataSetTableAdapters.ΠαραστατικάTableAdapter
    ''' <summary>
    ''' A typed TableAdapterManager saves through the adapters it holds with UpdateAll, ordering
    ''' inserts, updates and deletes so parent rows are written before child rows that reference
    ''' them.
    ''' </summary>
    Friend WithEvents TableAdapterManager As QuameFen.evteno2DataSetTableAdapters.TableAdapterManager
    Friend WithEvents ΣυναλλασσόμενοςΕπωνυμίαButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ΣυναλλασσόμενοςLayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ΧρήματαΚινήσειςGridControl As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Supplies the rows that ΧρήματαΚινήσειςGridControl displays, and each GridColumn's FieldName
    ''' must match a column of that table.
    ''' </summary>
    Friend WithEvents ΧρήματαΚινήσειςBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ΧρήματαΚινήσειςTableAdapter As QuameFen.evteno2DataSetTableAdapters.ΧρήματαΚινήσειςTableAdapter
    Friend WithEvents ΑιτιολογίαTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ΥπόλοιποTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ΥπόλοιποLayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Repository items are in-place editors that grid columns share. A RepositoryItemCalcEdit
    ''' gives numeric entry with a calculator drop-down.
    ''' </summary>
    Friend WithEvents RepositoryItemCalcEdit_Αξία As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents AppParamsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AppParamsTableAdapter As QuameFen.evteno2DataSetTableAdapters.AppParamsTableAdapter
    ''' <summary>
    ''' A RepositoryItemLookUpEdit stores the ValueMember in the cell but shows the DisplayMember of
    ''' the matching row in its own DataSource. If that DataSource has no matching row, the cell
    ''' shows no display text.
    ''' </summary>
    Friend WithEvents RepositoryItemLookUpEdit_ΧρΛογ As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ΧρήματαΛογαριασμοίBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΧρήματαΛογαριασμοίTableAdapter As QuameFen.evteno2DataSetTableAdapters.ΧρήματαΛογαριασμοίTableAdapter
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΠαραστατικόGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΑξία As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΧρΛογαριασμόςGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΧρήματαGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit_Αριθμός As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ΧρήματαΑναλυτικάBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colΛήξη As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ΧρήματαΑναλυτικάTableAdapter As QuameFen.evteno2DataSetTableAdapters.ΧρήματαΑναλυτικάTableAdapter
    Friend WithEvents colΕπωνυμία As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colΤράπεζα As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ΠαραστατικάΠαράμετροιBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ΠαραστατικάΠαράμετροιTableAdapter As QuameFen.evteno2DataSetTableAdapters.ΠαραστατικάΠαράμετροιTableAdapter
    ''' <summary>
    ''' A second BindingSource keeps its own Position, Filter and Sort, so changes to it do not move
    ''' ΧρήματαΛογαριασμοίBindingSource even when both read the same table.
    ''' </summary>
    Friend WithEvents ΧρήματαΛογαριασμοίBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents ΓενικάΣτοιχείαPictureEdit As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ΟικονομικάΣτοιχείαPictureEdit As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ΕπιλογεςΓιαΕπιταγηBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Holds its own rows, independent of Evteno2DataSet. Adapters fill and update only the
    ''' instance they are given.
    ''' </summary>
    Friend WithEvents Evteno2DataSet1 As QuameFen.evteno2DataSet
    Friend WithEvents Evteno2DataSetΕπιταγές As QuameFen.evteno2DataSetΕπιταγές
    Friend WithEvents ΧρήματαBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' This adapter comes from the evteno2DataSetΕπιταγές adapters namespace, so it fills and updates
    ''' tables of that dataset type only, not Evteno2DataSet or Evteno2DataSet1.
    ''' </summary>
    Friend WithEvents ΧρήματαTableAdapter As QuameFen.evteno2DataSetΕπιταγέςTableAdapters.ΧρήματαTableAdapter
    Friend WithEvents RepositoryItemLookUpEditΛήξη As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Acts on its own BindingSource, separate from BindingNavigator1, so its buttons change that
    ''' source's current row rather than the form's main record.
    ''' </summary>
    Friend WithEvents BindingNavigator2 As System.Windows.Forms.BindingNavigator
    Friend WithEvents ΔιαγραφήΓραμμήςToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' An auto-implemented Boolean that starts as False until a caller assigns it.
    ''' </summary>
    Public Property _νέοTrue_ΜεταβολήFalse As Boolean
End Class
