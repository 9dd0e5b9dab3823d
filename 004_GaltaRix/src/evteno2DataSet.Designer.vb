<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("evteno2DataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class evteno2DataSet
    Inherits Global.System.Data.DataSet

    Private tableΤρόποιΠληρωμής As ΤρόποιΠληρωμήςDataTable

    Private tableΕίδηΚατΦΠΑ As ΕίδηΚατΦΠΑDataTable

    Private tableΕίδηΚλάσηΦΠΑ As ΕίδηΚλάσηΦΠΑDataTable

    Private tableΣυναλΚατΦΠΑ As ΣυναλΚατΦΠΑDataTable

    Private tableΠαραστατικάΠαράμετροι As ΠαραστατικάΠαράμετροιDataTable

    Private tableΠαραστατικάΠαράμετροιΛεπτΕκτ As ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable

    Private tableΠαραστατικάΠαράμετροιΕπιρεάζουν As ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable

    Private tableΠαραστατικάΟμάδα As ΠαραστατικάΟμάδαDataTable

    Private tableΕίδηΑποθήκες As ΕίδηΑποθήκεςDataTable

    Private tableΧρήματαΚαταστάσεις As ΧρήματαΚαταστάσειςDataTable

    Private relationΠαραστατικάΠαράμετροι_ΠαραστατικάΠαράμετροιΛεπτΕκτ As Global.System.Data.DataRelation

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΤρόποιΠληρωμής() As ΤρόποιΠληρωμήςDataTable
        Get
            Return Me.tableΤρόποιΠληρωμής
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΕίδηΚατΦΠΑ() As ΕίδηΚατΦΠΑDataTable
        Get
            Return Me.tableΕίδηΚατΦΠΑ
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΕίδηΚλάσηΦΠΑ() As ΕίδηΚλάσηΦΠΑDataTable
        Get
            Return Me.tableΕίδηΚλάσηΦΠΑ
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΣυναλΚατΦΠΑ() As ΣυναλΚατΦΠΑDataTable
        Get
            Return Me.tableΣυναλΚατΦΠΑ
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΠαραστατικάΠαράμετροι() As ΠαραστατικάΠαράμετροιDataTable
        Get
            Return Me.tableΠαραστατικάΠαράμετροι
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΠαραστατικάΠαράμετροιΛεπτΕκτ() As ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable
        Get
            Return Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΠαραστατικάΠαράμετροιΕπιρεάζουν() As ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable
        Get
            Return Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΠαραστατικάΟμάδα() As ΠαραστατικάΟμάδαDataTable
        Get
            Return Me.tableΠαραστατικάΟμάδα
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΕίδηΑποθήκες() As ΕίδηΑποθήκεςDataTable
        Get
            Return Me.tableΕίδηΑποθήκες
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΧρήματαΚαταστάσεις() As ΧρήματαΚαταστάσειςDataTable
        Get
            Return Me.tableΧρήματαΚαταστάσεις
        End Get
    End Property

    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property

    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As evteno2DataSet = CType(MyBase.Clone,evteno2DataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function

    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub

    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableΤρόποιΠληρωμής = CType(MyBase.Tables("ΤρόποιΠληρωμής"),ΤρόποιΠληρωμήςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΤρόποιΠληρωμής) Is Nothing) Then
                Me.tableΤρόποιΠληρωμής.InitVars
            End If
        End If
        Me.tableΕίδηΚατΦΠΑ = CType(MyBase.Tables("ΕίδηΚατΦΠΑ"),ΕίδηΚατΦΠΑDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΕίδηΚατΦΠΑ) Is Nothing) Then
                Me.tableΕίδηΚατΦΠΑ.InitVars
            End If
        End If
        Me.tableΕίδηΚλάσηΦΠΑ = CType(MyBase.Tables("ΕίδηΚλάσηΦΠΑ"),ΕίδηΚλάσηΦΠΑDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΕίδηΚλάσηΦΠΑ) Is Nothing) Then
                Me.tableΕίδηΚλάσηΦΠΑ.InitVars
            End If
        End If
        Me.tableΣυναλΚατΦΠΑ = CType(MyBase.Tables("ΣυναλΚατΦΠΑ"),ΣυναλΚατΦΠΑDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΣυναλΚατΦΠΑ) Is Nothing) Then
                Me.tableΣυναλΚατΦΠΑ.InitVars
            End If
        End If
        Me.tableΠαραστατικάΠαράμετροι = CType(MyBase.Tables("ΠαραστατικάΠαράμετροι"),ΠαραστατικάΠαράμετροιDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΠαραστατικάΠαράμετροι) Is Nothing) Then
                Me.tableΠαραστατικάΠαράμετροι.InitVars
            End If
        End If
        Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ = CType(MyBase.Tables("ΠαραστατικάΠαράμετροιΛεπτΕκτ"),ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ) Is Nothing) Then
                Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.InitVars
            End If
        End If
        Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν = CType(MyBase.Tables("ΠαραστατικάΠαράμετροιΕπιρεάζουν"),ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν) Is Nothing) Then
                Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.InitVars
            End If
        End If
        Me.tableΠαραστατικάΟμάδα = CType(MyBase.Tables("ΠαραστατικάΟμάδα"),ΠαραστατικάΟμάδαDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΠαραστατικάΟμάδα) Is Nothing) Then
                Me.tableΠαραστατικάΟμάδα.InitVars
            End If
        End If
        Me.tableΕίδηΑποθήκες = CType(MyBase.Tables("ΕίδηΑποθήκες"),ΕίδηΑποθήκεςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΕίδηΑποθήκες) Is Nothing) Then
                Me.tableΕίδηΑποθήκες.InitVars
            End If
        End If
        Me.tableΧρήματαΚαταστάσεις = CType(MyBase.Tables("ΧρήματαΚαταστάσεις"),ΧρήματαΚαταστάσειςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΧρήματαΚαταστάσεις) Is Nothing) Then
                Me.tableΧρήματαΚαταστάσεις.InitVars
            End If
        End If
        Me.relationΠαραστατικάΠαράμετροι_ΠαραστατικάΠαράμετροιΛεπτΕκτ = Me.Relations("ΠαραστατικάΠαράμετροι_ΠαραστατικάΠαράμετροιΛεπτΕκτ")
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "evteno2DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/evteno2DataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableΤρόποιΠληρωμής = New ΤρόποιΠληρωμήςDataTable()
        MyBase.Tables.Add(Me.tableΤρόποιΠληρωμής)
        Me.tableΕίδηΚατΦΠΑ = New ΕίδηΚατΦΠΑDataTable()
        MyBase.Tables.Add(Me.tableΕίδηΚατΦΠΑ)
        Me.tableΕίδηΚλάσηΦΠΑ = New ΕίδηΚλάσηΦΠΑDataTable()
        MyBase.Tables.Add(Me.tableΕίδηΚλάσηΦΠΑ)
        Me.tableΣυναλΚατΦΠΑ = New ΣυναλΚατΦΠΑDataTable()
        MyBase.Tables.Add(Me.tableΣυναλΚατΦΠΑ)
        Me.tableΠαραστατικάΠαράμετροι = New ΠαραστατικάΠαράμετροιDataTable()
        MyBase.Tables.Add(Me.tableΠαραστατικάΠαράμετροι)
        Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ = New ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable()
        MyBase.Tables.Add(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ)
        Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν = New ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable()
        MyBase.Tables.Add(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν)
        Me.tableΠαραστατικάΟμάδα = New ΠαραστατικάΟμάδαDataTable()
        MyBase.Tables.Add(Me.tableΠαραστατικάΟμάδα)
        Me.tableΕίδηΑποθήκες = New ΕίδηΑποθήκεςDataTable()
        MyBase.Tables.Add(Me.tableΕίδηΑποθήκες)
        Me.tableΧρήματαΚαταστάσεις = New ΧρήματαΚαταστάσειςDataTable()
        MyBase.Tables.Add(Me.tableΧρήματαΚαταστάσεις)
        Me.relationΠαραστατικάΠαράμετροι_ΠαραστατικάΠαράμετροιΛεπτΕκτ = New Global.System.Data.DataRelation("ΠαραστατικάΠαράμετροι_ΠαραστατικάΠαράμετροιΛεπτΕκτ", New Global.System.Data.DataColumn() {Me.tableΠαραστατικάΠαράμετροι.idColumn}, New Global.System.Data.DataColumn() {Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠαραστατικάΠαράμετροιGUIDColumn}, false)
        Me.Relations.Add(Me.relationΠαραστατικάΠαράμετροι_ΠαραστατικάΠαράμετροιΛεπτΕκτ)
    End Sub

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Public Delegate Sub ΤρόποιΠληρωμήςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΤρόποιΠληρωμήςRowChangeEvent)

    Public Delegate Sub ΕίδηΚατΦΠΑRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηΚατΦΠΑRowChangeEvent)

    Public Delegate Sub ΕίδηΚλάσηΦΠΑRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηΚλάσηΦΠΑRowChangeEvent)

    Public Delegate Sub ΣυναλΚατΦΠΑRowChangeEventHandler(ByVal sender As Object, ByVal e As ΣυναλΚατΦΠΑRowChangeEvent)

    Public Delegate Sub ΠαραστατικάΠαράμετροιRowChangeEventHandler(ByVal sender As Object, ByVal e As ΠαραστατικάΠαράμετροιRowChangeEvent)

    Public Delegate Sub ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEventHandler(ByVal sender As Object, ByVal e As ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEvent)

    Public Delegate Sub ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEventHandler(ByVal sender As Object, ByVal e As ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEvent)

    Public Delegate Sub ΠαραστατικάΟμάδαRowChangeEventHandler(ByVal sender As Object, ByVal e As ΠαραστατικάΟμάδαRowChangeEvent)

    Public Delegate Sub ΕίδηΑποθήκεςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηΑποθήκεςRowChangeEvent)

    Public Delegate Sub ΧρήματαΚαταστάσειςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΧρήματαΚαταστάσειςRowChangeEvent)
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ΤρόποιΠληρωμήςDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΤρόποιΠληρωμήςRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Private columnΕμφάνισηΚίνησηςΕίσπραξης As Global.System.Data.DataColumn

        Private columnΠαραστατικούΚωδικόςGUID As Global.System.Data.DataColumn

        Private columnΗμέρεςΕξόφλησης As Global.System.Data.DataColumn

        Private columnΠαραστατικούΚωδικόςGUIDΑγορών As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΤρόποιΠληρωμής"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφή
            End Get
        End Property

        Public ReadOnly Property ΕμφάνισηΚίνησηςΕίσπραξηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕμφάνισηΚίνησηςΕίσπραξης
            End Get
        End Property

        Public ReadOnly Property ΠαραστατικούΚωδικόςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικούΚωδικόςGUID
            End Get
        End Property

        Public ReadOnly Property ΗμέρεςΕξόφλησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμέρεςΕξόφλησης
            End Get
        End Property

        Public ReadOnly Property ΠαραστατικούΚωδικόςGUIDΑγορώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικούΚωδικόςGUIDΑγορών
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΤρόποιΠληρωμήςRow
            Get
                Return CType(Me.Rows(index),ΤρόποιΠληρωμήςRow)
            End Get
        End Property

        Public Event ΤρόποιΠληρωμήςRowChanging As ΤρόποιΠληρωμήςRowChangeEventHandler

        Public Event ΤρόποιΠληρωμήςRowChanged As ΤρόποιΠληρωμήςRowChangeEventHandler

        Public Event ΤρόποιΠληρωμήςRowDeleting As ΤρόποιΠληρωμήςRowChangeEventHandler

        Public Event ΤρόποιΠληρωμήςRowDeleted As ΤρόποιΠληρωμήςRowChangeEventHandler

        Public Overloads Sub AddΤρόποιΠληρωμήςRow(ByVal row As ΤρόποιΠληρωμήςRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΤρόποιΠληρωμήςRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String, ByVal ΕμφάνισηΚίνησηςΕίσπραξης As Boolean, ByVal ΠαραστατικούΚωδικόςGUID As Global.System.Guid, ByVal ΗμέρεςΕξόφλησης As Integer, ByVal ΠαραστατικούΚωδικόςGUIDΑγορών As Global.System.Guid) As ΤρόποιΠληρωμήςRow
            Dim rowΤρόποιΠληρωμήςRow As ΤρόποιΠληρωμήςRow = CType(Me.NewRow,ΤρόποιΠληρωμήςRow)
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή, ΕμφάνισηΚίνησηςΕίσπραξης, ΠαραστατικούΚωδικόςGUID, ΗμέρεςΕξόφλησης, ΠαραστατικούΚωδικόςGUIDΑγορών}
            rowΤρόποιΠληρωμήςRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΤρόποιΠληρωμήςRow)
            Return rowΤρόποιΠληρωμήςRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΤρόποιΠληρωμήςRow
            Return CType(Me.Rows.Find(New Object() {id}),ΤρόποιΠληρωμήςRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΤρόποιΠληρωμήςDataTable = CType(MyBase.Clone,ΤρόποιΠληρωμήςDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΤρόποιΠληρωμήςDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnΕμφάνισηΚίνησηςΕίσπραξης = MyBase.Columns("ΕμφάνισηΚίνησηςΕίσπραξης")
            Me.columnΠαραστατικούΚωδικόςGUID = MyBase.Columns("ΠαραστατικούΚωδικόςGUID")
            Me.columnΗμέρεςΕξόφλησης = MyBase.Columns("ΗμέρεςΕξόφλησης")
            Me.columnΠαραστατικούΚωδικόςGUIDΑγορών = MyBase.Columns("ΠαραστατικούΚωδικόςGUIDΑγορών")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.columnΕμφάνισηΚίνησηςΕίσπραξης = New Global.System.Data.DataColumn("ΕμφάνισηΚίνησηςΕίσπραξης", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕμφάνισηΚίνησηςΕίσπραξης)
            Me.columnΠαραστατικούΚωδικόςGUID = New Global.System.Data.DataColumn("ΠαραστατικούΚωδικόςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικούΚωδικόςGUID)
            Me.columnΗμέρεςΕξόφλησης = New Global.System.Data.DataColumn("ΗμέρεςΕξόφλησης", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμέρεςΕξόφλησης)
            Me.columnΠαραστατικούΚωδικόςGUIDΑγορών = New Global.System.Data.DataColumn("ΠαραστατικούΚωδικόςGUIDΑγορών", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικούΚωδικόςGUIDΑγορών)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΤρόποιΠληρωμήςRow() As ΤρόποιΠληρωμήςRow
            Return CType(Me.NewRow,ΤρόποιΠληρωμήςRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΤρόποιΠληρωμήςRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΤρόποιΠληρωμήςRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΤρόποιΠληρωμήςRowChanged(Me, New ΤρόποιΠληρωμήςRowChangeEvent(CType(e.Row,ΤρόποιΠληρωμήςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΤρόποιΠληρωμήςRowChanging(Me, New ΤρόποιΠληρωμήςRowChangeEvent(CType(e.Row,ΤρόποιΠληρωμήςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΤρόποιΠληρωμήςRowDeleted(Me, New ΤρόποιΠληρωμήςRowChangeEvent(CType(e.Row,ΤρόποιΠληρωμήςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΤρόποιΠληρωμήςRowDeleting(Me, New ΤρόποιΠληρωμήςRowChangeEvent(CType(e.Row,ΤρόποιΠληρωμήςRow), e.Action))
        End Sub

        Public Sub RemoveΤρόποιΠληρωμήςRow(ByVal row As ΤρόποιΠληρωμήςRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΤρόποιΠληρωμήςRow
        Inherits Global.System.Data.DataRow

        Private tableΤρόποιΠληρωμής As ΤρόποιΠληρωμήςDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΤρόποιΠληρωμής = CType(Me.Table,ΤρόποιΠληρωμήςDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΤρόποιΠληρωμής.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΤρόποιΠληρωμής.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΤρόποιΠληρωμής.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΤρόποιΠληρωμής' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΤρόποιΠληρωμής.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Property ΕμφάνισηΚίνησηςΕίσπραξης() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΤρόποιΠληρωμής.ΕμφάνισηΚίνησηςΕίσπραξηςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕμφάνισηΚίνησηςΕίσπραξης' in table 'ΤρόποιΠληρωμής' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΤρόποιΠληρωμής.ΕμφάνισηΚίνησηςΕίσπραξηςColumn) = value
            End Set
        End Property

        Public Property ΠαραστατικούΚωδικόςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικούΚωδικόςGUID' in table 'ΤρόποιΠληρωμής' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDColumn) = value
            End Set
        End Property

        Public Property ΗμέρεςΕξόφλησης() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΤρόποιΠληρωμής.ΗμέρεςΕξόφλησηςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμέρεςΕξόφλησης' in table 'ΤρόποιΠληρωμής' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΤρόποιΠληρωμής.ΗμέρεςΕξόφλησηςColumn) = value
            End Set
        End Property

        Public Property ΠαραστατικούΚωδικόςGUIDΑγορών() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDΑγορώνColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικούΚωδικόςGUIDΑγορών' in table 'ΤρόποιΠληρωμής' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDΑγορώνColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΤρόποιΠληρωμής.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΤρόποιΠληρωμής.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕμφάνισηΚίνησηςΕίσπραξηςNull() As Boolean
            Return Me.IsNull(Me.tableΤρόποιΠληρωμής.ΕμφάνισηΚίνησηςΕίσπραξηςColumn)
        End Function

        Public Sub SetΕμφάνισηΚίνησηςΕίσπραξηςNull()
            Me(Me.tableΤρόποιΠληρωμής.ΕμφάνισηΚίνησηςΕίσπραξηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικούΚωδικόςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDColumn)
        End Function

        Public Sub SetΠαραστατικούΚωδικόςGUIDNull()
            Me(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμέρεςΕξόφλησηςNull() As Boolean
            Return Me.IsNull(Me.tableΤρόποιΠληρωμής.ΗμέρεςΕξόφλησηςColumn)
        End Function

        Public Sub SetΗμέρεςΕξόφλησηςNull()
            Me(Me.tableΤρόποιΠληρωμής.ΗμέρεςΕξόφλησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικούΚωδικόςGUIDΑγορώνNull() As Boolean
            Return Me.IsNull(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDΑγορώνColumn)
        End Function

        Public Sub SetΠαραστατικούΚωδικόςGUIDΑγορώνNull()
            Me(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDΑγορώνColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΤρόποιΠληρωμήςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΤρόποιΠληρωμήςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΤρόποιΠληρωμήςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΤρόποιΠληρωμήςRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ΕίδηΚατΦΠΑDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΕίδηΚατΦΠΑRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΣυναλΚατΦΠΑ As Global.System.Data.DataColumn

        Private columnΠοσοστό As Global.System.Data.DataColumn

        Private columnΕίδηΚλάσηΦΠΑ As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΕίδηΚατΦΠΑ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΣυναλΚατΦΠΑColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλΚατΦΠΑ
            End Get
        End Property

        Public ReadOnly Property ΠοσοστόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠοσοστό
            End Get
        End Property

        Public ReadOnly Property ΕίδηΚλάσηΦΠΑColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕίδηΚλάσηΦΠΑ
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΕίδηΚατΦΠΑRow
            Get
                Return CType(Me.Rows(index),ΕίδηΚατΦΠΑRow)
            End Get
        End Property

        Public Event ΕίδηΚατΦΠΑRowChanging As ΕίδηΚατΦΠΑRowChangeEventHandler

        Public Event ΕίδηΚατΦΠΑRowChanged As ΕίδηΚατΦΠΑRowChangeEventHandler

        Public Event ΕίδηΚατΦΠΑRowDeleting As ΕίδηΚατΦΠΑRowChangeEventHandler

        Public Event ΕίδηΚατΦΠΑRowDeleted As ΕίδηΚατΦΠΑRowChangeEventHandler

        Public Overloads Sub AddΕίδηΚατΦΠΑRow(ByVal row As ΕίδηΚατΦΠΑRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΕίδηΚατΦΠΑRow(ByVal id As Global.System.Guid, ByVal ΣυναλΚατΦΠΑ As Global.System.Guid, ByVal Ποσοστό As Single, ByVal ΕίδηΚλάσηΦΠΑ As Global.System.Guid) As ΕίδηΚατΦΠΑRow
            Dim rowΕίδηΚατΦΠΑRow As ΕίδηΚατΦΠΑRow = CType(Me.NewRow,ΕίδηΚατΦΠΑRow)
            Dim columnValuesArray() As Object = New Object() {id, ΣυναλΚατΦΠΑ, Ποσοστό, ΕίδηΚλάσηΦΠΑ}
            rowΕίδηΚατΦΠΑRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΕίδηΚατΦΠΑRow)
            Return rowΕίδηΚατΦΠΑRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΕίδηΚατΦΠΑRow
            Return CType(Me.Rows.Find(New Object() {id}),ΕίδηΚατΦΠΑRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΕίδηΚατΦΠΑDataTable = CType(MyBase.Clone,ΕίδηΚατΦΠΑDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΕίδηΚατΦΠΑDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΣυναλΚατΦΠΑ = MyBase.Columns("ΣυναλΚατΦΠΑ")
            Me.columnΠοσοστό = MyBase.Columns("Ποσοστό")
            Me.columnΕίδηΚλάσηΦΠΑ = MyBase.Columns("ΕίδηΚλάσηΦΠΑ")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΣυναλΚατΦΠΑ = New Global.System.Data.DataColumn("ΣυναλΚατΦΠΑ", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλΚατΦΠΑ)
            Me.columnΠοσοστό = New Global.System.Data.DataColumn("Ποσοστό", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠοσοστό)
            Me.columnΕίδηΚλάσηΦΠΑ = New Global.System.Data.DataColumn("ΕίδηΚλάσηΦΠΑ", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕίδηΚλάσηΦΠΑ)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΕίδηΚατΦΠΑRow() As ΕίδηΚατΦΠΑRow
            Return CType(Me.NewRow,ΕίδηΚατΦΠΑRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΕίδηΚατΦΠΑRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΕίδηΚατΦΠΑRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΕίδηΚατΦΠΑRowChanged(Me, New ΕίδηΚατΦΠΑRowChangeEvent(CType(e.Row,ΕίδηΚατΦΠΑRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΕίδηΚατΦΠΑRowChanging(Me, New ΕίδηΚατΦΠΑRowChangeEvent(CType(e.Row,ΕίδηΚατΦΠΑRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΕίδηΚατΦΠΑRowDeleted(Me, New ΕίδηΚατΦΠΑRowChangeEvent(CType(e.Row,ΕίδηΚατΦΠΑRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΕίδηΚατΦΠΑRowDeleting(Me, New ΕίδηΚατΦΠΑRowChangeEvent(CType(e.Row,ΕίδηΚατΦΠΑRow), e.Action))
        End Sub

        Public Sub RemoveΕίδηΚατΦΠΑRow(ByVal row As ΕίδηΚατΦΠΑRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΕίδηΚατΦΠΑRow
        Inherits Global.System.Data.DataRow

        Private tableΕίδηΚατΦΠΑ As ΕίδηΚατΦΠΑDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕίδηΚατΦΠΑ = CType(Me.Table,ΕίδηΚατΦΠΑDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΕίδηΚατΦΠΑ.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΕίδηΚατΦΠΑ.idColumn) = value
            End Set
        End Property

        Public Property ΣυναλΚατΦΠΑ() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚατΦΠΑ.ΣυναλΚατΦΠΑColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλΚατΦΠΑ' in table 'ΕίδηΚατΦΠΑ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚατΦΠΑ.ΣυναλΚατΦΠΑColumn) = value
            End Set
        End Property

        Public Property Ποσοστό() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚατΦΠΑ.ΠοσοστόColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ποσοστό' in table 'ΕίδηΚατΦΠΑ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚατΦΠΑ.ΠοσοστόColumn) = value
            End Set
        End Property

        Public Property ΕίδηΚλάσηΦΠΑ() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚατΦΠΑ.ΕίδηΚλάσηΦΠΑColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕίδηΚλάσηΦΠΑ' in table 'ΕίδηΚατΦΠΑ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚατΦΠΑ.ΕίδηΚλάσηΦΠΑColumn) = value
            End Set
        End Property

        Public Function IsΣυναλΚατΦΠΑNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚατΦΠΑ.ΣυναλΚατΦΠΑColumn)
        End Function

        Public Sub SetΣυναλΚατΦΠΑNull()
            Me(Me.tableΕίδηΚατΦΠΑ.ΣυναλΚατΦΠΑColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠοσοστόNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚατΦΠΑ.ΠοσοστόColumn)
        End Function

        Public Sub SetΠοσοστόNull()
            Me(Me.tableΕίδηΚατΦΠΑ.ΠοσοστόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕίδηΚλάσηΦΠΑNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚατΦΠΑ.ΕίδηΚλάσηΦΠΑColumn)
        End Function

        Public Sub SetΕίδηΚλάσηΦΠΑNull()
            Me(Me.tableΕίδηΚατΦΠΑ.ΕίδηΚλάσηΦΠΑColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΕίδηΚατΦΠΑRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕίδηΚατΦΠΑRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕίδηΚατΦΠΑRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕίδηΚατΦΠΑRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ΕίδηΚλάσηΦΠΑDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΕίδηΚλάσηΦΠΑRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΕίδηΚλάσηΦΠΑ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφή
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΕίδηΚλάσηΦΠΑRow
            Get
                Return CType(Me.Rows(index),ΕίδηΚλάσηΦΠΑRow)
            End Get
        End Property

        Public Event ΕίδηΚλάσηΦΠΑRowChanging As ΕίδηΚλάσηΦΠΑRowChangeEventHandler

        Public Event ΕίδηΚλάσηΦΠΑRowChanged As ΕίδηΚλάσηΦΠΑRowChangeEventHandler

        Public Event ΕίδηΚλάσηΦΠΑRowDeleting As ΕίδηΚλάσηΦΠΑRowChangeEventHandler

        Public Event ΕίδηΚλάσηΦΠΑRowDeleted As ΕίδηΚλάσηΦΠΑRowChangeEventHandler

        Public Overloads Sub AddΕίδηΚλάσηΦΠΑRow(ByVal row As ΕίδηΚλάσηΦΠΑRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΕίδηΚλάσηΦΠΑRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String) As ΕίδηΚλάσηΦΠΑRow
            Dim rowΕίδηΚλάσηΦΠΑRow As ΕίδηΚλάσηΦΠΑRow = CType(Me.NewRow,ΕίδηΚλάσηΦΠΑRow)
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή}
            rowΕίδηΚλάσηΦΠΑRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΕίδηΚλάσηΦΠΑRow)
            Return rowΕίδηΚλάσηΦΠΑRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΕίδηΚλάσηΦΠΑRow
            Return CType(Me.Rows.Find(New Object() {id}),ΕίδηΚλάσηΦΠΑRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΕίδηΚλάσηΦΠΑDataTable = CType(MyBase.Clone,ΕίδηΚλάσηΦΠΑDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΕίδηΚλάσηΦΠΑDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΕίδηΚλάσηΦΠΑRow() As ΕίδηΚλάσηΦΠΑRow
            Return CType(Me.NewRow,ΕίδηΚλάσηΦΠΑRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΕίδηΚλάσηΦΠΑRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΕίδηΚλάσηΦΠΑRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΕίδηΚλάσηΦΠΑRowChanged(Me, New ΕίδηΚλάσηΦΠΑRowChangeEvent(CType(e.Row,ΕίδηΚλάσηΦΠΑRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΕίδηΚλάσηΦΠΑRowChanging(Me, New ΕίδηΚλάσηΦΠΑRowChangeEvent(CType(e.Row,ΕίδηΚλάσηΦΠΑRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΕίδηΚλάσηΦΠΑRowDeleted(Me, New ΕίδηΚλάσηΦΠΑRowChangeEvent(CType(e.Row,ΕίδηΚλάσηΦΠΑRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΕίδηΚλάσηΦΠΑRowDeleting(Me, New ΕίδηΚλάσηΦΠΑRowChangeEvent(CType(e.Row,ΕίδηΚλάσηΦΠΑRow), e.Action))
        End Sub

        Public Sub RemoveΕίδηΚλάσηΦΠΑRow(ByVal row As ΕίδηΚλάσηΦΠΑRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΕίδηΚλάσηΦΠΑRow
        Inherits Global.System.Data.DataRow

        Private tableΕίδηΚλάσηΦΠΑ As ΕίδηΚλάσηΦΠΑDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕίδηΚλάσηΦΠΑ = CType(Me.Table,ΕίδηΚλάσηΦΠΑDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΕίδηΚλάσηΦΠΑ.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΕίδηΚλάσηΦΠΑ.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚλάσηΦΠΑ.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΕίδηΚλάσηΦΠΑ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚλάσηΦΠΑ.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚλάσηΦΠΑ.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΕίδηΚλάσηΦΠΑ.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΕίδηΚλάσηΦΠΑRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕίδηΚλάσηΦΠΑRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕίδηΚλάσηΦΠΑRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕίδηΚλάσηΦΠΑRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ΣυναλΚατΦΠΑDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΣυναλΚατΦΠΑRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΣυναλΚατΦΠΑ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφή
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΣυναλΚατΦΠΑRow
            Get
                Return CType(Me.Rows(index),ΣυναλΚατΦΠΑRow)
            End Get
        End Property

        Public Event ΣυναλΚατΦΠΑRowChanging As ΣυναλΚατΦΠΑRowChangeEventHandler

        Public Event ΣυναλΚατΦΠΑRowChanged As ΣυναλΚατΦΠΑRowChangeEventHandler

        Public Event ΣυναλΚατΦΠΑRowDeleting As ΣυναλΚατΦΠΑRowChangeEventHandler

        Public Event ΣυναλΚατΦΠΑRowDeleted As ΣυναλΚατΦΠΑRowChangeEventHandler

        Public Overloads Sub AddΣυναλΚατΦΠΑRow(ByVal row As ΣυναλΚατΦΠΑRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΣυναλΚατΦΠΑRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String) As ΣυναλΚατΦΠΑRow
            Dim rowΣυναλΚατΦΠΑRow As ΣυναλΚατΦΠΑRow = CType(Me.NewRow,ΣυναλΚατΦΠΑRow)
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή}
            rowΣυναλΚατΦΠΑRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΣυναλΚατΦΠΑRow)
            Return rowΣυναλΚατΦΠΑRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΣυναλΚατΦΠΑRow
            Return CType(Me.Rows.Find(New Object() {id}),ΣυναλΚατΦΠΑRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΣυναλΚατΦΠΑDataTable = CType(MyBase.Clone,ΣυναλΚατΦΠΑDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΣυναλΚατΦΠΑDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΣυναλΚατΦΠΑRow() As ΣυναλΚατΦΠΑRow
            Return CType(Me.NewRow,ΣυναλΚατΦΠΑRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΣυναλΚατΦΠΑRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΣυναλΚατΦΠΑRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΣυναλΚατΦΠΑRowChanged(Me, New ΣυναλΚατΦΠΑRowChangeEvent(CType(e.Row,ΣυναλΚατΦΠΑRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΣυναλΚατΦΠΑRowChanging(Me, New ΣυναλΚατΦΠΑRowChangeEvent(CType(e.Row,ΣυναλΚατΦΠΑRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΣυναλΚατΦΠΑRowDeleted(Me, New ΣυναλΚατΦΠΑRowChangeEvent(CType(e.Row,ΣυναλΚατΦΠΑRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΣυναλΚατΦΠΑRowDeleting(Me, New ΣυναλΚατΦΠΑRowChangeEvent(CType(e.Row,ΣυναλΚατΦΠΑRow), e.Action))
        End Sub

        Public Sub RemoveΣυναλΚατΦΠΑRow(ByVal row As ΣυναλΚατΦΠΑRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΣυναλΚατΦΠΑRow
        Inherits Global.System.Data.DataRow

        Private tableΣυναλΚατΦΠΑ As ΣυναλΚατΦΠΑDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΣυναλΚατΦΠΑ = CType(Me.Table,ΣυναλΚατΦΠΑDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΣυναλΚατΦΠΑ.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΣυναλΚατΦΠΑ.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλΚατΦΠΑ.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΣυναλΚατΦΠΑ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλΚατΦΠΑ.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλΚατΦΠΑ.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΣυναλΚατΦΠΑ.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΣυναλΚατΦΠΑRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΣυναλΚατΦΠΑRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΣυναλΚατΦΠΑRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΣυναλΚατΦΠΑRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ΠαραστατικάΠαράμετροιDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΠαραστατικάΠαράμετροιRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΚωδικός As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Private columnΕναλΠεριγραφή As Global.System.Data.DataColumn

        Private columnΑυτόματηΑρίθμηση As Global.System.Data.DataColumn

        Private columnΚωδικόςΑριθμητήGUID As Global.System.Data.DataColumn

        Private columnΑνενεργό As Global.System.Data.DataColumn

        Private columnΥποκατάστημαGUID As Global.System.Data.DataColumn

        Private columnΕκτύπωση As Global.System.Data.DataColumn

        Private columnΦόρμαΕκτύπωσης As Global.System.Data.DataColumn

        Private columnΕκτυπωτής As Global.System.Data.DataColumn

        Private columnΑντίγραφα As Global.System.Data.DataColumn

        Private columnΟμάδαΠαραστατικώνGUID As Global.System.Data.DataColumn

        Private columnΕπιρεάζειGUID As Global.System.Data.DataColumn

        Private columnΣκοπόςΔιακίνησης As Global.System.Data.DataColumn

        Private columnΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες As Global.System.Data.DataColumn

        Private columnΔιαγραφήΕνδιάμεσου As Global.System.Data.DataColumn

        Private columnΕκκρεμότητα As Global.System.Data.DataColumn

        Private columnΚωδικόςΑριθμητήΑκυρωτικούGUID As Global.System.Data.DataColumn

        Private columnΕκτύπωσηΣεΤαμειακή As Global.System.Data.DataColumn

        Private columnΠελάτηςΛιανικήςGUID As Global.System.Data.DataColumn

        Private columnΧρησημοποιείΤιμήΛιανικής As Global.System.Data.DataColumn

        Private columnΑρχείοΤαμειακής As Global.System.Data.DataColumn

        Private columnΦορητόΤερματικόGUID As Global.System.Data.DataColumn

        Private columnΕίσπραξηGUID As Global.System.Data.DataColumn

        Private columnΤρόποςΠληρωμήςΓιαΜετρητάGUID As Global.System.Data.DataColumn

        Private columnΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID As Global.System.Data.DataColumn

        Private columnΑΠΧ_GUID As Global.System.Data.DataColumn

        Private columnΧρήσηΑπόPOS As Global.System.Data.DataColumn

        Private columnΣυστήματος As Global.System.Data.DataColumn

        Private columnΥπολογισμόςΑπόΤελικήΑξίαΓραμμής As Global.System.Data.DataColumn

        Private columnΧρήσηΑπόPDAWiFi As Global.System.Data.DataColumn

        Private columnΗμερολόγιοΛογιστικής As Global.System.Data.DataColumn

        Private columnΛογαριασμόςΤαμείου As Global.System.Data.DataColumn

        Private columnΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Data.DataColumn

        Private columnΣύνδεσηΜεΛογιστική As Global.System.Data.DataColumn

        Private columnΕνεργοποίησηMarkup As Global.System.Data.DataColumn

        Private columnΑποστολήSN As Global.System.Data.DataColumn

        Private columnΠαραλαβήSN As Global.System.Data.DataColumn

        Private columnΕνδοδιακίνησηSN As Global.System.Data.DataColumn

        Private columnΑναλώσειςSN As Global.System.Data.DataColumn

        Private columnΔαπάνεςSN As Global.System.Data.DataColumn

        Private columnΚΕΠΥΟ As Global.System.Data.DataColumn

        Private columnΠαραστατικό2GUID As Global.System.Data.DataColumn

        Private columnΧρήσηΓιαΦορτωτικές As Global.System.Data.DataColumn

        Private columnΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις As Global.System.Data.DataColumn

        Private columnΧρήσηΓιαΣυνεργείοΑυτοκινήτων As Global.System.Data.DataColumn

        Private columnΑυτοκίνητο As Global.System.Data.DataColumn

        Private columnΧρήσηΓιαΗμερολόγιοΜεταφοράς As Global.System.Data.DataColumn

        Private columnΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής As Global.System.Data.DataColumn

        Private columnΑφοράΕκπτωση As Global.System.Data.DataColumn

        Private columnΣεΠαραστατικόΕσωτερικήςΔιακίνησης As Global.System.Data.DataColumn

        Private columnΣυνδεδεμένοςΚωδΠαραστGUID As Global.System.Data.DataColumn

        Private columnΠεριορισμόςΕιδώνΛογΟμάδων As Global.System.Data.DataColumn

        Private columnΚατηγορίαΣυναλλασσομένων As Global.System.Data.DataColumn

        Private columnΑποκλειστικόςΥπολογιστήςΠουΤυπώνει As Global.System.Data.DataColumn

        Private columnΚείμενο1 As Global.System.Data.DataColumn

        Private columnΚείμενο2 As Global.System.Data.DataColumn

        Private columnΚείμενο3 As Global.System.Data.DataColumn

        Private columnΚείμενο4 As Global.System.Data.DataColumn

        Private columnΚείμενο5 As Global.System.Data.DataColumn

        Private columnΔημιουργείΕξόφληση As Global.System.Data.DataColumn

        Private columnΓΓΠΣΚωδικός As Global.System.Data.DataColumn

        Private columnΓΓΠΣΣειράΘεώρησης As Global.System.Data.DataColumn

        Private columnΠεριγραφήΠαραστατικού As Global.System.Data.DataColumn

        Private columnΣυντελεστήςΕσόδωνΕξόδων As Global.System.Data.DataColumn

        Private columnΓιαΠαραλαβήΑπόInternet As Global.System.Data.DataColumn

        Private columnΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού As Global.System.Data.DataColumn

        Private columnΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής As Global.System.Data.DataColumn

        Private columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις As Global.System.Data.DataColumn

        Private columnΤύποςΣυναλλαγής As Global.System.Data.DataColumn

        Private columnΣΝΤαμειακήςΜηχανής As Global.System.Data.DataColumn

        Private columnΠαραγωγήςΠαραλαβή As Global.System.Data.DataColumn

        Private columnΠαραγωγήςΑνάλωση As Global.System.Data.DataColumn

        Private columnΠαραγωγήςΑνάλωση2 As Global.System.Data.DataColumn

        Private columnΠαραγωγήςΠαραγωγή As Global.System.Data.DataColumn

        Private columnΜηΤιμολογημένα As Global.System.Data.DataColumn

        Private columnΑνεκτέλεστεςΠαραγγελίες As Global.System.Data.DataColumn

        Private columnΥποχρεωτικήΕμφάνισηΤρΠληρωμής As Global.System.Data.DataColumn

        Private columnΧρήσηΣΔΑ As Global.System.Data.DataColumn

        Private columnΧρήσηΣΔΕ As Global.System.Data.DataColumn

        Private columnΠροειδοποίησηΓιαΊδιώτης As Global.System.Data.DataColumn

        Private columnΠρόσημοΠόντων As Global.System.Data.DataColumn

        Private columnΜηΤιμολογημένα1 As Global.System.Data.DataColumn

        Private columnΑνεκτέλεστεςΠαραγγελίες1 As Global.System.Data.DataColumn

        Private columnΧρΛογαριασμόςGUID As Global.System.Data.DataColumn

        Private columnΦόρμαΧρηματοοικονομικών As Global.System.Data.DataColumn

        Private columnΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής As Global.System.Data.DataColumn

        Private columnΧρήματαΚαταστάσεις As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΠαραστατικάΠαράμετροι"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικός
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφή
            End Get
        End Property

        Public ReadOnly Property ΕναλΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕναλΠεριγραφή
            End Get
        End Property

        Public ReadOnly Property ΑυτόματηΑρίθμησηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑυτόματηΑρίθμηση
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςΑριθμητήGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςΑριθμητήGUID
            End Get
        End Property

        Public ReadOnly Property ΑνενεργόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑνενεργό
            End Get
        End Property

        Public ReadOnly Property ΥποκατάστημαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΥποκατάστημαGUID
            End Get
        End Property

        Public ReadOnly Property ΕκτύπωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκτύπωση
            End Get
        End Property

        Public ReadOnly Property ΦόρμαΕκτύπωσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΦόρμαΕκτύπωσης
            End Get
        End Property

        Public ReadOnly Property ΕκτυπωτήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκτυπωτής
            End Get
        End Property

        Public ReadOnly Property ΑντίγραφαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑντίγραφα
            End Get
        End Property

        Public ReadOnly Property ΟμάδαΠαραστατικώνGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΟμάδαΠαραστατικώνGUID
            End Get
        End Property

        Public ReadOnly Property ΕπιρεάζειGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπιρεάζειGUID
            End Get
        End Property

        Public ReadOnly Property ΣκοπόςΔιακίνησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣκοπόςΔιακίνησης
            End Get
        End Property

        Public ReadOnly Property ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητεςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες
            End Get
        End Property

        Public ReadOnly Property ΔιαγραφήΕνδιάμεσουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιαγραφήΕνδιάμεσου
            End Get
        End Property

        Public ReadOnly Property ΕκκρεμότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκκρεμότητα
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςΑριθμητήΑκυρωτικούGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςΑριθμητήΑκυρωτικούGUID
            End Get
        End Property

        Public ReadOnly Property ΕκτύπωσηΣεΤαμειακήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκτύπωσηΣεΤαμειακή
            End Get
        End Property

        Public ReadOnly Property ΠελάτηςΛιανικήςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠελάτηςΛιανικήςGUID
            End Get
        End Property

        Public ReadOnly Property ΧρησημοποιείΤιμήΛιανικήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρησημοποιείΤιμήΛιανικής
            End Get
        End Property

        Public ReadOnly Property ΑρχείοΤαμειακήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑρχείοΤαμειακής
            End Get
        End Property

        Public ReadOnly Property ΦορητόΤερματικόGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΦορητόΤερματικόGUID
            End Get
        End Property

        Public ReadOnly Property ΕίσπραξηGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕίσπραξηGUID
            End Get
        End Property

        Public ReadOnly Property ΤρόποςΠληρωμήςΓιαΜετρητάGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤρόποςΠληρωμήςΓιαΜετρητάGUID
            End Get
        End Property

        Public ReadOnly Property ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID
            End Get
        End Property

        Public ReadOnly Property ΑΠΧ_GUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΠΧ_GUID
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΑπόPOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΑπόPOS
            End Get
        End Property

        Public ReadOnly Property ΣυστήματοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυστήματος
            End Get
        End Property

        Public ReadOnly Property ΥπολογισμόςΑπόΤελικήΑξίαΓραμμήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΥπολογισμόςΑπόΤελικήΑξίαΓραμμής
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΑπόPDAWiFiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΑπόPDAWiFi
            End Get
        End Property

        Public ReadOnly Property ΗμερολόγιοΛογιστικήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερολόγιοΛογιστικής
            End Get
        End Property

        Public ReadOnly Property ΛογαριασμόςΤαμείουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΛογαριασμόςΤαμείου
            End Get
        End Property

        Public ReadOnly Property ΜοντέλοΣύνδεσηςΓΛGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜοντέλοΣύνδεσηςΓΛGUID
            End Get
        End Property

        Public ReadOnly Property ΣύνδεσηΜεΛογιστικήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣύνδεσηΜεΛογιστική
            End Get
        End Property

        Public ReadOnly Property ΕνεργοποίησηMarkupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕνεργοποίησηMarkup
            End Get
        End Property

        Public ReadOnly Property ΑποστολήSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποστολήSN
            End Get
        End Property

        Public ReadOnly Property ΠαραλαβήSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραλαβήSN
            End Get
        End Property

        Public ReadOnly Property ΕνδοδιακίνησηSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕνδοδιακίνησηSN
            End Get
        End Property

        Public ReadOnly Property ΑναλώσειςSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑναλώσειςSN
            End Get
        End Property

        Public ReadOnly Property ΔαπάνεςSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔαπάνεςSN
            End Get
        End Property

        Public ReadOnly Property ΚΕΠΥΟColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚΕΠΥΟ
            End Get
        End Property

        Public ReadOnly Property Παραστατικό2GUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικό2GUID
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΓιαΦορτωτικέςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΓιαΦορτωτικές
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβιςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΓιαΣυνεργείοΑυτοκινήτωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΓιαΣυνεργείοΑυτοκινήτων
            End Get
        End Property

        Public ReadOnly Property ΑυτοκίνητοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑυτοκίνητο
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΓιαΗμερολόγιοΜεταφοράςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΓιαΗμερολόγιοΜεταφοράς
            End Get
        End Property

        Public ReadOnly Property ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής
            End Get
        End Property

        Public ReadOnly Property ΑφοράΕκπτωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑφοράΕκπτωση
            End Get
        End Property

        Public ReadOnly Property ΣεΠαραστατικόΕσωτερικήςΔιακίνησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣεΠαραστατικόΕσωτερικήςΔιακίνησης
            End Get
        End Property

        Public ReadOnly Property ΣυνδεδεμένοςΚωδΠαραστGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυνδεδεμένοςΚωδΠαραστGUID
            End Get
        End Property

        Public ReadOnly Property ΠεριορισμόςΕιδώνΛογΟμάδωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριορισμόςΕιδώνΛογΟμάδων
            End Get
        End Property

        Public ReadOnly Property ΚατηγορίαΣυναλλασσομένωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚατηγορίαΣυναλλασσομένων
            End Get
        End Property

        Public ReadOnly Property ΑποκλειστικόςΥπολογιστήςΠουΤυπώνειColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποκλειστικόςΥπολογιστήςΠουΤυπώνει
            End Get
        End Property

        Public ReadOnly Property Κείμενο1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο1
            End Get
        End Property

        Public ReadOnly Property Κείμενο2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο2
            End Get
        End Property

        Public ReadOnly Property Κείμενο3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο3
            End Get
        End Property

        Public ReadOnly Property Κείμενο4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο4
            End Get
        End Property

        Public ReadOnly Property Κείμενο5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο5
            End Get
        End Property

        Public ReadOnly Property ΔημιουργείΕξόφλησηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔημιουργείΕξόφληση
            End Get
        End Property

        Public ReadOnly Property ΓΓΠΣΚωδικόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΓΓΠΣΚωδικός
            End Get
        End Property

        Public ReadOnly Property ΓΓΠΣΣειράΘεώρησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΓΓΠΣΣειράΘεώρησης
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήΠαραστατικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφήΠαραστατικού
            End Get
        End Property

        Public ReadOnly Property ΣυντελεστήςΕσόδωνΕξόδωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυντελεστήςΕσόδωνΕξόδων
            End Get
        End Property

        Public ReadOnly Property ΓιαΠαραλαβήΑπόInternetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΓιαΠαραλαβήΑπόInternet
            End Get
        End Property

        Public ReadOnly Property ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού
            End Get
        End Property

        Public ReadOnly Property ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής
            End Get
        End Property

        Public ReadOnly Property ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις
            End Get
        End Property

        Public ReadOnly Property ΤύποςΣυναλλαγήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤύποςΣυναλλαγής
            End Get
        End Property

        Public ReadOnly Property ΣΝΤαμειακήςΜηχανήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣΝΤαμειακήςΜηχανής
            End Get
        End Property

        Public ReadOnly Property ΠαραγωγήςΠαραλαβήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραγωγήςΠαραλαβή
            End Get
        End Property

        Public ReadOnly Property ΠαραγωγήςΑνάλωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραγωγήςΑνάλωση
            End Get
        End Property

        Public ReadOnly Property ΠαραγωγήςΑνάλωση2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραγωγήςΑνάλωση2
            End Get
        End Property

        Public ReadOnly Property ΠαραγωγήςΠαραγωγήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραγωγήςΠαραγωγή
            End Get
        End Property

        Public ReadOnly Property ΜηΤιμολογημέναColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜηΤιμολογημένα
            End Get
        End Property

        Public ReadOnly Property ΑνεκτέλεστεςΠαραγγελίεςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑνεκτέλεστεςΠαραγγελίες
            End Get
        End Property

        Public ReadOnly Property ΥποχρεωτικήΕμφάνισηΤρΠληρωμήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΥποχρεωτικήΕμφάνισηΤρΠληρωμής
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΣΔΑColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΣΔΑ
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΣΔΕColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΣΔΕ
            End Get
        End Property

        Public ReadOnly Property ΠροειδοποίησηΓιαΊδιώτηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠροειδοποίησηΓιαΊδιώτης
            End Get
        End Property

        Public ReadOnly Property ΠρόσημοΠόντωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠρόσημοΠόντων
            End Get
        End Property

        Public ReadOnly Property ΜηΤιμολογημένα1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜηΤιμολογημένα1
            End Get
        End Property

        Public ReadOnly Property ΑνεκτέλεστεςΠαραγγελίες1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑνεκτέλεστεςΠαραγγελίες1
            End Get
        End Property

        Public ReadOnly Property ΧρΛογαριασμόςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρΛογαριασμόςGUID
            End Get
        End Property

        Public ReadOnly Property ΦόρμαΧρηματοοικονομικώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΦόρμαΧρηματοοικονομικών
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής
            End Get
        End Property

        Public ReadOnly Property ΧρήματαΚαταστάσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήματαΚαταστάσεις
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΠαραστατικάΠαράμετροιRow
            Get
                Return CType(Me.Rows(index),ΠαραστατικάΠαράμετροιRow)
            End Get
        End Property

        Public Event ΠαραστατικάΠαράμετροιRowChanging As ΠαραστατικάΠαράμετροιRowChangeEventHandler

        Public Event ΠαραστατικάΠαράμετροιRowChanged As ΠαραστατικάΠαράμετροιRowChangeEventHandler

        Public Event ΠαραστατικάΠαράμετροιRowDeleting As ΠαραστατικάΠαράμετροιRowChangeEventHandler

        Public Event ΠαραστατικάΠαράμετροιRowDeleted As ΠαραστατικάΠαράμετροιRowChangeEventHandler

        Public Overloads Sub AddΠαραστατικάΠαράμετροιRow(ByVal row As ΠαραστατικάΠαράμετροιRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΠαραστατικάΠαράμετροιRow(ByVal id As Global.System.Guid, ByVal Κωδικός As String, ByVal Περιγραφή As String, ByVal ΕναλΠεριγραφή As String, ByVal ΑυτόματηΑρίθμηση As Boolean, ByVal ΚωδικόςΑριθμητήGUID As Global.System.Guid, ByVal Ανενεργό As Boolean, ByVal ΥποκατάστημαGUID As Global.System.Guid, ByVal Εκτύπωση As Boolean, ByVal ΦόρμαΕκτύπωσης As String, ByVal Εκτυπωτής As String, ByVal Αντίγραφα As Integer, ByVal ΟμάδαΠαραστατικώνGUID As Global.System.Guid, ByVal ΕπιρεάζειGUID As Global.System.Guid, ByVal ΣκοπόςΔιακίνησης As String, ByVal ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες As Boolean, ByVal ΔιαγραφήΕνδιάμεσου As Boolean, ByVal Εκκρεμότητα As Boolean, ByVal ΚωδικόςΑριθμητήΑκυρωτικούGUID As Global.System.Guid, ByVal ΕκτύπωσηΣεΤαμειακή As Boolean, ByVal ΠελάτηςΛιανικήςGUID As Global.System.Guid, ByVal ΧρησημοποιείΤιμήΛιανικής As Boolean, ByVal ΑρχείοΤαμειακής As String, ByVal ΦορητόΤερματικόGUID As Global.System.Guid, ByVal ΕίσπραξηGUID As Global.System.Guid, ByVal ΤρόποςΠληρωμήςΓιαΜετρητάGUID As Global.System.Guid, ByVal ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID As Global.System.Guid, ByVal ΑΠΧ_GUID As Global.System.Guid, ByVal ΧρήσηΑπόPOS As Boolean, ByVal Συστήματος As Boolean, ByVal ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής As Boolean, ByVal ΧρήσηΑπόPDAWiFi As Boolean, ByVal ΗμερολόγιοΛογιστικής As String, ByVal ΛογαριασμόςΤαμείου As String, ByVal ΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Guid, ByVal ΣύνδεσηΜεΛογιστική As Boolean, ByVal ΕνεργοποίησηMarkup As Boolean, ByVal ΑποστολήSN As Boolean, ByVal ΠαραλαβήSN As Boolean, ByVal ΕνδοδιακίνησηSN As Boolean, ByVal ΑναλώσειςSN As Boolean, ByVal ΔαπάνεςSN As Boolean, ByVal ΚΕΠΥΟ As Boolean, ByVal Παραστατικό2GUID As Global.System.Guid, ByVal ΧρήσηΓιαΦορτωτικές As Boolean, ByVal ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις As Boolean, ByVal ΧρήσηΓιαΣυνεργείοΑυτοκινήτων As Boolean, ByVal Αυτοκίνητο As Global.System.Guid, ByVal ΧρήσηΓιαΗμερολόγιοΜεταφοράς As Boolean, ByVal ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής As Boolean, ByVal ΑφοράΕκπτωση As Boolean, ByVal ΣεΠαραστατικόΕσωτερικήςΔιακίνησης As Global.System.Guid, ByVal ΣυνδεδεμένοςΚωδΠαραστGUID As Global.System.Guid, ByVal ΠεριορισμόςΕιδώνΛογΟμάδων As Boolean, ByVal ΚατηγορίαΣυναλλασσομένων As Global.System.Guid, ByVal ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει As Global.System.Guid, ByVal Κείμενο1 As String, ByVal Κείμενο2 As String, ByVal Κείμενο3 As String, ByVal Κείμενο4 As String, ByVal Κείμενο5 As String, ByVal ΔημιουργείΕξόφληση As Boolean, ByVal ΓΓΠΣΚωδικός As String, ByVal ΓΓΠΣΣειράΘεώρησης As String, ByVal ΠεριγραφήΠαραστατικού As String, ByVal ΣυντελεστήςΕσόδωνΕξόδων As Integer, ByVal ΓιαΠαραλαβήΑπόInternet As Boolean, ByVal ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού As String, ByVal ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής As String, ByVal ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις As Integer, ByVal ΤύποςΣυναλλαγής As Integer, ByVal ΣΝΤαμειακήςΜηχανής As String, ByVal ΠαραγωγήςΠαραλαβή As Boolean, ByVal ΠαραγωγήςΑνάλωση As Boolean, ByVal ΠαραγωγήςΑνάλωση2 As Boolean, ByVal ΠαραγωγήςΠαραγωγή As Boolean, ByVal ΜηΤιμολογημένα As Boolean, ByVal ΑνεκτέλεστεςΠαραγγελίες As Boolean, ByVal ΥποχρεωτικήΕμφάνισηΤρΠληρωμής As Boolean, ByVal ΧρήσηΣΔΑ As Boolean, ByVal ΧρήσηΣΔΕ As Boolean, ByVal ΠροειδοποίησηΓιαΊδιώτης As Integer, ByVal ΠρόσημοΠόντων As Decimal, ByVal ΜηΤιμολογημένα1 As Integer, ByVal ΑνεκτέλεστεςΠαραγγελίες1 As Integer, ByVal ΧρΛογαριασμόςGUID As Global.System.Guid, ByVal ΦόρμαΧρηματοοικονομικών As Integer, ByVal ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής As String, ByVal ΧρήματαΚαταστάσεις As Global.System.Guid) As ΠαραστατικάΠαράμετροιRow
            Dim rowΠαραστατικάΠαράμετροιRow As ΠαραστατικάΠαράμετροιRow = CType(Me.NewRow,ΠαραστατικάΠαράμετροιRow)
            Dim columnValuesArray() As Object = New Object() {id, Κωδικός, Περιγραφή, ΕναλΠεριγραφή, ΑυτόματηΑρίθμηση, ΚωδικόςΑριθμητήGUID, Ανενεργό, ΥποκατάστημαGUID, Εκτύπωση, ΦόρμαΕκτύπωσης, Εκτυπωτής, Αντίγραφα, ΟμάδαΠαραστατικώνGUID, ΕπιρεάζειGUID, ΣκοπόςΔιακίνησης, ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες, ΔιαγραφήΕνδιάμεσου, Εκκρεμότητα, ΚωδικόςΑριθμητήΑκυρωτικούGUID, ΕκτύπωσηΣεΤαμειακή, ΠελάτηςΛιανικήςGUID, ΧρησημοποιείΤιμήΛιανικής, ΑρχείοΤαμειακής, ΦορητόΤερματικόGUID, ΕίσπραξηGUID, ΤρόποςΠληρωμήςΓιαΜετρητάGUID, ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID, ΑΠΧ_GUID, ΧρήσηΑπόPOS, Συστήματος, ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής, ΧρήσηΑπόPDAWiFi, ΗμερολόγιοΛογιστικής, ΛογαριασμόςΤαμείου, ΜοντέλοΣύνδεσηςΓΛGUID, ΣύνδεσηΜεΛογιστική, ΕνεργοποίησηMarkup, ΑποστολήSN, ΠαραλαβήSN, ΕνδοδιακίνησηSN, ΑναλώσειςSN, ΔαπάνεςSN, ΚΕΠΥΟ, Παραστατικό2GUID, ΧρήσηΓιαΦορτωτικές, ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις, ΧρήσηΓιαΣυνεργείοΑυτοκινήτων, Αυτοκίνητο, ΧρήσηΓιαΗμερολόγιοΜεταφοράς, ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής, ΑφοράΕκπτωση, ΣεΠαραστατικόΕσωτερικήςΔιακίνησης, ΣυνδεδεμένοςΚωδΠαραστGUID, ΠεριορισμόςΕιδώνΛογΟμάδων, ΚατηγορίαΣυναλλασσομένων, ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Κείμενο5, ΔημιουργείΕξόφληση, ΓΓΠΣΚωδικός, ΓΓΠΣΣειράΘεώρησης, ΠεριγραφήΠαραστατικού, ΣυντελεστήςΕσόδωνΕξόδων, ΓιαΠαραλαβήΑπόInternet, ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού, ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής, ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, ΤύποςΣυναλλαγής, ΣΝΤαμειακήςΜηχανής, ΠαραγωγήςΠαραλαβή, ΠαραγωγήςΑνάλωση, ΠαραγωγήςΑνάλωση2, ΠαραγωγήςΠαραγωγή, ΜηΤιμολογημένα, ΑνεκτέλεστεςΠαραγγελίες, ΥποχρεωτικήΕμφάνισηΤρΠληρωμής, ΧρήσηΣΔΑ, ΧρήσηΣΔΕ, ΠροειδοποίησηΓιαΊδιώτης, ΠρόσημοΠόντων, ΜηΤιμολογημένα1, ΑνεκτέλεστεςΠαραγγελίες1, ΧρΛογαριασμόςGUID, ΦόρμαΧρηματοοικονομικών, ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής, ΧρήματαΚαταστάσεις}
            rowΠαραστατικάΠαράμετροιRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΠαραστατικάΠαράμετροιRow)
            Return rowΠαραστατικάΠαράμετροιRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΠαραστατικάΠαράμετροιRow
            Return CType(Me.Rows.Find(New Object() {id}),ΠαραστατικάΠαράμετροιRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΠαραστατικάΠαράμετροιDataTable = CType(MyBase.Clone,ΠαραστατικάΠαράμετροιDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΠαραστατικάΠαράμετροιDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΚωδικός = MyBase.Columns("Κωδικός")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnΕναλΠεριγραφή = MyBase.Columns("ΕναλΠεριγραφή")
            Me.columnΑυτόματηΑρίθμηση = MyBase.Columns("ΑυτόματηΑρίθμηση")
            Me.columnΚωδικόςΑριθμητήGUID = MyBase.Columns("ΚωδικόςΑριθμητήGUID")
            Me.columnΑνενεργό = MyBase.Columns("Ανενεργό")
            Me.columnΥποκατάστημαGUID = MyBase.Columns("ΥποκατάστημαGUID")
            Me.columnΕκτύπωση = MyBase.Columns("Εκτύπωση")
            Me.columnΦόρμαΕκτύπωσης = MyBase.Columns("ΦόρμαΕκτύπωσης")
            Me.columnΕκτυπωτής = MyBase.Columns("Εκτυπωτής")
            Me.columnΑντίγραφα = MyBase.Columns("Αντίγραφα")
            Me.columnΟμάδαΠαραστατικώνGUID = MyBase.Columns("ΟμάδαΠαραστατικώνGUID")
            Me.columnΕπιρεάζειGUID = MyBase.Columns("ΕπιρεάζειGUID")
            Me.columnΣκοπόςΔιακίνησης = MyBase.Columns("ΣκοπόςΔιακίνησης")
            Me.columnΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες = MyBase.Columns("ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες")
            Me.columnΔιαγραφήΕνδιάμεσου = MyBase.Columns("ΔιαγραφήΕνδιάμεσου")
            Me.columnΕκκρεμότητα = MyBase.Columns("Εκκρεμότητα")
            Me.columnΚωδικόςΑριθμητήΑκυρωτικούGUID = MyBase.Columns("ΚωδικόςΑριθμητήΑκυρωτικούGUID")
            Me.columnΕκτύπωσηΣεΤαμειακή = MyBase.Columns("ΕκτύπωσηΣεΤαμειακή")
            Me.columnΠελάτηςΛιανικήςGUID = MyBase.Columns("ΠελάτηςΛιανικήςGUID")
            Me.columnΧρησημοποιείΤιμήΛιανικής = MyBase.Columns("ΧρησημοποιείΤιμήΛιανικής")
            Me.columnΑρχείοΤαμειακής = MyBase.Columns("ΑρχείοΤαμειακής")
            Me.columnΦορητόΤερματικόGUID = MyBase.Columns("ΦορητόΤερματικόGUID")
            Me.columnΕίσπραξηGUID = MyBase.Columns("ΕίσπραξηGUID")
            Me.columnΤρόποςΠληρωμήςΓιαΜετρητάGUID = MyBase.Columns("ΤρόποςΠληρωμήςΓιαΜετρητάGUID")
            Me.columnΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID = MyBase.Columns("ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID")
            Me.columnΑΠΧ_GUID = MyBase.Columns("ΑΠΧ_GUID")
            Me.columnΧρήσηΑπόPOS = MyBase.Columns("ΧρήσηΑπόPOS")
            Me.columnΣυστήματος = MyBase.Columns("Συστήματος")
            Me.columnΥπολογισμόςΑπόΤελικήΑξίαΓραμμής = MyBase.Columns("ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής")
            Me.columnΧρήσηΑπόPDAWiFi = MyBase.Columns("ΧρήσηΑπόPDAWiFi")
            Me.columnΗμερολόγιοΛογιστικής = MyBase.Columns("ΗμερολόγιοΛογιστικής")
            Me.columnΛογαριασμόςΤαμείου = MyBase.Columns("ΛογαριασμόςΤαμείου")
            Me.columnΜοντέλοΣύνδεσηςΓΛGUID = MyBase.Columns("ΜοντέλοΣύνδεσηςΓΛGUID")
            Me.columnΣύνδεσηΜεΛογιστική = MyBase.Columns("ΣύνδεσηΜεΛογιστική")
            Me.columnΕνεργοποίησηMarkup = MyBase.Columns("ΕνεργοποίησηMarkup")
            Me.columnΑποστολήSN = MyBase.Columns("ΑποστολήSN")
            Me.columnΠαραλαβήSN = MyBase.Columns("ΠαραλαβήSN")
            Me.columnΕνδοδιακίνησηSN = MyBase.Columns("ΕνδοδιακίνησηSN")
            Me.columnΑναλώσειςSN = MyBase.Columns("ΑναλώσειςSN")
            Me.columnΔαπάνεςSN = MyBase.Columns("ΔαπάνεςSN")
            Me.columnΚΕΠΥΟ = MyBase.Columns("ΚΕΠΥΟ")
            Me.columnΠαραστατικό2GUID = MyBase.Columns("Παραστατικό2GUID")
            Me.columnΧρήσηΓιαΦορτωτικές = MyBase.Columns("ΧρήσηΓιαΦορτωτικές")
            Me.columnΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις = MyBase.Columns("ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις")
            Me.columnΧρήσηΓιαΣυνεργείοΑυτοκινήτων = MyBase.Columns("ΧρήσηΓιαΣυνεργείοΑυτοκινήτων")
            Me.columnΑυτοκίνητο = MyBase.Columns("Αυτοκίνητο")
            Me.columnΧρήσηΓιαΗμερολόγιοΜεταφοράς = MyBase.Columns("ΧρήσηΓιαΗμερολόγιοΜεταφοράς")
            Me.columnΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής = MyBase.Columns("ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής")
            Me.columnΑφοράΕκπτωση = MyBase.Columns("ΑφοράΕκπτωση")
            Me.columnΣεΠαραστατικόΕσωτερικήςΔιακίνησης = MyBase.Columns("ΣεΠαραστατικόΕσωτερικήςΔιακίνησης")
            Me.columnΣυνδεδεμένοςΚωδΠαραστGUID = MyBase.Columns("ΣυνδεδεμένοςΚωδΠαραστGUID")
            Me.columnΠεριορισμόςΕιδώνΛογΟμάδων = MyBase.Columns("ΠεριορισμόςΕιδώνΛογΟμάδων")
            Me.columnΚατηγορίαΣυναλλασσομένων = MyBase.Columns("ΚατηγορίαΣυναλλασσομένων")
            Me.columnΑποκλειστικόςΥπολογιστήςΠουΤυπώνει = MyBase.Columns("ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει")
            Me.columnΚείμενο1 = MyBase.Columns("Κείμενο1")
            Me.columnΚείμενο2 = MyBase.Columns("Κείμενο2")
            Me.columnΚείμενο3 = MyBase.Columns("Κείμενο3")
            Me.columnΚείμενο4 = MyBase.Columns("Κείμενο4")
            Me.columnΚείμενο5 = MyBase.Columns("Κείμενο5")
            Me.columnΔημιουργείΕξόφληση = MyBase.Columns("ΔημιουργείΕξόφληση")
            Me.columnΓΓΠΣΚωδικός = MyBase.Columns("ΓΓΠΣΚωδικός")
            Me.columnΓΓΠΣΣειράΘεώρησης = MyBase.Columns("ΓΓΠΣΣειράΘεώρησης")
            Me.columnΠεριγραφήΠαραστατικού = MyBase.Columns("ΠεριγραφήΠαραστατικού")
            Me.columnΣυντελεστήςΕσόδωνΕξόδων = MyBase.Columns("ΣυντελεστήςΕσόδωνΕξόδων")
            Me.columnΓιαΠαραλαβήΑπόInternet = MyBase.Columns("ΓιαΠαραλαβήΑπόInternet")
            Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού = MyBase.Columns("ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού")
            Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής = MyBase.Columns("ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής")
            Me.columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις = MyBase.Columns("ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις")
            Me.columnΤύποςΣυναλλαγής = MyBase.Columns("ΤύποςΣυναλλαγής")
            Me.columnΣΝΤαμειακήςΜηχανής = MyBase.Columns("ΣΝΤαμειακήςΜηχανής")
            Me.columnΠαραγωγήςΠαραλαβή = MyBase.Columns("ΠαραγωγήςΠαραλαβή")
            Me.columnΠαραγωγήςΑνάλωση = MyBase.Columns("ΠαραγωγήςΑνάλωση")
            Me.columnΠαραγωγήςΑνάλωση2 = MyBase.Columns("ΠαραγωγήςΑνάλωση2")
            Me.columnΠαραγωγήςΠαραγωγή = MyBase.Columns("ΠαραγωγήςΠαραγωγή")
            Me.columnΜηΤιμολογημένα = MyBase.Columns("ΜηΤιμολογημένα")
            Me.columnΑνεκτέλεστεςΠαραγγελίες = MyBase.Columns("ΑνεκτέλεστεςΠαραγγελίες")
            Me.columnΥποχρεωτικήΕμφάνισηΤρΠληρωμής = MyBase.Columns("ΥποχρεωτικήΕμφάνισηΤρΠληρωμής")
            Me.columnΧρήσηΣΔΑ = MyBase.Columns("ΧρήσηΣΔΑ")
            Me.columnΧρήσηΣΔΕ = MyBase.Columns("ΧρήσηΣΔΕ")
            Me.columnΠροειδοποίησηΓιαΊδιώτης = MyBase.Columns("ΠροειδοποίησηΓιαΊδιώτης")
            Me.columnΠρόσημοΠόντων = MyBase.Columns("ΠρόσημοΠόντων")
            Me.columnΜηΤιμολογημένα1 = MyBase.Columns("ΜηΤιμολογημένα1")
            Me.columnΑνεκτέλεστεςΠαραγγελίες1 = MyBase.Columns("ΑνεκτέλεστεςΠαραγγελίες1")
            Me.columnΧρΛογαριασμόςGUID = MyBase.Columns("ΧρΛογαριασμόςGUID")
            Me.columnΦόρμαΧρηματοοικονομικών = MyBase.Columns("ΦόρμαΧρηματοοικονομικών")
            Me.columnΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής = MyBase.Columns("ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής")
            Me.columnΧρήματαΚαταστάσεις = MyBase.Columns("ΧρήματαΚαταστάσεις")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΚωδικός = New Global.System.Data.DataColumn("Κωδικός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικός)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.columnΕναλΠεριγραφή = New Global.System.Data.DataColumn("ΕναλΠεριγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕναλΠεριγραφή)
            Me.columnΑυτόματηΑρίθμηση = New Global.System.Data.DataColumn("ΑυτόματηΑρίθμηση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑυτόματηΑρίθμηση)
            Me.columnΚωδικόςΑριθμητήGUID = New Global.System.Data.DataColumn("ΚωδικόςΑριθμητήGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςΑριθμητήGUID)
            Me.columnΑνενεργό = New Global.System.Data.DataColumn("Ανενεργό", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑνενεργό)
            Me.columnΥποκατάστημαGUID = New Global.System.Data.DataColumn("ΥποκατάστημαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΥποκατάστημαGUID)
            Me.columnΕκτύπωση = New Global.System.Data.DataColumn("Εκτύπωση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκτύπωση)
            Me.columnΦόρμαΕκτύπωσης = New Global.System.Data.DataColumn("ΦόρμαΕκτύπωσης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦόρμαΕκτύπωσης)
            Me.columnΕκτυπωτής = New Global.System.Data.DataColumn("Εκτυπωτής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκτυπωτής)
            Me.columnΑντίγραφα = New Global.System.Data.DataColumn("Αντίγραφα", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑντίγραφα)
            Me.columnΟμάδαΠαραστατικώνGUID = New Global.System.Data.DataColumn("ΟμάδαΠαραστατικώνGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΟμάδαΠαραστατικώνGUID)
            Me.columnΕπιρεάζειGUID = New Global.System.Data.DataColumn("ΕπιρεάζειGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπιρεάζειGUID)
            Me.columnΣκοπόςΔιακίνησης = New Global.System.Data.DataColumn("ΣκοπόςΔιακίνησης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣκοπόςΔιακίνησης)
            Me.columnΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες = New Global.System.Data.DataColumn("ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες)
            Me.columnΔιαγραφήΕνδιάμεσου = New Global.System.Data.DataColumn("ΔιαγραφήΕνδιάμεσου", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔιαγραφήΕνδιάμεσου)
            Me.columnΕκκρεμότητα = New Global.System.Data.DataColumn("Εκκρεμότητα", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκκρεμότητα)
            Me.columnΚωδικόςΑριθμητήΑκυρωτικούGUID = New Global.System.Data.DataColumn("ΚωδικόςΑριθμητήΑκυρωτικούGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςΑριθμητήΑκυρωτικούGUID)
            Me.columnΕκτύπωσηΣεΤαμειακή = New Global.System.Data.DataColumn("ΕκτύπωσηΣεΤαμειακή", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκτύπωσηΣεΤαμειακή)
            Me.columnΠελάτηςΛιανικήςGUID = New Global.System.Data.DataColumn("ΠελάτηςΛιανικήςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠελάτηςΛιανικήςGUID)
            Me.columnΧρησημοποιείΤιμήΛιανικής = New Global.System.Data.DataColumn("ΧρησημοποιείΤιμήΛιανικής", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρησημοποιείΤιμήΛιανικής)
            Me.columnΑρχείοΤαμειακής = New Global.System.Data.DataColumn("ΑρχείοΤαμειακής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑρχείοΤαμειακής)
            Me.columnΦορητόΤερματικόGUID = New Global.System.Data.DataColumn("ΦορητόΤερματικόGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦορητόΤερματικόGUID)
            Me.columnΕίσπραξηGUID = New Global.System.Data.DataColumn("ΕίσπραξηGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕίσπραξηGUID)
            Me.columnΤρόποςΠληρωμήςΓιαΜετρητάGUID = New Global.System.Data.DataColumn("ΤρόποςΠληρωμήςΓιαΜετρητάGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤρόποςΠληρωμήςΓιαΜετρητάGUID)
            Me.columnΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID = New Global.System.Data.DataColumn("ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID)
            Me.columnΑΠΧ_GUID = New Global.System.Data.DataColumn("ΑΠΧ_GUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΠΧ_GUID)
            Me.columnΧρήσηΑπόPOS = New Global.System.Data.DataColumn("ΧρήσηΑπόPOS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΑπόPOS)
            Me.columnΣυστήματος = New Global.System.Data.DataColumn("Συστήματος", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυστήματος)
            Me.columnΥπολογισμόςΑπόΤελικήΑξίαΓραμμής = New Global.System.Data.DataColumn("ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΥπολογισμόςΑπόΤελικήΑξίαΓραμμής)
            Me.columnΧρήσηΑπόPDAWiFi = New Global.System.Data.DataColumn("ΧρήσηΑπόPDAWiFi", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΑπόPDAWiFi)
            Me.columnΗμερολόγιοΛογιστικής = New Global.System.Data.DataColumn("ΗμερολόγιοΛογιστικής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερολόγιοΛογιστικής)
            Me.columnΛογαριασμόςΤαμείου = New Global.System.Data.DataColumn("ΛογαριασμόςΤαμείου", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΛογαριασμόςΤαμείου)
            Me.columnΜοντέλοΣύνδεσηςΓΛGUID = New Global.System.Data.DataColumn("ΜοντέλοΣύνδεσηςΓΛGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜοντέλοΣύνδεσηςΓΛGUID)
            Me.columnΣύνδεσηΜεΛογιστική = New Global.System.Data.DataColumn("ΣύνδεσηΜεΛογιστική", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣύνδεσηΜεΛογιστική)
            Me.columnΕνεργοποίησηMarkup = New Global.System.Data.DataColumn("ΕνεργοποίησηMarkup", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕνεργοποίησηMarkup)
            Me.columnΑποστολήSN = New Global.System.Data.DataColumn("ΑποστολήSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποστολήSN)
            Me.columnΠαραλαβήSN = New Global.System.Data.DataColumn("ΠαραλαβήSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραλαβήSN)
            Me.columnΕνδοδιακίνησηSN = New Global.System.Data.DataColumn("ΕνδοδιακίνησηSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕνδοδιακίνησηSN)
            Me.columnΑναλώσειςSN = New Global.System.Data.DataColumn("ΑναλώσειςSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑναλώσειςSN)
            Me.columnΔαπάνεςSN = New Global.System.Data.DataColumn("ΔαπάνεςSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔαπάνεςSN)
            Me.columnΚΕΠΥΟ = New Global.System.Data.DataColumn("ΚΕΠΥΟ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚΕΠΥΟ)
            Me.columnΠαραστατικό2GUID = New Global.System.Data.DataColumn("Παραστατικό2GUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικό2GUID)
            Me.columnΧρήσηΓιαΦορτωτικές = New Global.System.Data.DataColumn("ΧρήσηΓιαΦορτωτικές", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΓιαΦορτωτικές)
            Me.columnΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις = New Global.System.Data.DataColumn("ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις)
            Me.columnΧρήσηΓιαΣυνεργείοΑυτοκινήτων = New Global.System.Data.DataColumn("ΧρήσηΓιαΣυνεργείοΑυτοκινήτων", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΓιαΣυνεργείοΑυτοκινήτων)
            Me.columnΑυτοκίνητο = New Global.System.Data.DataColumn("Αυτοκίνητο", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑυτοκίνητο)
            Me.columnΧρήσηΓιαΗμερολόγιοΜεταφοράς = New Global.System.Data.DataColumn("ΧρήσηΓιαΗμερολόγιοΜεταφοράς", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΓιαΗμερολόγιοΜεταφοράς)
            Me.columnΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής = New Global.System.Data.DataColumn("ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής)
            Me.columnΑφοράΕκπτωση = New Global.System.Data.DataColumn("ΑφοράΕκπτωση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑφοράΕκπτωση)
            Me.columnΣεΠαραστατικόΕσωτερικήςΔιακίνησης = New Global.System.Data.DataColumn("ΣεΠαραστατικόΕσωτερικήςΔιακίνησης", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣεΠαραστατικόΕσωτερικήςΔιακίνησης)
            Me.columnΣυνδεδεμένοςΚωδΠαραστGUID = New Global.System.Data.DataColumn("ΣυνδεδεμένοςΚωδΠαραστGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυνδεδεμένοςΚωδΠαραστGUID)
            Me.columnΠεριορισμόςΕιδώνΛογΟμάδων = New Global.System.Data.DataColumn("ΠεριορισμόςΕιδώνΛογΟμάδων", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριορισμόςΕιδώνΛογΟμάδων)
            Me.columnΚατηγορίαΣυναλλασσομένων = New Global.System.Data.DataColumn("ΚατηγορίαΣυναλλασσομένων", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚατηγορίαΣυναλλασσομένων)
            Me.columnΑποκλειστικόςΥπολογιστήςΠουΤυπώνει = New Global.System.Data.DataColumn("ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποκλειστικόςΥπολογιστήςΠουΤυπώνει)
            Me.columnΚείμενο1 = New Global.System.Data.DataColumn("Κείμενο1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο1)
            Me.columnΚείμενο2 = New Global.System.Data.DataColumn("Κείμενο2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο2)
            Me.columnΚείμενο3 = New Global.System.Data.DataColumn("Κείμενο3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο3)
            Me.columnΚείμενο4 = New Global.System.Data.DataColumn("Κείμενο4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο4)
            Me.columnΚείμενο5 = New Global.System.Data.DataColumn("Κείμενο5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο5)
            Me.columnΔημιουργείΕξόφληση = New Global.System.Data.DataColumn("ΔημιουργείΕξόφληση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔημιουργείΕξόφληση)
            Me.columnΓΓΠΣΚωδικός = New Global.System.Data.DataColumn("ΓΓΠΣΚωδικός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΓΓΠΣΚωδικός)
            Me.columnΓΓΠΣΣειράΘεώρησης = New Global.System.Data.DataColumn("ΓΓΠΣΣειράΘεώρησης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΓΓΠΣΣειράΘεώρησης)
            Me.columnΠεριγραφήΠαραστατικού = New Global.System.Data.DataColumn("ΠεριγραφήΠαραστατικού", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφήΠαραστατικού)
            Me.columnΣυντελεστήςΕσόδωνΕξόδων = New Global.System.Data.DataColumn("ΣυντελεστήςΕσόδωνΕξόδων", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυντελεστήςΕσόδωνΕξόδων)
            Me.columnΓιαΠαραλαβήΑπόInternet = New Global.System.Data.DataColumn("ΓιαΠαραλαβήΑπόInternet", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΓιαΠαραλαβήΑπόInternet)
            Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού = New Global.System.Data.DataColumn("ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού)
            Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής = New Global.System.Data.DataColumn("ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής)
            Me.columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις = New Global.System.Data.DataColumn("ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις)
            Me.columnΤύποςΣυναλλαγής = New Global.System.Data.DataColumn("ΤύποςΣυναλλαγής", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤύποςΣυναλλαγής)
            Me.columnΣΝΤαμειακήςΜηχανής = New Global.System.Data.DataColumn("ΣΝΤαμειακήςΜηχανής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣΝΤαμειακήςΜηχανής)
            Me.columnΠαραγωγήςΠαραλαβή = New Global.System.Data.DataColumn("ΠαραγωγήςΠαραλαβή", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραγωγήςΠαραλαβή)
            Me.columnΠαραγωγήςΑνάλωση = New Global.System.Data.DataColumn("ΠαραγωγήςΑνάλωση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραγωγήςΑνάλωση)
            Me.columnΠαραγωγήςΑνάλωση2 = New Global.System.Data.DataColumn("ΠαραγωγήςΑνάλωση2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραγωγήςΑνάλωση2)
            Me.columnΠαραγωγήςΠαραγωγή = New Global.System.Data.DataColumn("ΠαραγωγήςΠαραγωγή", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραγωγήςΠαραγωγή)
            Me.columnΜηΤιμολογημένα = New Global.System.Data.DataColumn("ΜηΤιμολογημένα", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜηΤιμολογημένα)
            Me.columnΑνεκτέλεστεςΠαραγγελίες = New Global.System.Data.DataColumn("ΑνεκτέλεστεςΠαραγγελίες", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑνεκτέλεστεςΠαραγγελίες)
            Me.columnΥποχρεωτικήΕμφάνισηΤρΠληρωμής = New Global.System.Data.DataColumn("ΥποχρεωτικήΕμφάνισηΤρΠληρωμής", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΥποχρεωτικήΕμφάνισηΤρΠληρωμής)
            Me.columnΧρήσηΣΔΑ = New Global.System.Data.DataColumn("ΧρήσηΣΔΑ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΣΔΑ)
            Me.columnΧρήσηΣΔΕ = New Global.System.Data.DataColumn("ΧρήσηΣΔΕ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΣΔΕ)
            Me.columnΠροειδοποίησηΓιαΊδιώτης = New Global.System.Data.DataColumn("ΠροειδοποίησηΓιαΊδιώτης", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠροειδοποίησηΓιαΊδιώτης)
            Me.columnΠρόσημοΠόντων = New Global.System.Data.DataColumn("ΠρόσημοΠόντων", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠρόσημοΠόντων)
            Me.columnΜηΤιμολογημένα1 = New Global.System.Data.DataColumn("ΜηΤιμολογημένα1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜηΤιμολογημένα1)
            Me.columnΑνεκτέλεστεςΠαραγγελίες1 = New Global.System.Data.DataColumn("ΑνεκτέλεστεςΠαραγγελίες1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑνεκτέλεστεςΠαραγγελίες1)
            Me.columnΧρΛογαριασμόςGUID = New Global.System.Data.DataColumn("ΧρΛογαριασμόςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρΛογαριασμόςGUID)
            Me.columnΦόρμαΧρηματοοικονομικών = New Global.System.Data.DataColumn("ΦόρμαΧρηματοοικονομικών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦόρμαΧρηματοοικονομικών)
            Me.columnΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής = New Global.System.Data.DataColumn("ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής)
            Me.columnΧρήματαΚαταστάσεις = New Global.System.Data.DataColumn("ΧρήματαΚαταστάσεις", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήματαΚαταστάσεις)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΠαραστατικάΠαράμετροιRow() As ΠαραστατικάΠαράμετροιRow
            Return CType(Me.NewRow,ΠαραστατικάΠαράμετροιRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΠαραστατικάΠαράμετροιRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΠαραστατικάΠαράμετροιRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΠαραστατικάΠαράμετροιRowChanged(Me, New ΠαραστατικάΠαράμετροιRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΠαραστατικάΠαράμετροιRowChanging(Me, New ΠαραστατικάΠαράμετροιRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΠαραστατικάΠαράμετροιRowDeleted(Me, New ΠαραστατικάΠαράμετροιRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΠαραστατικάΠαράμετροιRowDeleting(Me, New ΠαραστατικάΠαράμετροιRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιRow), e.Action))
        End Sub

        Public Sub RemoveΠαραστατικάΠαράμετροιRow(ByVal row As ΠαραστατικάΠαράμετροιRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΠαραστατικάΠαράμετροιRow
        Inherits Global.System.Data.DataRow

        Private tableΠαραστατικάΠαράμετροι As ΠαραστατικάΠαράμετροιDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΠαραστατικάΠαράμετροι = CType(Me.Table,ΠαραστατικάΠαράμετροιDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.idColumn) = value
            End Set
        End Property

        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Property ΕναλΠεριγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕναλΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕναλΠεριγραφή' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕναλΠεριγραφήColumn) = value
            End Set
        End Property

        Public Property ΑυτόματηΑρίθμηση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑυτόματηΑρίθμησηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑυτόματηΑρίθμηση' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑυτόματηΑρίθμησηColumn) = value
            End Set
        End Property

        Public Property ΚωδικόςΑριθμητήGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςΑριθμητήGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήGUIDColumn) = value
            End Set
        End Property

        Public Property Ανενεργό() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑνενεργόColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ανενεργό' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑνενεργόColumn) = value
            End Set
        End Property

        Public Property ΥποκατάστημαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΥποκατάστημαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΥποκατάστημαGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΥποκατάστημαGUIDColumn) = value
            End Set
        End Property

        Public Property Εκτύπωση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εκτύπωση' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηColumn) = value
            End Set
        End Property

        Public Property ΦόρμαΕκτύπωσης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΦόρμαΕκτύπωσης' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσηςColumn) = value
            End Set
        End Property

        Public Property Εκτυπωτής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτυπωτήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εκτυπωτής' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτυπωτήςColumn) = value
            End Set
        End Property

        Public Property Αντίγραφα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑντίγραφαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αντίγραφα' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑντίγραφαColumn) = value
            End Set
        End Property

        Public Property ΟμάδαΠαραστατικώνGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΟμάδαΠαραστατικώνGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUIDColumn) = value
            End Set
        End Property

        Public Property ΕπιρεάζειGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕπιρεάζειGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕπιρεάζειGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕπιρεάζειGUIDColumn) = value
            End Set
        End Property

        Public Property ΣκοπόςΔιακίνησης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΣκοπόςΔιακίνησηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣκοπόςΔιακίνησης' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΣκοπόςΔιακίνησηςColumn) = value
            End Set
        End Property

        Public Property ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητεςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητεςColumn) = value
            End Set
        End Property

        Public Property ΔιαγραφήΕνδιάμεσου() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΔιαγραφήΕνδιάμεσουColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔιαγραφήΕνδιάμεσου' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΔιαγραφήΕνδιάμεσουColumn) = value
            End Set
        End Property

        Public Property Εκκρεμότητα() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕκκρεμότηταColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εκκρεμότητα' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕκκρεμότηταColumn) = value
            End Set
        End Property

        Public Property ΚωδικόςΑριθμητήΑκυρωτικούGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήΑκυρωτικούGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςΑριθμητήΑκυρωτικούGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήΑκυρωτικούGUIDColumn) = value
            End Set
        End Property

        Public Property ΕκτύπωσηΣεΤαμειακή() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηΣεΤαμειακήColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕκτύπωσηΣεΤαμειακή' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηΣεΤαμειακήColumn) = value
            End Set
        End Property

        Public Property ΠελάτηςΛιανικήςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠελάτηςΛιανικήςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠελάτηςΛιανικήςGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠελάτηςΛιανικήςGUIDColumn) = value
            End Set
        End Property

        Public Property ΧρησημοποιείΤιμήΛιανικής() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρησημοποιείΤιμήΛιανικήςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρησημοποιείΤιμήΛιανικής' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρησημοποιείΤιμήΛιανικήςColumn) = value
            End Set
        End Property

        Public Property ΑρχείοΤαμειακής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑρχείοΤαμειακήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑρχείοΤαμειακής' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑρχείοΤαμειακήςColumn) = value
            End Set
        End Property

        Public Property ΦορητόΤερματικόGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΦορητόΤερματικόGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΦορητόΤερματικόGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΦορητόΤερματικόGUIDColumn) = value
            End Set
        End Property

        Public Property ΕίσπραξηGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕίσπραξηGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕίσπραξηGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕίσπραξηGUIDColumn) = value
            End Set
        End Property

        Public Property ΤρόποςΠληρωμήςΓιαΜετρητάGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΜετρητάGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤρόποςΠληρωμήςΓιαΜετρητάGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΜετρητάGUIDColumn) = value
            End Set
        End Property

        Public Property ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUIDColumn) = value
            End Set
        End Property

        Public Property ΑΠΧ_GUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑΠΧ_GUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΠΧ_GUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑΠΧ_GUIDColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΑπόPOS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΑπόPOSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΑπόPOS' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΑπόPOSColumn) = value
            End Set
        End Property

        Public Property Συστήματος() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΣυστήματοςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συστήματος' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΣυστήματοςColumn) = value
            End Set
        End Property

        Public Property ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΥπολογισμόςΑπόΤελικήΑξίαΓραμμήςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΥπολογισμόςΑπόΤελικήΑξίαΓραμμήςColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΑπόPDAWiFi() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΑπόPDAWiFiColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΑπόPDAWiFi' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΑπόPDAWiFiColumn) = value
            End Set
        End Property

        Public Property ΗμερολόγιοΛογιστικής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΗμερολόγιοΛογιστικήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερολόγιοΛογιστικής' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΗμερολόγιοΛογιστικήςColumn) = value
            End Set
        End Property

        Public Property ΛογαριασμόςΤαμείου() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΛογαριασμόςΤαμείουColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛογαριασμόςΤαμείου' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΛογαριασμόςΤαμείουColumn) = value
            End Set
        End Property

        Public Property ΜοντέλοΣύνδεσηςΓΛGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΜοντέλοΣύνδεσηςΓΛGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜοντέλοΣύνδεσηςΓΛGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΜοντέλοΣύνδεσηςΓΛGUIDColumn) = value
            End Set
        End Property

        Public Property ΣύνδεσηΜεΛογιστική() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΣύνδεσηΜεΛογιστικήColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣύνδεσηΜεΛογιστική' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΣύνδεσηΜεΛογιστικήColumn) = value
            End Set
        End Property

        Public Property ΕνεργοποίησηMarkup() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕνεργοποίησηMarkupColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕνεργοποίησηMarkup' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕνεργοποίησηMarkupColumn) = value
            End Set
        End Property

        Public Property ΑποστολήSN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑποστολήSNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποστολήSN' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑποστολήSNColumn) = value
            End Set
        End Property

        Public Property ΠαραλαβήSN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραλαβήSNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραλαβήSN' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραλαβήSNColumn) = value
            End Set
        End Property

        Public Property ΕνδοδιακίνησηSN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕνδοδιακίνησηSNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕνδοδιακίνησηSN' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕνδοδιακίνησηSNColumn) = value
            End Set
        End Property

        Public Property ΑναλώσειςSN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑναλώσειςSNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑναλώσειςSN' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑναλώσειςSNColumn) = value
            End Set
        End Property

        Public Property ΔαπάνεςSN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΔαπάνεςSNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔαπάνεςSN' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΔαπάνεςSNColumn) = value
            End Set
        End Property

        Public Property ΚΕΠΥΟ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΚΕΠΥΟColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚΕΠΥΟ' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΚΕΠΥΟColumn) = value
            End Set
        End Property

        Public Property Παραστατικό2GUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.Παραστατικό2GUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Παραστατικό2GUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.Παραστατικό2GUIDColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΓιαΦορτωτικές() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΦορτωτικέςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΓιαΦορτωτικές' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΦορτωτικέςColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβιςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβιςColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΓιαΣυνεργείοΑυτοκινήτων() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΣυνεργείοΑυτοκινήτωνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΓιαΣυνεργείοΑυτοκινήτων' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΣυνεργείοΑυτοκινήτωνColumn) = value
            End Set
        End Property

        Public Property Αυτοκίνητο() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑυτοκίνητοColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αυτοκίνητο' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑυτοκίνητοColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΓιαΗμερολόγιοΜεταφοράς() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΗμερολόγιοΜεταφοράςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΓιαΗμερολόγιοΜεταφοράς' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΗμερολόγιοΜεταφοράςColumn) = value
            End Set
        End Property

        Public Property ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμήςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμήςColumn) = value
            End Set
        End Property

        Public Property ΑφοράΕκπτωση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑφοράΕκπτωσηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑφοράΕκπτωση' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑφοράΕκπτωσηColumn) = value
            End Set
        End Property

        Public Property ΣεΠαραστατικόΕσωτερικήςΔιακίνησης() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΣεΠαραστατικόΕσωτερικήςΔιακίνησηςColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣεΠαραστατικόΕσωτερικήςΔιακίνησης' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΣεΠαραστατικόΕσωτερικήςΔιακίνησηςColumn) = value
            End Set
        End Property

        Public Property ΣυνδεδεμένοςΚωδΠαραστGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΣυνδεδεμένοςΚωδΠαραστGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυνδεδεμένοςΚωδΠαραστGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΣυνδεδεμένοςΚωδΠαραστGUIDColumn) = value
            End Set
        End Property

        Public Property ΠεριορισμόςΕιδώνΛογΟμάδων() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριορισμόςΕιδώνΛογΟμάδωνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριορισμόςΕιδώνΛογΟμάδων' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριορισμόςΕιδώνΛογΟμάδωνColumn) = value
            End Set
        End Property

        Public Property ΚατηγορίαΣυναλλασσομένων() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΚατηγορίαΣυναλλασσομένωνColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚατηγορίαΣυναλλασσομένων' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΚατηγορίαΣυναλλασσομένωνColumn) = value
            End Set
        End Property

        Public Property ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑποκλειστικόςΥπολογιστήςΠουΤυπώνειColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑποκλειστικόςΥπολογιστήςΠουΤυπώνειColumn) = value
            End Set
        End Property

        Public Property Κείμενο1() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο1' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο1Column) = value
            End Set
        End Property

        Public Property Κείμενο2() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο2' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο2Column) = value
            End Set
        End Property

        Public Property Κείμενο3() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο3' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο3Column) = value
            End Set
        End Property

        Public Property Κείμενο4() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο4' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο4Column) = value
            End Set
        End Property

        Public Property Κείμενο5() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο5' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο5Column) = value
            End Set
        End Property

        Public Property ΔημιουργείΕξόφληση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΔημιουργείΕξόφλησηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔημιουργείΕξόφληση' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΔημιουργείΕξόφλησηColumn) = value
            End Set
        End Property

        Public Property ΓΓΠΣΚωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΓΓΠΣΚωδικός' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΚωδικόςColumn) = value
            End Set
        End Property

        Public Property ΓΓΠΣΣειράΘεώρησης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΓΓΠΣΣειράΘεώρησης' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησηςColumn) = value
            End Set
        End Property

        Public Property ΠεριγραφήΠαραστατικού() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήΠαραστατικούColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΠαραστατικού' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήΠαραστατικούColumn) = value
            End Set
        End Property

        Public Property ΣυντελεστήςΕσόδωνΕξόδων() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΣυντελεστήςΕσόδωνΕξόδωνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυντελεστήςΕσόδωνΕξόδων' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΣυντελεστήςΕσόδωνΕξόδωνColumn) = value
            End Set
        End Property

        Public Property ΓιαΠαραλαβήΑπόInternet() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΓιαΠαραλαβήΑπόInternetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΓιαΠαραλαβήΑπόInternet' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΓιαΠαραλαβήΑπόInternetColumn) = value
            End Set
        End Property

        Public Property ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικούColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικούColumn) = value
            End Set
        End Property

        Public Property ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφήςColumn) = value
            End Set
        End Property

        Public Property ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn) = value
            End Set
        End Property

        Public Property ΤύποςΣυναλλαγής() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΤύποςΣυναλλαγήςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤύποςΣυναλλαγής' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΤύποςΣυναλλαγήςColumn) = value
            End Set
        End Property

        Public Property ΣΝΤαμειακήςΜηχανής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΣΝΤαμειακήςΜηχανήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣΝΤαμειακήςΜηχανής' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΣΝΤαμειακήςΜηχανήςColumn) = value
            End Set
        End Property

        Public Property ΠαραγωγήςΠαραλαβή() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραλαβήColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραγωγήςΠαραλαβή' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραλαβήColumn) = value
            End Set
        End Property

        Public Property ΠαραγωγήςΑνάλωση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωσηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραγωγήςΑνάλωση' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωσηColumn) = value
            End Set
        End Property

        Public Property ΠαραγωγήςΑνάλωση2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωση2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραγωγήςΑνάλωση2' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωση2Column) = value
            End Set
        End Property

        Public Property ΠαραγωγήςΠαραγωγή() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραγωγήColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραγωγήςΠαραγωγή' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραγωγήColumn) = value
            End Set
        End Property

        Public Property ΜηΤιμολογημένα() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΜηΤιμολογημέναColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜηΤιμολογημένα' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΜηΤιμολογημέναColumn) = value
            End Set
        End Property

        Public Property ΑνεκτέλεστεςΠαραγγελίες() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίεςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑνεκτέλεστεςΠαραγγελίες' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίεςColumn) = value
            End Set
        End Property

        Public Property ΥποχρεωτικήΕμφάνισηΤρΠληρωμής() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΥποχρεωτικήΕμφάνισηΤρΠληρωμήςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΥποχρεωτικήΕμφάνισηΤρΠληρωμής' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΥποχρεωτικήΕμφάνισηΤρΠληρωμήςColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΣΔΑ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΣΔΑColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΣΔΑ' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΣΔΑColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΣΔΕ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΣΔΕColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΣΔΕ' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΣΔΕColumn) = value
            End Set
        End Property

        Public Property ΠροειδοποίησηΓιαΊδιώτης() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠροειδοποίησηΓιαΊδιώτηςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠροειδοποίησηΓιαΊδιώτης' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠροειδοποίησηΓιαΊδιώτηςColumn) = value
            End Set
        End Property

        Public Property ΠρόσημοΠόντων() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠρόσημοΠόντωνColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠρόσημοΠόντων' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠρόσημοΠόντωνColumn) = value
            End Set
        End Property

        Public Property ΜηΤιμολογημένα1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΜηΤιμολογημένα1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜηΤιμολογημένα1' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΜηΤιμολογημένα1Column) = value
            End Set
        End Property

        Public Property ΑνεκτέλεστεςΠαραγγελίες1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίες1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑνεκτέλεστεςΠαραγγελίες1' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίες1Column) = value
            End Set
        End Property

        Public Property ΧρΛογαριασμόςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρΛογαριασμόςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρΛογαριασμόςGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρΛογαριασμόςGUIDColumn) = value
            End Set
        End Property

        Public Property ΦόρμαΧρηματοοικονομικών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΧρηματοοικονομικώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΦόρμαΧρηματοοικονομικών' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΧρηματοοικονομικώνColumn) = value
            End Set
        End Property

        Public Property ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικής' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικήςColumn) = value
            End Set
        End Property

        Public Property ΧρήματαΚαταστάσεις() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήματαΚαταστάσειςColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήματαΚαταστάσεις' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήματαΚαταστάσειςColumn) = value
            End Set
        End Property

        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςColumn)
        End Function

        Public Sub SetΚωδικόςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕναλΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕναλΠεριγραφήColumn)
        End Function

        Public Sub SetΕναλΠεριγραφήNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕναλΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑυτόματηΑρίθμησηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑυτόματηΑρίθμησηColumn)
        End Function

        Public Sub SetΑυτόματηΑρίθμησηNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑυτόματηΑρίθμησηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςΑριθμητήGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήGUIDColumn)
        End Function

        Public Sub SetΚωδικόςΑριθμητήGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑνενεργόNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑνενεργόColumn)
        End Function

        Public Sub SetΑνενεργόNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑνενεργόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΥποκατάστημαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΥποκατάστημαGUIDColumn)
        End Function

        Public Sub SetΥποκατάστημαGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΥποκατάστημαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕκτύπωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηColumn)
        End Function

        Public Sub SetΕκτύπωσηNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΦόρμαΕκτύπωσηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσηςColumn)
        End Function

        Public Sub SetΦόρμαΕκτύπωσηςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕκτυπωτήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕκτυπωτήςColumn)
        End Function

        Public Sub SetΕκτυπωτήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτυπωτήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑντίγραφαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑντίγραφαColumn)
        End Function

        Public Sub SetΑντίγραφαNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑντίγραφαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΟμάδαΠαραστατικώνGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUIDColumn)
        End Function

        Public Sub SetΟμάδαΠαραστατικώνGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπιρεάζειGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕπιρεάζειGUIDColumn)
        End Function

        Public Sub SetΕπιρεάζειGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕπιρεάζειGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣκοπόςΔιακίνησηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣκοπόςΔιακίνησηςColumn)
        End Function

        Public Sub SetΣκοπόςΔιακίνησηςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣκοπόςΔιακίνησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητεςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητεςColumn)
        End Function

        Public Sub SetΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητεςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητεςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιαγραφήΕνδιάμεσουNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΔιαγραφήΕνδιάμεσουColumn)
        End Function

        Public Sub SetΔιαγραφήΕνδιάμεσουNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΔιαγραφήΕνδιάμεσουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕκκρεμότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕκκρεμότηταColumn)
        End Function

        Public Sub SetΕκκρεμότηταNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕκκρεμότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςΑριθμητήΑκυρωτικούGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήΑκυρωτικούGUIDColumn)
        End Function

        Public Sub SetΚωδικόςΑριθμητήΑκυρωτικούGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήΑκυρωτικούGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕκτύπωσηΣεΤαμειακήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηΣεΤαμειακήColumn)
        End Function

        Public Sub SetΕκτύπωσηΣεΤαμειακήNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηΣεΤαμειακήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠελάτηςΛιανικήςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠελάτηςΛιανικήςGUIDColumn)
        End Function

        Public Sub SetΠελάτηςΛιανικήςGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠελάτηςΛιανικήςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρησημοποιείΤιμήΛιανικήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρησημοποιείΤιμήΛιανικήςColumn)
        End Function

        Public Sub SetΧρησημοποιείΤιμήΛιανικήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρησημοποιείΤιμήΛιανικήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑρχείοΤαμειακήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑρχείοΤαμειακήςColumn)
        End Function

        Public Sub SetΑρχείοΤαμειακήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑρχείοΤαμειακήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΦορητόΤερματικόGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΦορητόΤερματικόGUIDColumn)
        End Function

        Public Sub SetΦορητόΤερματικόGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΦορητόΤερματικόGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕίσπραξηGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕίσπραξηGUIDColumn)
        End Function

        Public Sub SetΕίσπραξηGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕίσπραξηGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤρόποςΠληρωμήςΓιαΜετρητάGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΜετρητάGUIDColumn)
        End Function

        Public Sub SetΤρόποςΠληρωμήςΓιαΜετρητάGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΜετρητάGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUIDColumn)
        End Function

        Public Sub SetΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΠΧ_GUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑΠΧ_GUIDColumn)
        End Function

        Public Sub SetΑΠΧ_GUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑΠΧ_GUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΑπόPOSNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΑπόPOSColumn)
        End Function

        Public Sub SetΧρήσηΑπόPOSNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΑπόPOSColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυστήματοςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣυστήματοςColumn)
        End Function

        Public Sub SetΣυστήματοςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣυστήματοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΥπολογισμόςΑπόΤελικήΑξίαΓραμμήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΥπολογισμόςΑπόΤελικήΑξίαΓραμμήςColumn)
        End Function

        Public Sub SetΥπολογισμόςΑπόΤελικήΑξίαΓραμμήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΥπολογισμόςΑπόΤελικήΑξίαΓραμμήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΑπόPDAWiFiNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΑπόPDAWiFiColumn)
        End Function

        Public Sub SetΧρήσηΑπόPDAWiFiNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΑπόPDAWiFiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερολόγιοΛογιστικήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΗμερολόγιοΛογιστικήςColumn)
        End Function

        Public Sub SetΗμερολόγιοΛογιστικήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΗμερολόγιοΛογιστικήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΛογαριασμόςΤαμείουNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΛογαριασμόςΤαμείουColumn)
        End Function

        Public Sub SetΛογαριασμόςΤαμείουNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΛογαριασμόςΤαμείουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜοντέλοΣύνδεσηςΓΛGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΜοντέλοΣύνδεσηςΓΛGUIDColumn)
        End Function

        Public Sub SetΜοντέλοΣύνδεσηςΓΛGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΜοντέλοΣύνδεσηςΓΛGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣύνδεσηΜεΛογιστικήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣύνδεσηΜεΛογιστικήColumn)
        End Function

        Public Sub SetΣύνδεσηΜεΛογιστικήNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣύνδεσηΜεΛογιστικήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕνεργοποίησηMarkupNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕνεργοποίησηMarkupColumn)
        End Function

        Public Sub SetΕνεργοποίησηMarkupNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕνεργοποίησηMarkupColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποστολήSNNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑποστολήSNColumn)
        End Function

        Public Sub SetΑποστολήSNNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑποστολήSNColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραλαβήSNNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠαραλαβήSNColumn)
        End Function

        Public Sub SetΠαραλαβήSNNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραλαβήSNColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕνδοδιακίνησηSNNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕνδοδιακίνησηSNColumn)
        End Function

        Public Sub SetΕνδοδιακίνησηSNNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕνδοδιακίνησηSNColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑναλώσειςSNNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑναλώσειςSNColumn)
        End Function

        Public Sub SetΑναλώσειςSNNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑναλώσειςSNColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔαπάνεςSNNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΔαπάνεςSNColumn)
        End Function

        Public Sub SetΔαπάνεςSNNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΔαπάνεςSNColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚΕΠΥΟNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΚΕΠΥΟColumn)
        End Function

        Public Sub SetΚΕΠΥΟNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΚΕΠΥΟColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικό2GUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.Παραστατικό2GUIDColumn)
        End Function

        Public Sub SetΠαραστατικό2GUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.Παραστατικό2GUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΓιαΦορτωτικέςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΦορτωτικέςColumn)
        End Function

        Public Sub SetΧρήσηΓιαΦορτωτικέςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΦορτωτικέςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβιςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβιςColumn)
        End Function

        Public Sub SetΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβιςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβιςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΓιαΣυνεργείοΑυτοκινήτωνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΣυνεργείοΑυτοκινήτωνColumn)
        End Function

        Public Sub SetΧρήσηΓιαΣυνεργείοΑυτοκινήτωνNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΣυνεργείοΑυτοκινήτωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑυτοκίνητοNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑυτοκίνητοColumn)
        End Function

        Public Sub SetΑυτοκίνητοNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑυτοκίνητοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΓιαΗμερολόγιοΜεταφοράςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΗμερολόγιοΜεταφοράςColumn)
        End Function

        Public Sub SetΧρήσηΓιαΗμερολόγιοΜεταφοράςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΗμερολόγιοΜεταφοράςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμήςColumn)
        End Function

        Public Sub SetΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑφοράΕκπτωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑφοράΕκπτωσηColumn)
        End Function

        Public Sub SetΑφοράΕκπτωσηNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑφοράΕκπτωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣεΠαραστατικόΕσωτερικήςΔιακίνησηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣεΠαραστατικόΕσωτερικήςΔιακίνησηςColumn)
        End Function

        Public Sub SetΣεΠαραστατικόΕσωτερικήςΔιακίνησηςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣεΠαραστατικόΕσωτερικήςΔιακίνησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυνδεδεμένοςΚωδΠαραστGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣυνδεδεμένοςΚωδΠαραστGUIDColumn)
        End Function

        Public Sub SetΣυνδεδεμένοςΚωδΠαραστGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣυνδεδεμένοςΚωδΠαραστGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριορισμόςΕιδώνΛογΟμάδωνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠεριορισμόςΕιδώνΛογΟμάδωνColumn)
        End Function

        Public Sub SetΠεριορισμόςΕιδώνΛογΟμάδωνNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριορισμόςΕιδώνΛογΟμάδωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚατηγορίαΣυναλλασσομένωνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΚατηγορίαΣυναλλασσομένωνColumn)
        End Function

        Public Sub SetΚατηγορίαΣυναλλασσομένωνNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΚατηγορίαΣυναλλασσομένωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποκλειστικόςΥπολογιστήςΠουΤυπώνειNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑποκλειστικόςΥπολογιστήςΠουΤυπώνειColumn)
        End Function

        Public Sub SetΑποκλειστικόςΥπολογιστήςΠουΤυπώνειNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑποκλειστικόςΥπολογιστήςΠουΤυπώνειColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.Κείμενο1Column)
        End Function

        Public Sub SetΚείμενο1Null()
            Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο2Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.Κείμενο2Column)
        End Function

        Public Sub SetΚείμενο2Null()
            Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο3Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.Κείμενο3Column)
        End Function

        Public Sub SetΚείμενο3Null()
            Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο4Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.Κείμενο4Column)
        End Function

        Public Sub SetΚείμενο4Null()
            Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο5Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.Κείμενο5Column)
        End Function

        Public Sub SetΚείμενο5Null()
            Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο5Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔημιουργείΕξόφλησηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΔημιουργείΕξόφλησηColumn)
        End Function

        Public Sub SetΔημιουργείΕξόφλησηNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΔημιουργείΕξόφλησηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΓΓΠΣΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΚωδικόςColumn)
        End Function

        Public Sub SetΓΓΠΣΚωδικόςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΓΓΠΣΣειράΘεώρησηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησηςColumn)
        End Function

        Public Sub SetΓΓΠΣΣειράΘεώρησηςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήΠαραστατικούNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήΠαραστατικούColumn)
        End Function

        Public Sub SetΠεριγραφήΠαραστατικούNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήΠαραστατικούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυντελεστήςΕσόδωνΕξόδωνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣυντελεστήςΕσόδωνΕξόδωνColumn)
        End Function

        Public Sub SetΣυντελεστήςΕσόδωνΕξόδωνNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣυντελεστήςΕσόδωνΕξόδωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΓιαΠαραλαβήΑπόInternetNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΓιαΠαραλαβήΑπόInternetColumn)
        End Function

        Public Sub SetΓιαΠαραλαβήΑπόInternetNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΓιαΠαραλαβήΑπόInternetColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικούNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικούColumn)
        End Function

        Public Sub SetΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικούNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφήςColumn)
        End Function

        Public Sub SetΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn)
        End Function

        Public Sub SetΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤύποςΣυναλλαγήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΤύποςΣυναλλαγήςColumn)
        End Function

        Public Sub SetΤύποςΣυναλλαγήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΤύποςΣυναλλαγήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣΝΤαμειακήςΜηχανήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣΝΤαμειακήςΜηχανήςColumn)
        End Function

        Public Sub SetΣΝΤαμειακήςΜηχανήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣΝΤαμειακήςΜηχανήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραγωγήςΠαραλαβήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραλαβήColumn)
        End Function

        Public Sub SetΠαραγωγήςΠαραλαβήNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραλαβήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραγωγήςΑνάλωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωσηColumn)
        End Function

        Public Sub SetΠαραγωγήςΑνάλωσηNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραγωγήςΑνάλωση2Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωση2Column)
        End Function

        Public Sub SetΠαραγωγήςΑνάλωση2Null()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωση2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραγωγήςΠαραγωγήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραγωγήColumn)
        End Function

        Public Sub SetΠαραγωγήςΠαραγωγήNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραγωγήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜηΤιμολογημέναNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΜηΤιμολογημέναColumn)
        End Function

        Public Sub SetΜηΤιμολογημέναNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΜηΤιμολογημέναColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑνεκτέλεστεςΠαραγγελίεςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίεςColumn)
        End Function

        Public Sub SetΑνεκτέλεστεςΠαραγγελίεςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίεςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΥποχρεωτικήΕμφάνισηΤρΠληρωμήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΥποχρεωτικήΕμφάνισηΤρΠληρωμήςColumn)
        End Function

        Public Sub SetΥποχρεωτικήΕμφάνισηΤρΠληρωμήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΥποχρεωτικήΕμφάνισηΤρΠληρωμήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΣΔΑNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΣΔΑColumn)
        End Function

        Public Sub SetΧρήσηΣΔΑNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΣΔΑColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΣΔΕNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΣΔΕColumn)
        End Function

        Public Sub SetΧρήσηΣΔΕNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΣΔΕColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠροειδοποίησηΓιαΊδιώτηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠροειδοποίησηΓιαΊδιώτηςColumn)
        End Function

        Public Sub SetΠροειδοποίησηΓιαΊδιώτηςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠροειδοποίησηΓιαΊδιώτηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠρόσημοΠόντωνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠρόσημοΠόντωνColumn)
        End Function

        Public Sub SetΠρόσημοΠόντωνNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠρόσημοΠόντωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜηΤιμολογημένα1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΜηΤιμολογημένα1Column)
        End Function

        Public Sub SetΜηΤιμολογημένα1Null()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΜηΤιμολογημένα1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑνεκτέλεστεςΠαραγγελίες1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίες1Column)
        End Function

        Public Sub SetΑνεκτέλεστεςΠαραγγελίες1Null()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίες1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρΛογαριασμόςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρΛογαριασμόςGUIDColumn)
        End Function

        Public Sub SetΧρΛογαριασμόςGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρΛογαριασμόςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΦόρμαΧρηματοοικονομικώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΧρηματοοικονομικώνColumn)
        End Function

        Public Sub SetΦόρμαΧρηματοοικονομικώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΧρηματοοικονομικώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικήςColumn)
        End Function

        Public Sub SetΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΕίδουςΕπιβαρύνσεωνΜεταφορικήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήματαΚαταστάσειςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήματαΚαταστάσειςColumn)
        End Function

        Public Sub SetΧρήματαΚαταστάσειςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήματαΚαταστάσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function GetΠαραστατικάΠαράμετροιΛεπτΕκτRows() As ΠαραστατικάΠαράμετροιΛεπτΕκτRow()
            If (Me.Table.ChildRelations("ΠαραστατικάΠαράμετροι_ΠαραστατικάΠαράμετροιΛεπτΕκτ") Is Nothing) Then
                Return New ΠαραστατικάΠαράμετροιΛεπτΕκτRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ΠαραστατικάΠαράμετροι_ΠαραστατικάΠαράμετροιΛεπτΕκτ")),ΠαραστατικάΠαράμετροιΛεπτΕκτRow())
            End If
        End Function
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΠαραστατικάΠαράμετροιRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΠαραστατικάΠαράμετροιRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΠαραστατικάΠαράμετροιRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΠαραστατικάΠαράμετροιRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΠαραστατικάΠαράμετροιΛεπτΕκτRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnLastUpdate As Global.System.Data.DataColumn

        Private columnΠαραστατικάΠαράμετροιGUID As Global.System.Data.DataColumn

        Private columnτίτλοςΑντιγράφου As Global.System.Data.DataColumn

        Private columnΑντίγραφοΛεκτικό As Global.System.Data.DataColumn

        Private columnΦόρμαΕκτύπωσης As Global.System.Data.DataColumn

        Private columnΕκτυπωτής As Global.System.Data.DataColumn

        Private columnΑντίγραφα As Global.System.Data.DataColumn

        Private columnΣειρά As Global.System.Data.DataColumn

        Private columnΣεΕκτυπωτή As Global.System.Data.DataColumn

        Private columnΣεEmail As Global.System.Data.DataColumn

        Private columnΣεPdf As Global.System.Data.DataColumn

        Private columnpdf_Φάκελος As Global.System.Data.DataColumn

        Private columnΠεριγραφήΕντύπου As Global.System.Data.DataColumn

        Private columnΝαΕκτυπωθεί As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΠαραστατικάΠαράμετροιΛεπτΕκτ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property LastUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdate
            End Get
        End Property

        Public ReadOnly Property ΠαραστατικάΠαράμετροιGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικάΠαράμετροιGUID
            End Get
        End Property

        Public ReadOnly Property τίτλοςΑντιγράφουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnτίτλοςΑντιγράφου
            End Get
        End Property

        Public ReadOnly Property ΑντίγραφοΛεκτικόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑντίγραφοΛεκτικό
            End Get
        End Property

        Public ReadOnly Property ΦόρμαΕκτύπωσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΦόρμαΕκτύπωσης
            End Get
        End Property

        Public ReadOnly Property ΕκτυπωτήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκτυπωτής
            End Get
        End Property

        Public ReadOnly Property ΑντίγραφαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑντίγραφα
            End Get
        End Property

        Public ReadOnly Property ΣειράColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣειρά
            End Get
        End Property

        Public ReadOnly Property ΣεΕκτυπωτήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣεΕκτυπωτή
            End Get
        End Property

        Public ReadOnly Property ΣεEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣεEmail
            End Get
        End Property

        Public ReadOnly Property ΣεPdfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣεPdf
            End Get
        End Property

        Public ReadOnly Property pdf_ΦάκελοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpdf_Φάκελος
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήΕντύπουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφήΕντύπου
            End Get
        End Property

        Public ReadOnly Property ΝαΕκτυπωθείColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΝαΕκτυπωθεί
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΠαραστατικάΠαράμετροιΛεπτΕκτRow
            Get
                Return CType(Me.Rows(index),ΠαραστατικάΠαράμετροιΛεπτΕκτRow)
            End Get
        End Property

        Public Event ΠαραστατικάΠαράμετροιΛεπτΕκτRowChanging As ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEventHandler

        Public Event ΠαραστατικάΠαράμετροιΛεπτΕκτRowChanged As ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEventHandler

        Public Event ΠαραστατικάΠαράμετροιΛεπτΕκτRowDeleting As ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEventHandler

        Public Event ΠαραστατικάΠαράμετροιΛεπτΕκτRowDeleted As ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEventHandler

        Public Overloads Sub AddΠαραστατικάΠαράμετροιΛεπτΕκτRow(ByVal row As ΠαραστατικάΠαράμετροιΛεπτΕκτRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΠαραστατικάΠαράμετροιΛεπτΕκτRow(ByVal id As Global.System.Guid, ByVal LastUpdate As Date, ByVal ΠαραστατικάΠαράμετροιGUID As Global.System.Guid, ByVal τίτλοςΑντιγράφου As String, ByVal ΑντίγραφοΛεκτικό As String, ByVal ΦόρμαΕκτύπωσης As String, ByVal Εκτυπωτής As String, ByVal Αντίγραφα As Integer, ByVal Σειρά As Integer, ByVal ΣεΕκτυπωτή As Boolean, ByVal ΣεEmail As Boolean, ByVal ΣεPdf As Boolean, ByVal pdf_Φάκελος As String, ByVal ΠεριγραφήΕντύπου As String, ByVal ΝαΕκτυπωθεί As Boolean) As ΠαραστατικάΠαράμετροιΛεπτΕκτRow
            Dim rowΠαραστατικάΠαράμετροιΛεπτΕκτRow As ΠαραστατικάΠαράμετροιΛεπτΕκτRow = CType(Me.NewRow,ΠαραστατικάΠαράμετροιΛεπτΕκτRow)
            Dim columnValuesArray() As Object = New Object() {id, LastUpdate, ΠαραστατικάΠαράμετροιGUID, τίτλοςΑντιγράφου, ΑντίγραφοΛεκτικό, ΦόρμαΕκτύπωσης, Εκτυπωτής, Αντίγραφα, Σειρά, ΣεΕκτυπωτή, ΣεEmail, ΣεPdf, pdf_Φάκελος, ΠεριγραφήΕντύπου, ΝαΕκτυπωθεί}
            rowΠαραστατικάΠαράμετροιΛεπτΕκτRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΠαραστατικάΠαράμετροιΛεπτΕκτRow)
            Return rowΠαραστατικάΠαράμετροιΛεπτΕκτRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΠαραστατικάΠαράμετροιΛεπτΕκτRow
            Return CType(Me.Rows.Find(New Object() {id}),ΠαραστατικάΠαράμετροιΛεπτΕκτRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable = CType(MyBase.Clone,ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnLastUpdate = MyBase.Columns("LastUpdate")
            Me.columnΠαραστατικάΠαράμετροιGUID = MyBase.Columns("ΠαραστατικάΠαράμετροιGUID")
            Me.columnτίτλοςΑντιγράφου = MyBase.Columns("τίτλοςΑντιγράφου")
            Me.columnΑντίγραφοΛεκτικό = MyBase.Columns("ΑντίγραφοΛεκτικό")
            Me.columnΦόρμαΕκτύπωσης = MyBase.Columns("ΦόρμαΕκτύπωσης")
            Me.columnΕκτυπωτής = MyBase.Columns("Εκτυπωτής")
            Me.columnΑντίγραφα = MyBase.Columns("Αντίγραφα")
            Me.columnΣειρά = MyBase.Columns("Σειρά")
            Me.columnΣεΕκτυπωτή = MyBase.Columns("ΣεΕκτυπωτή")
            Me.columnΣεEmail = MyBase.Columns("ΣεEmail")
            Me.columnΣεPdf = MyBase.Columns("ΣεPdf")
            Me.columnpdf_Φάκελος = MyBase.Columns("pdf_Φάκελος")
            Me.columnΠεριγραφήΕντύπου = MyBase.Columns("ΠεριγραφήΕντύπου")
            Me.columnΝαΕκτυπωθεί = MyBase.Columns("ΝαΕκτυπωθεί")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnLastUpdate = New Global.System.Data.DataColumn("LastUpdate", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdate)
            Me.columnΠαραστατικάΠαράμετροιGUID = New Global.System.Data.DataColumn("ΠαραστατικάΠαράμετροιGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικάΠαράμετροιGUID)
            Me.columnτίτλοςΑντιγράφου = New Global.System.Data.DataColumn("τίτλοςΑντιγράφου", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnτίτλοςΑντιγράφου)
            Me.columnΑντίγραφοΛεκτικό = New Global.System.Data.DataColumn("ΑντίγραφοΛεκτικό", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑντίγραφοΛεκτικό)
            Me.columnΦόρμαΕκτύπωσης = New Global.System.Data.DataColumn("ΦόρμαΕκτύπωσης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦόρμαΕκτύπωσης)
            Me.columnΕκτυπωτής = New Global.System.Data.DataColumn("Εκτυπωτής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκτυπωτής)
            Me.columnΑντίγραφα = New Global.System.Data.DataColumn("Αντίγραφα", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑντίγραφα)
            Me.columnΣειρά = New Global.System.Data.DataColumn("Σειρά", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣειρά)
            Me.columnΣεΕκτυπωτή = New Global.System.Data.DataColumn("ΣεΕκτυπωτή", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣεΕκτυπωτή)
            Me.columnΣεEmail = New Global.System.Data.DataColumn("ΣεEmail", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣεEmail)
            Me.columnΣεPdf = New Global.System.Data.DataColumn("ΣεPdf", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣεPdf)
            Me.columnpdf_Φάκελος = New Global.System.Data.DataColumn("pdf_Φάκελος", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpdf_Φάκελος)
            Me.columnΠεριγραφήΕντύπου = New Global.System.Data.DataColumn("ΠεριγραφήΕντύπου", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφήΕντύπου)
            Me.columnΝαΕκτυπωθεί = New Global.System.Data.DataColumn("ΝαΕκτυπωθεί", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΝαΕκτυπωθεί)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΠαραστατικάΠαράμετροιΛεπτΕκτRow() As ΠαραστατικάΠαράμετροιΛεπτΕκτRow
            Return CType(Me.NewRow,ΠαραστατικάΠαράμετροιΛεπτΕκτRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΠαραστατικάΠαράμετροιΛεπτΕκτRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΠαραστατικάΠαράμετροιΛεπτΕκτRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΠαραστατικάΠαράμετροιΛεπτΕκτRowChanged(Me, New ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιΛεπτΕκτRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΠαραστατικάΠαράμετροιΛεπτΕκτRowChanging(Me, New ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιΛεπτΕκτRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΠαραστατικάΠαράμετροιΛεπτΕκτRowDeleted(Me, New ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιΛεπτΕκτRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΠαραστατικάΠαράμετροιΛεπτΕκτRowDeleting(Me, New ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιΛεπτΕκτRow), e.Action))
        End Sub

        Public Sub RemoveΠαραστατικάΠαράμετροιΛεπτΕκτRow(ByVal row As ΠαραστατικάΠαράμετροιΛεπτΕκτRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΠαραστατικάΠαράμετροιΛεπτΕκτRow
        Inherits Global.System.Data.DataRow

        Private tableΠαραστατικάΠαράμετροιΛεπτΕκτ As ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ = CType(Me.Table,ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.idColumn) = value
            End Set
        End Property

        Public Property LastUpdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.LastUpdateColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdate' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.LastUpdateColumn) = value
            End Set
        End Property

        Public Property ΠαραστατικάΠαράμετροιGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠαραστατικάΠαράμετροιGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικάΠαράμετροιGUID' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠαραστατικάΠαράμετροιGUIDColumn) = value
            End Set
        End Property

        Public Property τίτλοςΑντιγράφου() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.τίτλοςΑντιγράφουColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'τίτλοςΑντιγράφου' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.τίτλοςΑντιγράφουColumn) = value
            End Set
        End Property

        Public Property ΑντίγραφοΛεκτικό() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΑντίγραφοΛεκτικόColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑντίγραφοΛεκτικό' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΑντίγραφοΛεκτικόColumn) = value
            End Set
        End Property

        Public Property ΦόρμαΕκτύπωσης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΦόρμαΕκτύπωσηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΦόρμαΕκτύπωσης' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΦόρμαΕκτύπωσηςColumn) = value
            End Set
        End Property

        Public Property Εκτυπωτής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΕκτυπωτήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εκτυπωτής' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΕκτυπωτήςColumn) = value
            End Set
        End Property

        Public Property Αντίγραφα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΑντίγραφαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αντίγραφα' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΑντίγραφαColumn) = value
            End Set
        End Property

        Public Property Σειρά() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣειράColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Σειρά' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣειράColumn) = value
            End Set
        End Property

        Public Property ΣεΕκτυπωτή() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεΕκτυπωτήColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣεΕκτυπωτή' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεΕκτυπωτήColumn) = value
            End Set
        End Property

        Public Property ΣεEmail() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεEmailColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣεEmail' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεEmailColumn) = value
            End Set
        End Property

        Public Property ΣεPdf() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεPdfColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣεPdf' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεPdfColumn) = value
            End Set
        End Property

        Public Property pdf_Φάκελος() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.pdf_ΦάκελοςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pdf_Φάκελος' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.pdf_ΦάκελοςColumn) = value
            End Set
        End Property

        Public Property ΠεριγραφήΕντύπου() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠεριγραφήΕντύπουColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΕντύπου' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠεριγραφήΕντύπουColumn) = value
            End Set
        End Property

        Public Property ΝαΕκτυπωθεί() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΝαΕκτυπωθείColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΝαΕκτυπωθεί' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΝαΕκτυπωθείColumn) = value
            End Set
        End Property

        Public Property ΠαραστατικάΠαράμετροιRow() As ΠαραστατικάΠαράμετροιRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ΠαραστατικάΠαράμετροι_ΠαραστατικάΠαράμετροιΛεπτΕκτ")),ΠαραστατικάΠαράμετροιRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ΠαραστατικάΠαράμετροι_ΠαραστατικάΠαράμετροιΛεπτΕκτ"))
            End Set
        End Property

        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.LastUpdateColumn)
        End Function

        Public Sub SetLastUpdateNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικάΠαράμετροιGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠαραστατικάΠαράμετροιGUIDColumn)
        End Function

        Public Sub SetΠαραστατικάΠαράμετροιGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠαραστατικάΠαράμετροιGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsτίτλοςΑντιγράφουNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.τίτλοςΑντιγράφουColumn)
        End Function

        Public Sub SetτίτλοςΑντιγράφουNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.τίτλοςΑντιγράφουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑντίγραφοΛεκτικόNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΑντίγραφοΛεκτικόColumn)
        End Function

        Public Sub SetΑντίγραφοΛεκτικόNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΑντίγραφοΛεκτικόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΦόρμαΕκτύπωσηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΦόρμαΕκτύπωσηςColumn)
        End Function

        Public Sub SetΦόρμαΕκτύπωσηςNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΦόρμαΕκτύπωσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕκτυπωτήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΕκτυπωτήςColumn)
        End Function

        Public Sub SetΕκτυπωτήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΕκτυπωτήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑντίγραφαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΑντίγραφαColumn)
        End Function

        Public Sub SetΑντίγραφαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΑντίγραφαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣειράNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣειράColumn)
        End Function

        Public Sub SetΣειράNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣειράColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣεΕκτυπωτήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεΕκτυπωτήColumn)
        End Function

        Public Sub SetΣεΕκτυπωτήNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεΕκτυπωτήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣεEmailNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεEmailColumn)
        End Function

        Public Sub SetΣεEmailNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεEmailColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣεPdfNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεPdfColumn)
        End Function

        Public Sub SetΣεPdfNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεPdfColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Ispdf_ΦάκελοςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.pdf_ΦάκελοςColumn)
        End Function

        Public Sub Setpdf_ΦάκελοςNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.pdf_ΦάκελοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήΕντύπουNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠεριγραφήΕντύπουColumn)
        End Function

        Public Sub SetΠεριγραφήΕντύπουNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠεριγραφήΕντύπουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΝαΕκτυπωθείNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΝαΕκτυπωθείColumn)
        End Function

        Public Sub SetΝαΕκτυπωθείNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΝαΕκτυπωθείColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΠαραστατικάΠαράμετροιΛεπτΕκτRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΠαραστατικάΠαράμετροιΛεπτΕκτRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΠαραστατικάΠαράμετροιΛεπτΕκτRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΠαραστατικάΠαράμετροιΕπιρεάζουνRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΠοσότητα As Global.System.Data.DataColumn

        Private columnΠαραστατικόGUID As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Private columnΑποθήκηςΑγορώνΚαθαρήΑξία As Global.System.Data.DataColumn

        Private columnΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών As Global.System.Data.DataColumn

        Private columnΑποθήκηςΑγορώνΠοσότητα As Global.System.Data.DataColumn

        Private columnΑποθήκηςΑγορώνΠοσότηταΕπιστροφών As Global.System.Data.DataColumn

        Private columnΑποθήκηςΚαθαρήΑξία As Global.System.Data.DataColumn

        Private columnΑποθήκηςΠίστωσηΑξία As Global.System.Data.DataColumn

        Private columnΑποθήκηςΠίστωσηΠοσότητα As Global.System.Data.DataColumn

        Private columnΑποθήκηςΠοσότητα As Global.System.Data.DataColumn

        Private columnΑποθήκηςΠωλήσεωνΚαθαρήΑξία As Global.System.Data.DataColumn

        Private columnΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Global.System.Data.DataColumn

        Private columnΑποθήκηςΠωλήσεωνΠοσότητα As Global.System.Data.DataColumn

        Private columnΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών As Global.System.Data.DataColumn

        Private columnΑποθήκηςΧρέωσηΑξία As Global.System.Data.DataColumn

        Private columnΑποθήκηςΧρέωσηΠοσότητα As Global.System.Data.DataColumn

        Private columnΣυναλλασΑγορώνΚαθαρήΑξία As Global.System.Data.DataColumn

        Private columnΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών As Global.System.Data.DataColumn

        Private columnΣυναλλασΑγορώνΤελικήΑξία As Global.System.Data.DataColumn

        Private columnΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών As Global.System.Data.DataColumn

        Private columnΣυναλλασΠίστωση As Global.System.Data.DataColumn

        Private columnΣυναλλασΠωλήσεωνΚαθαρήΑξία As Global.System.Data.DataColumn

        Private columnΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Global.System.Data.DataColumn

        Private columnΣυναλλασΠωλήσεωνΤελικήΑξία As Global.System.Data.DataColumn

        Private columnΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών As Global.System.Data.DataColumn

        Private columnΣυναλλασΧρέωση As Global.System.Data.DataColumn

        Private columnΣυναλλασΛοιπέςΠιστώσεις As Global.System.Data.DataColumn

        Private columnΣυναλλασΛοιπέςΧρεώσεις As Global.System.Data.DataColumn

        Private columnΕπιρεάζειΚτήσεις As Global.System.Data.DataColumn

        Private columnΕπιρεάζειΑναλώσεις As Global.System.Data.DataColumn

        Private columnΑφοράΕκπτωση As Global.System.Data.DataColumn

        Private columnΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών As Global.System.Data.DataColumn

        Private columnΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΠαραστατικάΠαράμετροιΕπιρεάζουν"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΠαραστατικόGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικόGUID
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφή
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΑγορώνΚαθαρήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΑγορώνΚαθαρήΑξία
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΑγορώνΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΑγορώνΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΑγορώνΠοσότηταΕπιστροφώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΑγορώνΠοσότηταΕπιστροφών
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΚαθαρήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΚαθαρήΑξία
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΠίστωσηΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΠίστωσηΑξία
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΠίστωσηΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΠίστωσηΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΠωλήσεωνΚαθαρήΑξία
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΠωλήσεωνΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΠωλήσεωνΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΧρέωσηΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΧρέωσηΑξία
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΧρέωσηΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΧρέωσηΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΑγορώνΚαθαρήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΑγορώνΚαθαρήΑξία
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΑγορώνΤελικήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΑγορώνΤελικήΑξία
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΠίστωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΠίστωση
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΠωλήσεωνΚαθαρήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΠωλήσεωνΚαθαρήΑξία
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΠωλήσεωνΤελικήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΠωλήσεωνΤελικήΑξία
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΧρέωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΧρέωση
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΛοιπέςΠιστώσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΛοιπέςΠιστώσεις
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΛοιπέςΧρεώσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΛοιπέςΧρεώσεις
            End Get
        End Property

        Public ReadOnly Property ΕπιρεάζειΚτήσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπιρεάζειΚτήσεις
            End Get
        End Property

        Public ReadOnly Property ΕπιρεάζειΑναλώσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπιρεάζειΑναλώσεις
            End Get
        End Property

        Public ReadOnly Property ΑφοράΕκπτωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑφοράΕκπτωση
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow
            Get
                Return CType(Me.Rows(index),ΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
            End Get
        End Property

        Public Event ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChanging As ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEventHandler

        Public Event ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChanged As ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEventHandler

        Public Event ΠαραστατικάΠαράμετροιΕπιρεάζουνRowDeleting As ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEventHandler

        Public Event ΠαραστατικάΠαράμετροιΕπιρεάζουνRowDeleted As ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEventHandler

        Public Overloads Sub AddΠαραστατικάΠαράμετροιΕπιρεάζουνRow(ByVal row As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΠαραστατικάΠαράμετροιΕπιρεάζουνRow(ByVal id As Global.System.Guid, ByVal Ποσότητα As Integer, ByVal ΠαραστατικόGUID As Global.System.Guid, ByVal Περιγραφή As String, ByVal ΑποθήκηςΑγορώνΚαθαρήΑξία As Integer, ByVal ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών As Integer, ByVal ΑποθήκηςΑγορώνΠοσότητα As Integer, ByVal ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών As Integer, ByVal ΑποθήκηςΚαθαρήΑξία As Integer, ByVal ΑποθήκηςΠίστωσηΑξία As Integer, ByVal ΑποθήκηςΠίστωσηΠοσότητα As Integer, ByVal ΑποθήκηςΠοσότητα As Integer, ByVal ΑποθήκηςΠωλήσεωνΚαθαρήΑξία As Integer, ByVal ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Integer, ByVal ΑποθήκηςΠωλήσεωνΠοσότητα As Integer, ByVal ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών As Integer, ByVal ΑποθήκηςΧρέωσηΑξία As Integer, ByVal ΑποθήκηςΧρέωσηΠοσότητα As Integer, ByVal ΣυναλλασΑγορώνΚαθαρήΑξία As Integer, ByVal ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών As Integer, ByVal ΣυναλλασΑγορώνΤελικήΑξία As Integer, ByVal ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών As Integer, ByVal ΣυναλλασΠίστωση As Integer, ByVal ΣυναλλασΠωλήσεωνΚαθαρήΑξία As Integer, ByVal ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Integer, ByVal ΣυναλλασΠωλήσεωνΤελικήΑξία As Integer, ByVal ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών As Integer, ByVal ΣυναλλασΧρέωση As Integer, ByVal ΣυναλλασΛοιπέςΠιστώσεις As Integer, ByVal ΣυναλλασΛοιπέςΧρεώσεις As Integer, ByVal ΕπιρεάζειΚτήσεις As Boolean, ByVal ΕπιρεάζειΑναλώσεις As Boolean, ByVal ΑφοράΕκπτωση As Boolean, ByVal ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών As Integer, ByVal ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών As Integer) As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow
            Dim rowΠαραστατικάΠαράμετροιΕπιρεάζουνRow As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow = CType(Me.NewRow,ΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
            Dim columnValuesArray() As Object = New Object() {id, Ποσότητα, ΠαραστατικόGUID, Περιγραφή, ΑποθήκηςΑγορώνΚαθαρήΑξία, ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών, ΑποθήκηςΑγορώνΠοσότητα, ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών, ΑποθήκηςΚαθαρήΑξία, ΑποθήκηςΠίστωσηΑξία, ΑποθήκηςΠίστωσηΠοσότητα, ΑποθήκηςΠοσότητα, ΑποθήκηςΠωλήσεωνΚαθαρήΑξία, ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών, ΑποθήκηςΠωλήσεωνΠοσότητα, ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών, ΑποθήκηςΧρέωσηΑξία, ΑποθήκηςΧρέωσηΠοσότητα, ΣυναλλασΑγορώνΚαθαρήΑξία, ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών, ΣυναλλασΑγορώνΤελικήΑξία, ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών, ΣυναλλασΠίστωση, ΣυναλλασΠωλήσεωνΚαθαρήΑξία, ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών, ΣυναλλασΠωλήσεωνΤελικήΑξία, ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών, ΣυναλλασΧρέωση, ΣυναλλασΛοιπέςΠιστώσεις, ΣυναλλασΛοιπέςΧρεώσεις, ΕπιρεάζειΚτήσεις, ΕπιρεάζειΑναλώσεις, ΑφοράΕκπτωση, ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών, ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών}
            rowΠαραστατικάΠαράμετροιΕπιρεάζουνRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
            Return rowΠαραστατικάΠαράμετροιΕπιρεάζουνRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow
            Return CType(Me.Rows.Find(New Object() {id}),ΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable = CType(MyBase.Clone,ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΠοσότητα = MyBase.Columns("Ποσότητα")
            Me.columnΠαραστατικόGUID = MyBase.Columns("ΠαραστατικόGUID")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnΑποθήκηςΑγορώνΚαθαρήΑξία = MyBase.Columns("ΑποθήκηςΑγορώνΚαθαρήΑξία")
            Me.columnΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών = MyBase.Columns("ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών")
            Me.columnΑποθήκηςΑγορώνΠοσότητα = MyBase.Columns("ΑποθήκηςΑγορώνΠοσότητα")
            Me.columnΑποθήκηςΑγορώνΠοσότηταΕπιστροφών = MyBase.Columns("ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών")
            Me.columnΑποθήκηςΚαθαρήΑξία = MyBase.Columns("ΑποθήκηςΚαθαρήΑξία")
            Me.columnΑποθήκηςΠίστωσηΑξία = MyBase.Columns("ΑποθήκηςΠίστωσηΑξία")
            Me.columnΑποθήκηςΠίστωσηΠοσότητα = MyBase.Columns("ΑποθήκηςΠίστωσηΠοσότητα")
            Me.columnΑποθήκηςΠοσότητα = MyBase.Columns("ΑποθήκηςΠοσότητα")
            Me.columnΑποθήκηςΠωλήσεωνΚαθαρήΑξία = MyBase.Columns("ΑποθήκηςΠωλήσεωνΚαθαρήΑξία")
            Me.columnΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών = MyBase.Columns("ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών")
            Me.columnΑποθήκηςΠωλήσεωνΠοσότητα = MyBase.Columns("ΑποθήκηςΠωλήσεωνΠοσότητα")
            Me.columnΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών = MyBase.Columns("ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών")
            Me.columnΑποθήκηςΧρέωσηΑξία = MyBase.Columns("ΑποθήκηςΧρέωσηΑξία")
            Me.columnΑποθήκηςΧρέωσηΠοσότητα = MyBase.Columns("ΑποθήκηςΧρέωσηΠοσότητα")
            Me.columnΣυναλλασΑγορώνΚαθαρήΑξία = MyBase.Columns("ΣυναλλασΑγορώνΚαθαρήΑξία")
            Me.columnΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών = MyBase.Columns("ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών")
            Me.columnΣυναλλασΑγορώνΤελικήΑξία = MyBase.Columns("ΣυναλλασΑγορώνΤελικήΑξία")
            Me.columnΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών = MyBase.Columns("ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών")
            Me.columnΣυναλλασΠίστωση = MyBase.Columns("ΣυναλλασΠίστωση")
            Me.columnΣυναλλασΠωλήσεωνΚαθαρήΑξία = MyBase.Columns("ΣυναλλασΠωλήσεωνΚαθαρήΑξία")
            Me.columnΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών = MyBase.Columns("ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών")
            Me.columnΣυναλλασΠωλήσεωνΤελικήΑξία = MyBase.Columns("ΣυναλλασΠωλήσεωνΤελικήΑξία")
            Me.columnΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών = MyBase.Columns("ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών")
            Me.columnΣυναλλασΧρέωση = MyBase.Columns("ΣυναλλασΧρέωση")
            Me.columnΣυναλλασΛοιπέςΠιστώσεις = MyBase.Columns("ΣυναλλασΛοιπέςΠιστώσεις")
            Me.columnΣυναλλασΛοιπέςΧρεώσεις = MyBase.Columns("ΣυναλλασΛοιπέςΧρεώσεις")
            Me.columnΕπιρεάζειΚτήσεις = MyBase.Columns("ΕπιρεάζειΚτήσεις")
            Me.columnΕπιρεάζειΑναλώσεις = MyBase.Columns("ΕπιρεάζειΑναλώσεις")
            Me.columnΑφοράΕκπτωση = MyBase.Columns("ΑφοράΕκπτωση")
            Me.columnΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών = MyBase.Columns("ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών")
            Me.columnΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών = MyBase.Columns("ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠοσότητα = New Global.System.Data.DataColumn("Ποσότητα", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠοσότητα)
            Me.columnΠαραστατικόGUID = New Global.System.Data.DataColumn("ΠαραστατικόGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικόGUID)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.columnΑποθήκηςΑγορώνΚαθαρήΑξία = New Global.System.Data.DataColumn("ΑποθήκηςΑγορώνΚαθαρήΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΑγορώνΚαθαρήΑξία)
            Me.columnΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών = New Global.System.Data.DataColumn("ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών)
            Me.columnΑποθήκηςΑγορώνΠοσότητα = New Global.System.Data.DataColumn("ΑποθήκηςΑγορώνΠοσότητα", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΑγορώνΠοσότητα)
            Me.columnΑποθήκηςΑγορώνΠοσότηταΕπιστροφών = New Global.System.Data.DataColumn("ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΑγορώνΠοσότηταΕπιστροφών)
            Me.columnΑποθήκηςΚαθαρήΑξία = New Global.System.Data.DataColumn("ΑποθήκηςΚαθαρήΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΚαθαρήΑξία)
            Me.columnΑποθήκηςΠίστωσηΑξία = New Global.System.Data.DataColumn("ΑποθήκηςΠίστωσηΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΠίστωσηΑξία)
            Me.columnΑποθήκηςΠίστωσηΠοσότητα = New Global.System.Data.DataColumn("ΑποθήκηςΠίστωσηΠοσότητα", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΠίστωσηΠοσότητα)
            Me.columnΑποθήκηςΠοσότητα = New Global.System.Data.DataColumn("ΑποθήκηςΠοσότητα", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΠοσότητα)
            Me.columnΑποθήκηςΠωλήσεωνΚαθαρήΑξία = New Global.System.Data.DataColumn("ΑποθήκηςΠωλήσεωνΚαθαρήΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΠωλήσεωνΚαθαρήΑξία)
            Me.columnΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών = New Global.System.Data.DataColumn("ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών)
            Me.columnΑποθήκηςΠωλήσεωνΠοσότητα = New Global.System.Data.DataColumn("ΑποθήκηςΠωλήσεωνΠοσότητα", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΠωλήσεωνΠοσότητα)
            Me.columnΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών = New Global.System.Data.DataColumn("ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών)
            Me.columnΑποθήκηςΧρέωσηΑξία = New Global.System.Data.DataColumn("ΑποθήκηςΧρέωσηΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΧρέωσηΑξία)
            Me.columnΑποθήκηςΧρέωσηΠοσότητα = New Global.System.Data.DataColumn("ΑποθήκηςΧρέωσηΠοσότητα", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΧρέωσηΠοσότητα)
            Me.columnΣυναλλασΑγορώνΚαθαρήΑξία = New Global.System.Data.DataColumn("ΣυναλλασΑγορώνΚαθαρήΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΑγορώνΚαθαρήΑξία)
            Me.columnΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών = New Global.System.Data.DataColumn("ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών)
            Me.columnΣυναλλασΑγορώνΤελικήΑξία = New Global.System.Data.DataColumn("ΣυναλλασΑγορώνΤελικήΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΑγορώνΤελικήΑξία)
            Me.columnΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών = New Global.System.Data.DataColumn("ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών)
            Me.columnΣυναλλασΠίστωση = New Global.System.Data.DataColumn("ΣυναλλασΠίστωση", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΠίστωση)
            Me.columnΣυναλλασΠωλήσεωνΚαθαρήΑξία = New Global.System.Data.DataColumn("ΣυναλλασΠωλήσεωνΚαθαρήΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΠωλήσεωνΚαθαρήΑξία)
            Me.columnΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών = New Global.System.Data.DataColumn("ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών)
            Me.columnΣυναλλασΠωλήσεωνΤελικήΑξία = New Global.System.Data.DataColumn("ΣυναλλασΠωλήσεωνΤελικήΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΠωλήσεωνΤελικήΑξία)
            Me.columnΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών = New Global.System.Data.DataColumn("ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών)
            Me.columnΣυναλλασΧρέωση = New Global.System.Data.DataColumn("ΣυναλλασΧρέωση", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΧρέωση)
            Me.columnΣυναλλασΛοιπέςΠιστώσεις = New Global.System.Data.DataColumn("ΣυναλλασΛοιπέςΠιστώσεις", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΛοιπέςΠιστώσεις)
            Me.columnΣυναλλασΛοιπέςΧρεώσεις = New Global.System.Data.DataColumn("ΣυναλλασΛοιπέςΧρεώσεις", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΛοιπέςΧρεώσεις)
            Me.columnΕπιρεάζειΚτήσεις = New Global.System.Data.DataColumn("ΕπιρεάζειΚτήσεις", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπιρεάζειΚτήσεις)
            Me.columnΕπιρεάζειΑναλώσεις = New Global.System.Data.DataColumn("ΕπιρεάζειΑναλώσεις", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπιρεάζειΑναλώσεις)
            Me.columnΑφοράΕκπτωση = New Global.System.Data.DataColumn("ΑφοράΕκπτωση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑφοράΕκπτωση)
            Me.columnΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών = New Global.System.Data.DataColumn("ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών)
            Me.columnΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών = New Global.System.Data.DataColumn("ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΠαραστατικάΠαράμετροιΕπιρεάζουνRow() As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow
            Return CType(Me.NewRow,ΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΠαραστατικάΠαράμετροιΕπιρεάζουνRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChanged(Me, New ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιΕπιρεάζουνRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChanging(Me, New ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιΕπιρεάζουνRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΠαραστατικάΠαράμετροιΕπιρεάζουνRowDeleted(Me, New ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιΕπιρεάζουνRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΠαραστατικάΠαράμετροιΕπιρεάζουνRowDeleting(Me, New ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιΕπιρεάζουνRow), e.Action))
        End Sub

        Public Sub RemoveΠαραστατικάΠαράμετροιΕπιρεάζουνRow(ByVal row As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΠαραστατικάΠαράμετροιΕπιρεάζουνRow
        Inherits Global.System.Data.DataRow

        Private tableΠαραστατικάΠαράμετροιΕπιρεάζουν As ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν = CType(Me.Table,ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.idColumn) = value
            End Set
        End Property

        Public Property Ποσότητα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠοσότηταColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ποσότητα' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠοσότηταColumn) = value
            End Set
        End Property

        Public Property ΠαραστατικόGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠαραστατικόGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικόGUID' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠαραστατικόGUIDColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Property ΑποθήκηςΑγορώνΚαθαρήΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΚαθαρήΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΑγορώνΚαθαρήΑξία' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΚαθαρήΑξίαColumn) = value
            End Set
        End Property

        Public Property ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn) = value
            End Set
        End Property

        Public Property ΑποθήκηςΑγορώνΠοσότητα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΑγορώνΠοσότητα' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταColumn) = value
            End Set
        End Property

        Public Property ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταΕπιστροφώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταΕπιστροφώνColumn) = value
            End Set
        End Property

        Public Property ΑποθήκηςΚαθαρήΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΚαθαρήΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΚαθαρήΑξία' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΚαθαρήΑξίαColumn) = value
            End Set
        End Property

        Public Property ΑποθήκηςΠίστωσηΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠίστωσηΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΠίστωσηΑξία' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠίστωσηΑξίαColumn) = value
            End Set
        End Property

        Public Property ΑποθήκηςΠίστωσηΠοσότητα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠίστωσηΠοσότηταColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΠίστωσηΠοσότητα' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠίστωσηΠοσότηταColumn) = value
            End Set
        End Property

        Public Property ΑποθήκηςΠοσότητα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠοσότηταColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΠοσότητα' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠοσότηταColumn) = value
            End Set
        End Property

        Public Property ΑποθήκηςΠωλήσεωνΚαθαρήΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΠωλήσεωνΚαθαρήΑξία' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαColumn) = value
            End Set
        End Property

        Public Property ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn) = value
            End Set
        End Property

        Public Property ΑποθήκηςΠωλήσεωνΠοσότητα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΠωλήσεωνΠοσότητα' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταColumn) = value
            End Set
        End Property

        Public Property ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφώνColumn) = value
            End Set
        End Property

        Public Property ΑποθήκηςΧρέωσηΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΧρέωσηΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΧρέωσηΑξία' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΧρέωσηΑξίαColumn) = value
            End Set
        End Property

        Public Property ΑποθήκηςΧρέωσηΠοσότητα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΧρέωσηΠοσότηταColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΧρέωσηΠοσότητα' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΧρέωσηΠοσότηταColumn) = value
            End Set
        End Property

        Public Property ΣυναλλασΑγορώνΚαθαρήΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΚαθαρήΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΑγορώνΚαθαρήΑξία' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΚαθαρήΑξίαColumn) = value
            End Set
        End Property

        Public Property ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn) = value
            End Set
        End Property

        Public Property ΣυναλλασΑγορώνΤελικήΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΤελικήΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΑγορώνΤελικήΑξία' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΤελικήΑξίαColumn) = value
            End Set
        End Property

        Public Property ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφώνColumn) = value
            End Set
        End Property

        Public Property ΣυναλλασΠίστωση() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠίστωσηColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΠίστωση' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠίστωσηColumn) = value
            End Set
        End Property

        Public Property ΣυναλλασΠωλήσεωνΚαθαρήΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΚαθαρήΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΠωλήσεωνΚαθαρήΑξία' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΚαθαρήΑξίαColumn) = value
            End Set
        End Property

        Public Property ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn) = value
            End Set
        End Property

        Public Property ΣυναλλασΠωλήσεωνΤελικήΑξία() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΤελικήΑξίαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΠωλήσεωνΤελικήΑξία' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΤελικήΑξίαColumn) = value
            End Set
        End Property

        Public Property ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφώνColumn) = value
            End Set
        End Property

        Public Property ΣυναλλασΧρέωση() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΧρέωσηColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΧρέωση' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΧρέωσηColumn) = value
            End Set
        End Property

        Public Property ΣυναλλασΛοιπέςΠιστώσεις() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΛοιπέςΠιστώσειςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΛοιπέςΠιστώσεις' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΛοιπέςΠιστώσειςColumn) = value
            End Set
        End Property

        Public Property ΣυναλλασΛοιπέςΧρεώσεις() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΛοιπέςΧρεώσειςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασΛοιπέςΧρεώσεις' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΛοιπέςΧρεώσειςColumn) = value
            End Set
        End Property

        Public Property ΕπιρεάζειΚτήσεις() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΚτήσειςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕπιρεάζειΚτήσεις' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΚτήσειςColumn) = value
            End Set
        End Property

        Public Property ΕπιρεάζειΑναλώσεις() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΑναλώσειςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕπιρεάζειΑναλώσεις' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΑναλώσειςColumn) = value
            End Set
        End Property

        Public Property ΑφοράΕκπτωση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑφοράΕκπτωσηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑφοράΕκπτωση' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑφοράΕκπτωσηColumn) = value
            End Set
        End Property

        Public Property ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιών' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιώνColumn) = value
            End Set
        End Property

        Public Property ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιών' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιώνColumn) = value
            End Set
        End Property

        Public Function IsΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠοσότηταColumn)
        End Function

        Public Sub SetΠοσότηταNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικόGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠαραστατικόGUIDColumn)
        End Function

        Public Sub SetΠαραστατικόGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠαραστατικόGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΑγορώνΚαθαρήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΚαθαρήΑξίαColumn)
        End Function

        Public Sub SetΑποθήκηςΑγορώνΚαθαρήΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΚαθαρήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn)
        End Function

        Public Sub SetΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΑγορώνΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταColumn)
        End Function

        Public Sub SetΑποθήκηςΑγορώνΠοσότηταNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΑγορώνΠοσότηταΕπιστροφώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταΕπιστροφώνColumn)
        End Function

        Public Sub SetΑποθήκηςΑγορώνΠοσότηταΕπιστροφώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταΕπιστροφώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΚαθαρήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΚαθαρήΑξίαColumn)
        End Function

        Public Sub SetΑποθήκηςΚαθαρήΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΚαθαρήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΠίστωσηΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠίστωσηΑξίαColumn)
        End Function

        Public Sub SetΑποθήκηςΠίστωσηΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠίστωσηΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΠίστωσηΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠίστωσηΠοσότηταColumn)
        End Function

        Public Sub SetΑποθήκηςΠίστωσηΠοσότηταNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠίστωσηΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠοσότηταColumn)
        End Function

        Public Sub SetΑποθήκηςΠοσότηταNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΠωλήσεωνΚαθαρήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαColumn)
        End Function

        Public Sub SetΑποθήκηςΠωλήσεωνΚαθαρήΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn)
        End Function

        Public Sub SetΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΠωλήσεωνΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταColumn)
        End Function

        Public Sub SetΑποθήκηςΠωλήσεωνΠοσότηταNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφώνColumn)
        End Function

        Public Sub SetΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΧρέωσηΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΧρέωσηΑξίαColumn)
        End Function

        Public Sub SetΑποθήκηςΧρέωσηΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΧρέωσηΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΧρέωσηΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΧρέωσηΠοσότηταColumn)
        End Function

        Public Sub SetΑποθήκηςΧρέωσηΠοσότηταNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΧρέωσηΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΑγορώνΚαθαρήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΚαθαρήΑξίαColumn)
        End Function

        Public Sub SetΣυναλλασΑγορώνΚαθαρήΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΚαθαρήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn)
        End Function

        Public Sub SetΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΑγορώνΤελικήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΤελικήΑξίαColumn)
        End Function

        Public Sub SetΣυναλλασΑγορώνΤελικήΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΤελικήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφώνColumn)
        End Function

        Public Sub SetΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΠίστωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠίστωσηColumn)
        End Function

        Public Sub SetΣυναλλασΠίστωσηNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠίστωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΠωλήσεωνΚαθαρήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΚαθαρήΑξίαColumn)
        End Function

        Public Sub SetΣυναλλασΠωλήσεωνΚαθαρήΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΚαθαρήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn)
        End Function

        Public Sub SetΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΠωλήσεωνΤελικήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΤελικήΑξίαColumn)
        End Function

        Public Sub SetΣυναλλασΠωλήσεωνΤελικήΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΤελικήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφώνColumn)
        End Function

        Public Sub SetΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΧρέωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΧρέωσηColumn)
        End Function

        Public Sub SetΣυναλλασΧρέωσηNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΧρέωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΛοιπέςΠιστώσειςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΛοιπέςΠιστώσειςColumn)
        End Function

        Public Sub SetΣυναλλασΛοιπέςΠιστώσειςNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΛοιπέςΠιστώσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΛοιπέςΧρεώσειςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΛοιπέςΧρεώσειςColumn)
        End Function

        Public Sub SetΣυναλλασΛοιπέςΧρεώσειςNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΛοιπέςΧρεώσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπιρεάζειΚτήσειςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΚτήσειςColumn)
        End Function

        Public Sub SetΕπιρεάζειΚτήσειςNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΚτήσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπιρεάζειΑναλώσειςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΑναλώσειςColumn)
        End Function

        Public Sub SetΕπιρεάζειΑναλώσειςNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΑναλώσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑφοράΕκπτωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑφοράΕκπτωσηColumn)
        End Function

        Public Sub SetΑφοράΕκπτωσηNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑφοράΕκπτωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιώνColumn)
        End Function

        Public Sub SetΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταΠαραγγελιώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΑγορώνΠοσότηταΠαραγγελιώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιώνColumn)
        End Function

        Public Sub SetΑποθήκηςΑγορώνΠοσότηταΠαραγγελιώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταΠαραγγελιώνColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ΠαραστατικάΟμάδαDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΠαραστατικάΟμάδαRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΠαραστατικάΟμάδα"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφή
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΠαραστατικάΟμάδαRow
            Get
                Return CType(Me.Rows(index),ΠαραστατικάΟμάδαRow)
            End Get
        End Property

        Public Event ΠαραστατικάΟμάδαRowChanging As ΠαραστατικάΟμάδαRowChangeEventHandler

        Public Event ΠαραστατικάΟμάδαRowChanged As ΠαραστατικάΟμάδαRowChangeEventHandler

        Public Event ΠαραστατικάΟμάδαRowDeleting As ΠαραστατικάΟμάδαRowChangeEventHandler

        Public Event ΠαραστατικάΟμάδαRowDeleted As ΠαραστατικάΟμάδαRowChangeEventHandler

        Public Overloads Sub AddΠαραστατικάΟμάδαRow(ByVal row As ΠαραστατικάΟμάδαRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΠαραστατικάΟμάδαRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String) As ΠαραστατικάΟμάδαRow
            Dim rowΠαραστατικάΟμάδαRow As ΠαραστατικάΟμάδαRow = CType(Me.NewRow,ΠαραστατικάΟμάδαRow)
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή}
            rowΠαραστατικάΟμάδαRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΠαραστατικάΟμάδαRow)
            Return rowΠαραστατικάΟμάδαRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΠαραστατικάΟμάδαRow
            Return CType(Me.Rows.Find(New Object() {id}),ΠαραστατικάΟμάδαRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΠαραστατικάΟμάδαDataTable = CType(MyBase.Clone,ΠαραστατικάΟμάδαDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΠαραστατικάΟμάδαDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΠαραστατικάΟμάδαRow() As ΠαραστατικάΟμάδαRow
            Return CType(Me.NewRow,ΠαραστατικάΟμάδαRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΠαραστατικάΟμάδαRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΠαραστατικάΟμάδαRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΠαραστατικάΟμάδαRowChanged(Me, New ΠαραστατικάΟμάδαRowChangeEvent(CType(e.Row,ΠαραστατικάΟμάδαRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΠαραστατικάΟμάδαRowChanging(Me, New ΠαραστατικάΟμάδαRowChangeEvent(CType(e.Row,ΠαραστατικάΟμάδαRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΠαραστατικάΟμάδαRowDeleted(Me, New ΠαραστατικάΟμάδαRowChangeEvent(CType(e.Row,ΠαραστατικάΟμάδαRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΠαραστατικάΟμάδαRowDeleting(Me, New ΠαραστατικάΟμάδαRowChangeEvent(CType(e.Row,ΠαραστατικάΟμάδαRow), e.Action))
        End Sub

        Public Sub RemoveΠαραστατικάΟμάδαRow(ByVal row As ΠαραστατικάΟμάδαRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΠαραστατικάΟμάδαRow
        Inherits Global.System.Data.DataRow

        Private tableΠαραστατικάΟμάδα As ΠαραστατικάΟμάδαDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΠαραστατικάΟμάδα = CType(Me.Table,ΠαραστατικάΟμάδαDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΠαραστατικάΟμάδα.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΠαραστατικάΟμάδα.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΟμάδα.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΠαραστατικάΟμάδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΟμάδα.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΟμάδα.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΠαραστατικάΟμάδα.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΠαραστατικάΟμάδαRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΠαραστατικάΟμάδαRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΠαραστατικάΟμάδαRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΠαραστατικάΟμάδαRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ΕίδηΑποθήκεςDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΕίδηΑποθήκεςRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΚωδικόςΑΠΧ As Global.System.Data.DataColumn

        Private columnΠεριγραφήΑΠΧ As Global.System.Data.DataColumn

        Private columnΔιεύθυνση As Global.System.Data.DataColumn

        Private columnΤΚ_ΑΠΧ As Global.System.Data.DataColumn

        Private columnΠόληΑΠΧ As Global.System.Data.DataColumn

        Private columnΤηλΑΠΧ As Global.System.Data.DataColumn

        Private columnPublID As Global.System.Data.DataColumn

        Private columnTreeID As Global.System.Data.DataColumn

        Private columnAA As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΕίδηΑποθήκες"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςΑΠΧColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςΑΠΧ
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήΑΠΧColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφήΑΠΧ
            End Get
        End Property

        Public ReadOnly Property ΔιεύθυνσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιεύθυνση
            End Get
        End Property

        Public ReadOnly Property ΤΚ_ΑΠΧColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤΚ_ΑΠΧ
            End Get
        End Property

        Public ReadOnly Property ΠόληΑΠΧColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠόληΑΠΧ
            End Get
        End Property

        Public ReadOnly Property ΤηλΑΠΧColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤηλΑΠΧ
            End Get
        End Property

        Public ReadOnly Property PublIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPublID
            End Get
        End Property

        Public ReadOnly Property TreeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeID
            End Get
        End Property

        Public ReadOnly Property AAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAA
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΕίδηΑποθήκεςRow
            Get
                Return CType(Me.Rows(index),ΕίδηΑποθήκεςRow)
            End Get
        End Property

        Public Event ΕίδηΑποθήκεςRowChanging As ΕίδηΑποθήκεςRowChangeEventHandler

        Public Event ΕίδηΑποθήκεςRowChanged As ΕίδηΑποθήκεςRowChangeEventHandler

        Public Event ΕίδηΑποθήκεςRowDeleting As ΕίδηΑποθήκεςRowChangeEventHandler

        Public Event ΕίδηΑποθήκεςRowDeleted As ΕίδηΑποθήκεςRowChangeEventHandler

        Public Overloads Sub AddΕίδηΑποθήκεςRow(ByVal row As ΕίδηΑποθήκεςRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΕίδηΑποθήκεςRow(ByVal id As Global.System.Guid, ByVal ΚωδικόςΑΠΧ As Integer, ByVal ΠεριγραφήΑΠΧ As String, ByVal Διεύθυνση As String, ByVal ΤΚ_ΑΠΧ As String, ByVal ΠόληΑΠΧ As String, ByVal ΤηλΑΠΧ As String, ByVal PublID As Integer, ByVal TreeID As Integer, ByVal AA As Integer) As ΕίδηΑποθήκεςRow
            Dim rowΕίδηΑποθήκεςRow As ΕίδηΑποθήκεςRow = CType(Me.NewRow,ΕίδηΑποθήκεςRow)
            Dim columnValuesArray() As Object = New Object() {id, ΚωδικόςΑΠΧ, ΠεριγραφήΑΠΧ, Διεύθυνση, ΤΚ_ΑΠΧ, ΠόληΑΠΧ, ΤηλΑΠΧ, PublID, TreeID, AA}
            rowΕίδηΑποθήκεςRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΕίδηΑποθήκεςRow)
            Return rowΕίδηΑποθήκεςRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΕίδηΑποθήκεςRow
            Return CType(Me.Rows.Find(New Object() {id}),ΕίδηΑποθήκεςRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΕίδηΑποθήκεςDataTable = CType(MyBase.Clone,ΕίδηΑποθήκεςDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΕίδηΑποθήκεςDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΚωδικόςΑΠΧ = MyBase.Columns("ΚωδικόςΑΠΧ")
            Me.columnΠεριγραφήΑΠΧ = MyBase.Columns("ΠεριγραφήΑΠΧ")
            Me.columnΔιεύθυνση = MyBase.Columns("Διεύθυνση")
            Me.columnΤΚ_ΑΠΧ = MyBase.Columns("ΤΚ_ΑΠΧ")
            Me.columnΠόληΑΠΧ = MyBase.Columns("ΠόληΑΠΧ")
            Me.columnΤηλΑΠΧ = MyBase.Columns("ΤηλΑΠΧ")
            Me.columnPublID = MyBase.Columns("PublID")
            Me.columnTreeID = MyBase.Columns("TreeID")
            Me.columnAA = MyBase.Columns("AA")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΚωδικόςΑΠΧ = New Global.System.Data.DataColumn("ΚωδικόςΑΠΧ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςΑΠΧ)
            Me.columnΠεριγραφήΑΠΧ = New Global.System.Data.DataColumn("ΠεριγραφήΑΠΧ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφήΑΠΧ)
            Me.columnΔιεύθυνση = New Global.System.Data.DataColumn("Διεύθυνση", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔιεύθυνση)
            Me.columnΤΚ_ΑΠΧ = New Global.System.Data.DataColumn("ΤΚ_ΑΠΧ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤΚ_ΑΠΧ)
            Me.columnΠόληΑΠΧ = New Global.System.Data.DataColumn("ΠόληΑΠΧ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠόληΑΠΧ)
            Me.columnΤηλΑΠΧ = New Global.System.Data.DataColumn("ΤηλΑΠΧ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤηλΑΠΧ)
            Me.columnPublID = New Global.System.Data.DataColumn("PublID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPublID)
            Me.columnTreeID = New Global.System.Data.DataColumn("TreeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeID)
            Me.columnAA = New Global.System.Data.DataColumn("AA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAA)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΕίδηΑποθήκεςRow() As ΕίδηΑποθήκεςRow
            Return CType(Me.NewRow,ΕίδηΑποθήκεςRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΕίδηΑποθήκεςRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΕίδηΑποθήκεςRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΕίδηΑποθήκεςRowChanged(Me, New ΕίδηΑποθήκεςRowChangeEvent(CType(e.Row,ΕίδηΑποθήκεςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΕίδηΑποθήκεςRowChanging(Me, New ΕίδηΑποθήκεςRowChangeEvent(CType(e.Row,ΕίδηΑποθήκεςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΕίδηΑποθήκεςRowDeleted(Me, New ΕίδηΑποθήκεςRowChangeEvent(CType(e.Row,ΕίδηΑποθήκεςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΕίδηΑποθήκεςRowDeleting(Me, New ΕίδηΑποθήκεςRowChangeEvent(CType(e.Row,ΕίδηΑποθήκεςRow), e.Action))
        End Sub

        Public Sub RemoveΕίδηΑποθήκεςRow(ByVal row As ΕίδηΑποθήκεςRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΕίδηΑποθήκεςRow
        Inherits Global.System.Data.DataRow

        Private tableΕίδηΑποθήκες As ΕίδηΑποθήκεςDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕίδηΑποθήκες = CType(Me.Table,ΕίδηΑποθήκεςDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΕίδηΑποθήκες.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.idColumn) = value
            End Set
        End Property

        Public Property ΚωδικόςΑΠΧ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.ΚωδικόςΑΠΧColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςΑΠΧ' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.ΚωδικόςΑΠΧColumn) = value
            End Set
        End Property

        Public Property ΠεριγραφήΑΠΧ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.ΠεριγραφήΑΠΧColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΑΠΧ' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.ΠεριγραφήΑΠΧColumn) = value
            End Set
        End Property

        Public Property Διεύθυνση() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.ΔιεύθυνσηColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Διεύθυνση' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.ΔιεύθυνσηColumn) = value
            End Set
        End Property

        Public Property ΤΚ_ΑΠΧ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.ΤΚ_ΑΠΧColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤΚ_ΑΠΧ' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.ΤΚ_ΑΠΧColumn) = value
            End Set
        End Property

        Public Property ΠόληΑΠΧ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.ΠόληΑΠΧColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠόληΑΠΧ' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.ΠόληΑΠΧColumn) = value
            End Set
        End Property

        Public Property ΤηλΑΠΧ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.ΤηλΑΠΧColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤηλΑΠΧ' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.ΤηλΑΠΧColumn) = value
            End Set
        End Property

        Public Property PublID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.PublIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PublID' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.PublIDColumn) = value
            End Set
        End Property

        Public Property TreeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.TreeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeID' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.TreeIDColumn) = value
            End Set
        End Property

        Public Property AA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.AAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AA' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.AAColumn) = value
            End Set
        End Property

        Public Function IsΚωδικόςΑΠΧNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.ΚωδικόςΑΠΧColumn)
        End Function

        Public Sub SetΚωδικόςΑΠΧNull()
            Me(Me.tableΕίδηΑποθήκες.ΚωδικόςΑΠΧColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήΑΠΧNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.ΠεριγραφήΑΠΧColumn)
        End Function

        Public Sub SetΠεριγραφήΑΠΧNull()
            Me(Me.tableΕίδηΑποθήκες.ΠεριγραφήΑΠΧColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιεύθυνσηNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.ΔιεύθυνσηColumn)
        End Function

        Public Sub SetΔιεύθυνσηNull()
            Me(Me.tableΕίδηΑποθήκες.ΔιεύθυνσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤΚ_ΑΠΧNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.ΤΚ_ΑΠΧColumn)
        End Function

        Public Sub SetΤΚ_ΑΠΧNull()
            Me(Me.tableΕίδηΑποθήκες.ΤΚ_ΑΠΧColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠόληΑΠΧNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.ΠόληΑΠΧColumn)
        End Function

        Public Sub SetΠόληΑΠΧNull()
            Me(Me.tableΕίδηΑποθήκες.ΠόληΑΠΧColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤηλΑΠΧNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.ΤηλΑΠΧColumn)
        End Function

        Public Sub SetΤηλΑΠΧNull()
            Me(Me.tableΕίδηΑποθήκες.ΤηλΑΠΧColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPublIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.PublIDColumn)
        End Function

        Public Sub SetPublIDNull()
            Me(Me.tableΕίδηΑποθήκες.PublIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTreeIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.TreeIDColumn)
        End Function

        Public Sub SetTreeIDNull()
            Me(Me.tableΕίδηΑποθήκες.TreeIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAANull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.AAColumn)
        End Function

        Public Sub SetAANull()
            Me(Me.tableΕίδηΑποθήκες.AAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΕίδηΑποθήκεςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕίδηΑποθήκεςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕίδηΑποθήκεςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕίδηΑποθήκεςRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ΧρήματαΚαταστάσειςDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΧρήματαΚαταστάσειςRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΧρήματαΚαταστάσεις"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφή
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΧρήματαΚαταστάσειςRow
            Get
                Return CType(Me.Rows(index),ΧρήματαΚαταστάσειςRow)
            End Get
        End Property

        Public Event ΧρήματαΚαταστάσειςRowChanging As ΧρήματαΚαταστάσειςRowChangeEventHandler

        Public Event ΧρήματαΚαταστάσειςRowChanged As ΧρήματαΚαταστάσειςRowChangeEventHandler

        Public Event ΧρήματαΚαταστάσειςRowDeleting As ΧρήματαΚαταστάσειςRowChangeEventHandler

        Public Event ΧρήματαΚαταστάσειςRowDeleted As ΧρήματαΚαταστάσειςRowChangeEventHandler

        Public Overloads Sub AddΧρήματαΚαταστάσειςRow(ByVal row As ΧρήματαΚαταστάσειςRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΧρήματαΚαταστάσειςRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String) As ΧρήματαΚαταστάσειςRow
            Dim rowΧρήματαΚαταστάσειςRow As ΧρήματαΚαταστάσειςRow = CType(Me.NewRow,ΧρήματαΚαταστάσειςRow)
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή}
            rowΧρήματαΚαταστάσειςRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΧρήματαΚαταστάσειςRow)
            Return rowΧρήματαΚαταστάσειςRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΧρήματαΚαταστάσειςRow
            Return CType(Me.Rows.Find(New Object() {id}),ΧρήματαΚαταστάσειςRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΧρήματαΚαταστάσειςDataTable = CType(MyBase.Clone,ΧρήματαΚαταστάσειςDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΧρήματαΚαταστάσειςDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΧρήματαΚαταστάσειςRow() As ΧρήματαΚαταστάσειςRow
            Return CType(Me.NewRow,ΧρήματαΚαταστάσειςRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΧρήματαΚαταστάσειςRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΧρήματαΚαταστάσειςRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΧρήματαΚαταστάσειςRowChanged(Me, New ΧρήματαΚαταστάσειςRowChangeEvent(CType(e.Row,ΧρήματαΚαταστάσειςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΧρήματαΚαταστάσειςRowChanging(Me, New ΧρήματαΚαταστάσειςRowChangeEvent(CType(e.Row,ΧρήματαΚαταστάσειςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΧρήματαΚαταστάσειςRowDeleted(Me, New ΧρήματαΚαταστάσειςRowChangeEvent(CType(e.Row,ΧρήματαΚαταστάσειςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΧρήματαΚαταστάσειςRowDeleting(Me, New ΧρήματαΚαταστάσειςRowChangeEvent(CType(e.Row,ΧρήματαΚαταστάσειςRow), e.Action))
        End Sub

        Public Sub RemoveΧρήματαΚαταστάσειςRow(ByVal row As ΧρήματαΚαταστάσειςRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΧρήματαΚαταστάσειςRow
        Inherits Global.System.Data.DataRow

        Private tableΧρήματαΚαταστάσεις As ΧρήματαΚαταστάσειςDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΧρήματαΚαταστάσεις = CType(Me.Table,ΧρήματαΚαταστάσειςDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΧρήματαΚαταστάσεις.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΧρήματαΚαταστάσεις.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΚαταστάσεις.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΧρήματαΚαταστάσεις' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΚαταστάσεις.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΚαταστάσεις.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΧρήματαΚαταστάσεις.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΧρήματαΚαταστάσειςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΧρήματαΚαταστάσειςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΧρήματαΚαταστάσειςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΧρήματαΚαταστάσειςRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
