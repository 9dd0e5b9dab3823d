<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("evteno2DataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class evteno2DataSet
    Inherits Global.System.Data.DataSet

    Private tableΠαραστατικά As ΠαραστατικάDataTable

    Private tableΧρήματαΚινήσεις As ΧρήματαΚινήσειςDataTable

    Private tableΧρήματαΛογαριασμοί As ΧρήματαΛογαριασμοίDataTable

    Private tableΧρήματαΑναλυτικά As ΧρήματαΑναλυτικάDataTable

    Private tableΠαραστατικάΠαράμετροι As ΠαραστατικάΠαράμετροιDataTable

    Private tableAppParams As AppParamsDataTable

    Private tableΧρήματα As ΧρήματαDataTable

    Private tableΧρήματαΕίδη As ΧρήματαΕίδηDataTable

    Private tableΧρήματαΚαταστάσεις As ΧρήματαΚαταστάσειςDataTable

    Private tableΕπιλογεςΓιαΕπιταγη As ΕπιλογεςΓιαΕπιταγηDataTable

    Private relationΠαραστατικά_ΧρήματαΚινήσεις As Global.System.Data.DataRelation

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
    Public ReadOnly Property Παραστατικά() As ΠαραστατικάDataTable
        Get
            Return Me.tableΠαραστατικά
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΧρήματαΚινήσεις() As ΧρήματαΚινήσειςDataTable
        Get
            Return Me.tableΧρήματαΚινήσεις
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΧρήματαΛογαριασμοί() As ΧρήματαΛογαριασμοίDataTable
        Get
            Return Me.tableΧρήματαΛογαριασμοί
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΧρήματαΑναλυτικά() As ΧρήματαΑναλυτικάDataTable
        Get
            Return Me.tableΧρήματαΑναλυτικά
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
    Public ReadOnly Property AppParams() As AppParamsDataTable
        Get
            Return Me.tableAppParams
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Χρήματα() As ΧρήματαDataTable
        Get
            Return Me.tableΧρήματα
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΧρήματαΕίδη() As ΧρήματαΕίδηDataTable
        Get
            Return Me.tableΧρήματαΕίδη
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΧρήματαΚαταστάσεις() As ΧρήματαΚαταστάσειςDataTable
        Get
            Return Me.tableΧρήματαΚαταστάσεις
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΕπιλογεςΓιαΕπιταγη() As ΕπιλογεςΓιαΕπιταγηDataTable
        Get
            Return Me.tableΕπιλογεςΓιαΕπιταγη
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
        Me.tableΠαραστατικά = CType(MyBase.Tables("Παραστατικά"),ΠαραστατικάDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΠαραστατικά) Is Nothing) Then
                Me.tableΠαραστατικά.InitVars
            End If
        End If
        Me.tableΧρήματαΚινήσεις = CType(MyBase.Tables("ΧρήματαΚινήσεις"),ΧρήματαΚινήσειςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΧρήματαΚινήσεις) Is Nothing) Then
                Me.tableΧρήματαΚινήσεις.InitVars
            End If
        End If
        Me.tableΧρήματαΛογαριασμοί = CType(MyBase.Tables("ΧρήματαΛογαριασμοί"),ΧρήματαΛογαριασμοίDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΧρήματαΛογαριασμοί) Is Nothing) Then
                Me.tableΧρήματαΛογαριασμοί.InitVars
            End If
        End If
        Me.tableΧρήματαΑναλυτικά = CType(MyBase.Tables("ΧρήματαΑναλυτικά"),ΧρήματαΑναλυτικάDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΧρήματαΑναλυτικά) Is Nothing) Then
                Me.tableΧρήματαΑναλυτικά.InitVars
            End If
        End If
        Me.tableΠαραστατικάΠαράμετροι = CType(MyBase.Tables("ΠαραστατικάΠαράμετροι"),ΠαραστατικάΠαράμετροιDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΠαραστατικάΠαράμετροι) Is Nothing) Then
                Me.tableΠαραστατικάΠαράμετροι.InitVars
            End If
        End If
        Me.tableAppParams = CType(MyBase.Tables("AppParams"),AppParamsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAppParams) Is Nothing) Then
                Me.tableAppParams.InitVars
            End If
        End If
        Me.tableΧρήματα = CType(MyBase.Tables("Χρήματα"),ΧρήματαDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΧρήματα) Is Nothing) Then
                Me.tableΧρήματα.InitVars
            End If
        End If
        Me.tableΧρήματαΕίδη = CType(MyBase.Tables("ΧρήματαΕίδη"),ΧρήματαΕίδηDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΧρήματαΕίδη) Is Nothing) Then
                Me.tableΧρήματαΕίδη.InitVars
            End If
        End If
        Me.tableΧρήματαΚαταστάσεις = CType(MyBase.Tables("ΧρήματαΚαταστάσεις"),ΧρήματαΚαταστάσειςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΧρήματαΚαταστάσεις) Is Nothing) Then
                Me.tableΧρήματαΚαταστάσεις.InitVars
            End If
        End If
        Me.tableΕπιλογεςΓιαΕπιταγη = CType(MyBase.Tables("ΕπιλογεςΓιαΕπιταγη"),ΕπιλογεςΓιαΕπιταγηDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΕπιλογεςΓιαΕπιταγη) Is Nothing) Then
                Me.tableΕπιλογεςΓιαΕπιταγη.InitVars
            End If
        End If
        Me.relationΠαραστατικά_ΧρήματαΚινήσεις = Me.Relations("Παραστατικά_ΧρήματαΚινήσεις")
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "evteno2DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/evteno2DataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableΠαραστατικά = New ΠαραστατικάDataTable()
        MyBase.Tables.Add(Me.tableΠαραστατικά)
        Me.tableΧρήματαΚινήσεις = New ΧρήματαΚινήσειςDataTable()
        MyBase.Tables.Add(Me.tableΧρήματαΚινήσεις)
        Me.tableΧρήματαΛογαριασμοί = New ΧρήματαΛογαριασμοίDataTable()
        MyBase.Tables.Add(Me.tableΧρήματαΛογαριασμοί)
        Me.tableΧρήματαΑναλυτικά = New ΧρήματαΑναλυτικάDataTable()
        MyBase.Tables.Add(Me.tableΧρήματαΑναλυτικά)
        Me.tableΠαραστατικάΠαράμετροι = New ΠαραστατικάΠαράμετροιDataTable()
        MyBase.Tables.Add(Me.tableΠαραστατικάΠαράμετροι)
        Me.tableAppParams = New AppParamsDataTable()
        MyBase.Tables.Add(Me.tableAppParams)
        Me.tableΧρήματα = New ΧρήματαDataTable()
        MyBase.Tables.Add(Me.tableΧρήματα)
        Me.tableΧρήματαΕίδη = New ΧρήματαΕίδηDataTable()
        MyBase.Tables.Add(Me.tableΧρήματαΕίδη)
        Me.tableΧρήματαΚαταστάσεις = New ΧρήματαΚαταστάσειςDataTable()
        MyBase.Tables.Add(Me.tableΧρήματαΚαταστάσεις)
        Me.tableΕπιλογεςΓιαΕπιταγη = New ΕπιλογεςΓιαΕπιταγηDataTable()
        MyBase.Tables.Add(Me.tableΕπιλογεςΓιαΕπιταγη)
        Me.relationΠαραστατικά_ΧρήματαΚινήσεις = New Global.System.Data.DataRelation("Παραστατικά_ΧρήματαΚινήσεις", New Global.System.Data.DataColumn() {Me.tableΠαραστατικά.idColumn}, New Global.System.Data.DataColumn() {Me.tableΧρήματαΚινήσεις.ΠαραστατικόGUIDColumn}, false)
        Me.Relations.Add(Me.relationΠαραστατικά_ΧρήματαΚινήσεις)
    End Sub

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Public Delegate Sub ΠαραστατικάRowChangeEventHandler(ByVal sender As Object, ByVal e As ΠαραστατικάRowChangeEvent)

    Public Delegate Sub ΧρήματαΚινήσειςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΧρήματαΚινήσειςRowChangeEvent)

    Public Delegate Sub ΧρήματαΛογαριασμοίRowChangeEventHandler(ByVal sender As Object, ByVal e As ΧρήματαΛογαριασμοίRowChangeEvent)

    Public Delegate Sub ΧρήματαΑναλυτικάRowChangeEventHandler(ByVal sender As Object, ByVal e As ΧρήματαΑναλυτικάRowChangeEvent)

    Public Delegate Sub ΠαραστατικάΠαράμετροιRowChangeEventHandler(ByVal sender As Object, ByVal e As ΠαραστατικάΠαράμετροιRowChangeEvent)

    Public Delegate Sub AppParamsRowChangeEventHandler(ByVal sender As Object, ByVal e As AppParamsRowChangeEvent)

    Public Delegate Sub ΧρήματαRowChangeEventHandler(ByVal sender As Object, ByVal e As ΧρήματαRowChangeEvent)

    Public Delegate Sub ΧρήματαΕίδηRowChangeEventHandler(ByVal sender As Object, ByVal e As ΧρήματαΕίδηRowChangeEvent)

    Public Delegate Sub ΧρήματαΚαταστάσειςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΧρήματαΚαταστάσειςRowChangeEvent)

    Public Delegate Sub ΕπιλογεςΓιαΕπιταγηRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕπιλογεςΓιαΕπιταγηRowChangeEvent)
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ΠαραστατικάDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΠαραστατικάRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΑριθμός As Global.System.Data.DataColumn

        Private columnΣυναλλασσόμενοςGUID As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΔημιουργίας As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΠαραστατικού As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΕναρξηςΑποστολής As Global.System.Data.DataColumn

        Private columnΔιεύθυνσηΠαράδοσηςGUID As Global.System.Data.DataColumn

        Private columnΔιεύθυνσηΠαράδοσης As Global.System.Data.DataColumn

        Private columnΠαρατήρηση As Global.System.Data.DataColumn

        Private columnΠαραστατικό As Global.System.Data.DataColumn

        Private columnΚωδικόςΠαραστατικούGUID As Global.System.Data.DataColumn

        Private columnΕκτυπωμένο As Global.System.Data.DataColumn

        Private columnΚλειδωμένο As Global.System.Data.DataColumn

        Private columnΑριθμημένο As Global.System.Data.DataColumn

        Private columnΚατηγορίαΦΠΑGUID As Global.System.Data.DataColumn

        Private columnΤρόποςΠληρωμήςGUID As Global.System.Data.DataColumn

        Private columnΣκοπόςΔιακίνησης As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΕξόφλησης As Global.System.Data.DataColumn

        Private columnΣχετικήΕίσπραξηΠληρωμήΠαρGUID As Global.System.Data.DataColumn

        Private columnΣεΕκκρεμότητα As Global.System.Data.DataColumn

        Private columnΠροσΜετασχ As Global.System.Data.DataColumn

        Private columnΕίναιΑκυρωμένο As Global.System.Data.DataColumn

        Private columnΑριθμόςΑκυρωτικού As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΑκυρωτικού As Global.System.Data.DataColumn

        Private columnΑκυρωτικόΠαραστατικό As Global.System.Data.DataColumn

        Private columnΑξίαΚίνησηςΕιδών As Global.System.Data.DataColumn

        Private columnΑξίαΚίνησηςΧρηματ As Global.System.Data.DataColumn

        Private columnΑΠΧ_GUID As Global.System.Data.DataColumn

        Private columnΠωλητήςID As Global.System.Data.DataColumn

        Private columnΩραΑποστολής As Global.System.Data.DataColumn

        Private columnΑυτοκίνητοID As Global.System.Data.DataColumn

        Private columnΕιδικόΚείμενο1 As Global.System.Data.DataColumn

        Private columnΕιδικόΚείμενο2 As Global.System.Data.DataColumn

        Private columnΑιτιολογία As Global.System.Data.DataColumn

        Private columnΚαθαρήΑξία As Global.System.Data.DataColumn

        Private columnΑξίαΦΠΑ As Global.System.Data.DataColumn

        Private columnΚρατήσεις As Global.System.Data.DataColumn

        Private columnΠληρωτέο As Global.System.Data.DataColumn

        Private columnΚρατήσειςGUID As Global.System.Data.DataColumn

        Private columnFlag1 As Global.System.Data.DataColumn

        Private columnΣΝGuid As Global.System.Data.DataColumn

        Private columnΣυναλ1ΑποστολέαςGUID As Global.System.Data.DataColumn

        Private columnΣυναλ2ΕντολέαςGUID As Global.System.Data.DataColumn

        Private columnΣυναλ3ΠαραλήπτηςGUID As Global.System.Data.DataColumn

        Private columnΣυναλ1ΑποστολέαςΧρέωση As Global.System.Data.DataColumn

        Private columnΣυναλ2ΕντολέαςΧρέωση As Global.System.Data.DataColumn

        Private columnΣυναλ3ΠαραλήπτηςΧρέωση As Global.System.Data.DataColumn

        Private columnFlag2 As Global.System.Data.DataColumn

        Private columnΑξία1 As Global.System.Data.DataColumn

        Private columnΑυτοκίνητοΣυναλλGUID As Global.System.Data.DataColumn

        Private columnΣχετικά As Global.System.Data.DataColumn

        Private columnΑριθμητήςΗμερολογίουGUID As Global.System.Data.DataColumn

        Private columnΑριθμόςΗμερολογίου As Global.System.Data.DataColumn

        Private columnΠαραστατικόΗμερολογίου As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΗμερολογίου As Global.System.Data.DataColumn

        Private columnflag3 As Global.System.Data.DataColumn

        Private columnGuidForUpdate As Global.System.Data.DataColumn

        Private columnLastUpdate As Global.System.Data.DataColumn

        Private columnΣυντΧρεώσηςΣυναλ As Global.System.Data.DataColumn

        Private columnΣυντΠίστωσηςΣυναλ As Global.System.Data.DataColumn

        Private columnΣυνδεδεμένοΠαραστGUID As Global.System.Data.DataColumn

        Private columnΣυναλ4ΤελικόςΑγοραστήςGUID As Global.System.Data.DataColumn

        Private columnΚείμενο1 As Global.System.Data.DataColumn

        Private columnΚείμενο2 As Global.System.Data.DataColumn

        Private columnΚείμενο3 As Global.System.Data.DataColumn

        Private columnΚείμενο4 As Global.System.Data.DataColumn

        Private columnΗμερομηνία1 As Global.System.Data.DataColumn

        Private columnΗμερομηνία2 As Global.System.Data.DataColumn

        Private columnΗμερομηνία3 As Global.System.Data.DataColumn

        Private columnΗμερομηνία4 As Global.System.Data.DataColumn

        Private columnΑριθμός1 As Global.System.Data.DataColumn

        Private columnΑριθμός2 As Global.System.Data.DataColumn

        Private columnΑριθμός3 As Global.System.Data.DataColumn

        Private columnΑριθμός4 As Global.System.Data.DataColumn

        Private columnΣυσκευασίαKόλα As Global.System.Data.DataColumn

        Private columnΣυσκευασίαΕίδος As Global.System.Data.DataColumn

        Private columnΣυσκευασίαΠεριεχόμενο As Global.System.Data.DataColumn

        Private columnΣυσκευασίαPicking As Global.System.Data.DataColumn

        Private columnΑΠΧ_GUID_Από As Global.System.Data.DataColumn

        Private columnΓΓΠΣΑριθμόςΦοροκάρτας As Global.System.Data.DataColumn

        Private columnAA As Global.System.Data.DataColumn

        Private columnΑκυρωτικόGUID As Global.System.Data.DataColumn

        Private columnΠαραλαβών As Global.System.Data.DataColumn

        Private columnΕκδότης As Global.System.Data.DataColumn

        Private columnΑρΚυκλΣυναλλ As Global.System.Data.DataColumn

        Private columnΣυνολικήΠοσότητα As Global.System.Data.DataColumn

        Private columnΕργουGUID As Global.System.Data.DataColumn

        Private columnΤιμοκατάλογοςGUID As Global.System.Data.DataColumn

        Private columnΠόντοι As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Παραστατικά"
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

        Public ReadOnly Property ΑριθμόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασσόμενοςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασσόμενοςGUID
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΔημιουργίαςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΔημιουργίας
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΠαραστατικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΠαραστατικού
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΕναρξηςΑποστολήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΕναρξηςΑποστολής
            End Get
        End Property

        Public ReadOnly Property ΔιεύθυνσηΠαράδοσηςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιεύθυνσηΠαράδοσηςGUID
            End Get
        End Property

        Public ReadOnly Property ΔιεύθυνσηΠαράδοσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιεύθυνσηΠαράδοσης
            End Get
        End Property

        Public ReadOnly Property ΠαρατήρησηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαρατήρηση
            End Get
        End Property

        Public ReadOnly Property ΠαραστατικόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικό
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςΠαραστατικούGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςΠαραστατικούGUID
            End Get
        End Property

        Public ReadOnly Property ΕκτυπωμένοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκτυπωμένο
            End Get
        End Property

        Public ReadOnly Property ΚλειδωμένοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚλειδωμένο
            End Get
        End Property

        Public ReadOnly Property ΑριθμημένοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμημένο
            End Get
        End Property

        Public ReadOnly Property ΚατηγορίαΦΠΑGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚατηγορίαΦΠΑGUID
            End Get
        End Property

        Public ReadOnly Property ΤρόποςΠληρωμήςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤρόποςΠληρωμήςGUID
            End Get
        End Property

        Public ReadOnly Property ΣκοπόςΔιακίνησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣκοπόςΔιακίνησης
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΕξόφλησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΕξόφλησης
            End Get
        End Property

        Public ReadOnly Property ΣχετικήΕίσπραξηΠληρωμήΠαρGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣχετικήΕίσπραξηΠληρωμήΠαρGUID
            End Get
        End Property

        Public ReadOnly Property ΣεΕκκρεμότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣεΕκκρεμότητα
            End Get
        End Property

        Public ReadOnly Property ΠροσΜετασχColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠροσΜετασχ
            End Get
        End Property

        Public ReadOnly Property ΕίναιΑκυρωμένοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕίναιΑκυρωμένο
            End Get
        End Property

        Public ReadOnly Property ΑριθμόςΑκυρωτικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμόςΑκυρωτικού
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΑκυρωτικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΑκυρωτικού
            End Get
        End Property

        Public ReadOnly Property ΑκυρωτικόΠαραστατικόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑκυρωτικόΠαραστατικό
            End Get
        End Property

        Public ReadOnly Property ΑξίαΚίνησηςΕιδώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξίαΚίνησηςΕιδών
            End Get
        End Property

        Public ReadOnly Property ΑξίαΚίνησηςΧρηματColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξίαΚίνησηςΧρηματ
            End Get
        End Property

        Public ReadOnly Property ΑΠΧ_GUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΠΧ_GUID
            End Get
        End Property

        Public ReadOnly Property ΠωλητήςIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠωλητήςID
            End Get
        End Property

        Public ReadOnly Property ΩραΑποστολήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΩραΑποστολής
            End Get
        End Property

        Public ReadOnly Property ΑυτοκίνητοIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑυτοκίνητοID
            End Get
        End Property

        Public ReadOnly Property ΕιδικόΚείμενο1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδικόΚείμενο1
            End Get
        End Property

        Public ReadOnly Property ΕιδικόΚείμενο2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδικόΚείμενο2
            End Get
        End Property

        Public ReadOnly Property ΑιτιολογίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑιτιολογία
            End Get
        End Property

        Public ReadOnly Property ΚαθαρήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚαθαρήΑξία
            End Get
        End Property

        Public ReadOnly Property ΑξίαΦΠΑColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξίαΦΠΑ
            End Get
        End Property

        Public ReadOnly Property ΚρατήσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚρατήσεις
            End Get
        End Property

        Public ReadOnly Property ΠληρωτέοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠληρωτέο
            End Get
        End Property

        Public ReadOnly Property ΚρατήσειςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚρατήσειςGUID
            End Get
        End Property

        Public ReadOnly Property Flag1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlag1
            End Get
        End Property

        Public ReadOnly Property ΣΝGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣΝGuid
            End Get
        End Property

        Public ReadOnly Property Συναλ1ΑποστολέαςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλ1ΑποστολέαςGUID
            End Get
        End Property

        Public ReadOnly Property Συναλ2ΕντολέαςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλ2ΕντολέαςGUID
            End Get
        End Property

        Public ReadOnly Property Συναλ3ΠαραλήπτηςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλ3ΠαραλήπτηςGUID
            End Get
        End Property

        Public ReadOnly Property Συναλ1ΑποστολέαςΧρέωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλ1ΑποστολέαςΧρέωση
            End Get
        End Property

        Public ReadOnly Property Συναλ2ΕντολέαςΧρέωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλ2ΕντολέαςΧρέωση
            End Get
        End Property

        Public ReadOnly Property Συναλ3ΠαραλήπτηςΧρέωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλ3ΠαραλήπτηςΧρέωση
            End Get
        End Property

        Public ReadOnly Property Flag2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlag2
            End Get
        End Property

        Public ReadOnly Property Αξία1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξία1
            End Get
        End Property

        Public ReadOnly Property ΑυτοκίνητοΣυναλλGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑυτοκίνητοΣυναλλGUID
            End Get
        End Property

        Public ReadOnly Property ΣχετικάColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣχετικά
            End Get
        End Property

        Public ReadOnly Property ΑριθμητήςΗμερολογίουGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμητήςΗμερολογίουGUID
            End Get
        End Property

        Public ReadOnly Property ΑριθμόςΗμερολογίουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμόςΗμερολογίου
            End Get
        End Property

        Public ReadOnly Property ΠαραστατικόΗμερολογίουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικόΗμερολογίου
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΗμερολογίουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΗμερολογίου
            End Get
        End Property

        Public ReadOnly Property flag3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnflag3
            End Get
        End Property

        Public ReadOnly Property GuidForUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuidForUpdate
            End Get
        End Property

        Public ReadOnly Property LastUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdate
            End Get
        End Property

        Public ReadOnly Property ΣυντΧρεώσηςΣυναλColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυντΧρεώσηςΣυναλ
            End Get
        End Property

        Public ReadOnly Property ΣυντΠίστωσηςΣυναλColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυντΠίστωσηςΣυναλ
            End Get
        End Property

        Public ReadOnly Property ΣυνδεδεμένοΠαραστGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυνδεδεμένοΠαραστGUID
            End Get
        End Property

        Public ReadOnly Property Συναλ4ΤελικόςΑγοραστήςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλ4ΤελικόςΑγοραστήςGUID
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

        Public ReadOnly Property Ημερομηνία1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία1
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία2
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία3
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία4
            End Get
        End Property

        Public ReadOnly Property Αριθμός1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός1
            End Get
        End Property

        Public ReadOnly Property Αριθμός2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός2
            End Get
        End Property

        Public ReadOnly Property Αριθμός3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός3
            End Get
        End Property

        Public ReadOnly Property Αριθμός4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός4
            End Get
        End Property

        Public ReadOnly Property ΣυσκευασίαKόλαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυσκευασίαKόλα
            End Get
        End Property

        Public ReadOnly Property ΣυσκευασίαΕίδοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυσκευασίαΕίδος
            End Get
        End Property

        Public ReadOnly Property ΣυσκευασίαΠεριεχόμενοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυσκευασίαΠεριεχόμενο
            End Get
        End Property

        Public ReadOnly Property ΣυσκευασίαPickingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυσκευασίαPicking
            End Get
        End Property

        Public ReadOnly Property ΑΠΧ_GUID_ΑπόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΠΧ_GUID_Από
            End Get
        End Property

        Public ReadOnly Property ΓΓΠΣΑριθμόςΦοροκάρταςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΓΓΠΣΑριθμόςΦοροκάρτας
            End Get
        End Property

        Public ReadOnly Property AAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAA
            End Get
        End Property

        Public ReadOnly Property ΑκυρωτικόGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑκυρωτικόGUID
            End Get
        End Property

        Public ReadOnly Property ΠαραλαβώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραλαβών
            End Get
        End Property

        Public ReadOnly Property ΕκδότηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκδότης
            End Get
        End Property

        Public ReadOnly Property ΑρΚυκλΣυναλλColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑρΚυκλΣυναλλ
            End Get
        End Property

        Public ReadOnly Property ΣυνολικήΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυνολικήΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΕργουGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕργουGUID
            End Get
        End Property

        Public ReadOnly Property ΤιμοκατάλογοςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤιμοκατάλογοςGUID
            End Get
        End Property

        Public ReadOnly Property ΠόντοιColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠόντοι
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΠαραστατικάRow
            Get
                Return CType(Me.Rows(index),ΠαραστατικάRow)
            End Get
        End Property

        Public Event ΠαραστατικάRowChanging As ΠαραστατικάRowChangeEventHandler

        Public Event ΠαραστατικάRowChanged As ΠαραστατικάRowChangeEventHandler

        Public Event ΠαραστατικάRowDeleting As ΠαραστατικάRowChangeEventHandler

        Public Event ΠαραστατικάRowDeleted As ΠαραστατικάRowChangeEventHandler

        Public Overloads Sub AddΠαραστατικάRow(ByVal row As ΠαραστατικάRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΠαραστατικάRow(ByVal id As Global.System.Guid, ByVal Αριθμός As Long, ByVal ΣυναλλασσόμενοςGUID As Global.System.Guid, ByVal ΗμερομηνίαΔημιουργίας As Date, ByVal ΗμερομηνίαΠαραστατικού As Date, ByVal ΗμερομηνίαΕναρξηςΑποστολής As Date, ByVal ΔιεύθυνσηΠαράδοσηςGUID As Global.System.Guid, ByVal ΔιεύθυνσηΠαράδοσης As String, ByVal Παρατήρηση As String, ByVal Παραστατικό As String, ByVal ΚωδικόςΠαραστατικούGUID As Global.System.Guid, ByVal Εκτυπωμένο As Boolean, ByVal Κλειδωμένο As Boolean, ByVal Αριθμημένο As Boolean, ByVal ΚατηγορίαΦΠΑGUID As Global.System.Guid, ByVal ΤρόποςΠληρωμήςGUID As Global.System.Guid, ByVal ΣκοπόςΔιακίνησης As String, ByVal ΗμερομηνίαΕξόφλησης As Date, ByVal ΣχετικήΕίσπραξηΠληρωμήΠαρGUID As Global.System.Guid, ByVal ΣεΕκκρεμότητα As Boolean, ByVal ΠροσΜετασχ As Global.System.Guid, ByVal ΕίναιΑκυρωμένο As Boolean, ByVal ΑριθμόςΑκυρωτικού As Long, ByVal ΗμερομηνίαΑκυρωτικού As Date, ByVal ΑκυρωτικόΠαραστατικό As String, ByVal ΑξίαΚίνησηςΕιδών As Decimal, ByVal ΑξίαΚίνησηςΧρηματ As Decimal, ByVal ΑΠΧ_GUID As Global.System.Guid, ByVal ΠωλητήςID As Global.System.Guid, ByVal ΩραΑποστολής As Date, ByVal ΑυτοκίνητοID As Global.System.Guid, ByVal ΕιδικόΚείμενο1 As String, ByVal ΕιδικόΚείμενο2 As String, ByVal Αιτιολογία As String, ByVal ΚαθαρήΑξία As Decimal, ByVal ΑξίαΦΠΑ As Decimal, ByVal Κρατήσεις As Decimal, ByVal Πληρωτέο As Decimal, ByVal ΚρατήσειςGUID As Global.System.Guid, ByVal Flag1 As Boolean, ByVal ΣΝGuid As Global.System.Guid, ByVal Συναλ1ΑποστολέαςGUID As Global.System.Guid, ByVal Συναλ2ΕντολέαςGUID As Global.System.Guid, ByVal Συναλ3ΠαραλήπτηςGUID As Global.System.Guid, ByVal Συναλ1ΑποστολέαςΧρέωση As Boolean, ByVal Συναλ2ΕντολέαςΧρέωση As Boolean, ByVal Συναλ3ΠαραλήπτηςΧρέωση As Boolean, ByVal Flag2 As Boolean, ByVal Αξία1 As Single, ByVal ΑυτοκίνητοΣυναλλGUID As Global.System.Guid, ByVal Σχετικά As String, ByVal ΑριθμητήςΗμερολογίουGUID As Global.System.Guid, ByVal ΑριθμόςΗμερολογίου As Integer, ByVal ΠαραστατικόΗμερολογίου As String, ByVal ΗμερομηνίαΗμερολογίου As Date, ByVal flag3 As Boolean, ByVal GuidForUpdate As Global.System.Guid, ByVal LastUpdate As Date, ByVal ΣυντΧρεώσηςΣυναλ As Integer, ByVal ΣυντΠίστωσηςΣυναλ As Integer, ByVal ΣυνδεδεμένοΠαραστGUID As Global.System.Guid, ByVal Συναλ4ΤελικόςΑγοραστήςGUID As Global.System.Guid, ByVal Κείμενο1 As String, ByVal Κείμενο2 As String, ByVal Κείμενο3 As String, ByVal Κείμενο4 As String, ByVal Ημερομηνία1 As Date, ByVal Ημερομηνία2 As Date, ByVal Ημερομηνία3 As Date, ByVal Ημερομηνία4 As Date, ByVal Αριθμός1 As Single, ByVal Αριθμός2 As Single, ByVal Αριθμός3 As Single, ByVal Αριθμός4 As Single, ByVal ΣυσκευασίαKόλα As Single, ByVal ΣυσκευασίαΕίδος As String, ByVal ΣυσκευασίαΠεριεχόμενο As String, ByVal ΣυσκευασίαPicking As String, ByVal ΑΠΧ_GUID_Από As Global.System.Guid, ByVal ΓΓΠΣΑριθμόςΦοροκάρτας As String, ByVal AA As Integer, ByVal ΑκυρωτικόGUID As Global.System.Guid, ByVal Παραλαβών As String, ByVal Εκδότης As String, ByVal ΑρΚυκλΣυναλλ As String, ByVal ΣυνολικήΠοσότητα As Decimal, ByVal ΕργουGUID As Global.System.Guid, ByVal ΤιμοκατάλογοςGUID As Global.System.Guid, ByVal Πόντοι As Decimal) As ΠαραστατικάRow
            Dim rowΠαραστατικάRow As ΠαραστατικάRow = CType(Me.NewRow,ΠαραστατικάRow)
            Dim columnValuesArray() As Object = New Object() {id, Αριθμός, ΣυναλλασσόμενοςGUID, ΗμερομηνίαΔημιουργίας, ΗμερομηνίαΠαραστατικού, ΗμερομηνίαΕναρξηςΑποστολής, ΔιεύθυνσηΠαράδοσηςGUID, ΔιεύθυνσηΠαράδοσης, Παρατήρηση, Παραστατικό, ΚωδικόςΠαραστατικούGUID, Εκτυπωμένο, Κλειδωμένο, Αριθμημένο, ΚατηγορίαΦΠΑGUID, ΤρόποςΠληρωμήςGUID, ΣκοπόςΔιακίνησης, ΗμερομηνίαΕξόφλησης, ΣχετικήΕίσπραξηΠληρωμήΠαρGUID, ΣεΕκκρεμότητα, ΠροσΜετασχ, ΕίναιΑκυρωμένο, ΑριθμόςΑκυρωτικού, ΗμερομηνίαΑκυρωτικού, ΑκυρωτικόΠαραστατικό, ΑξίαΚίνησηςΕιδών, ΑξίαΚίνησηςΧρηματ, ΑΠΧ_GUID, ΠωλητήςID, ΩραΑποστολής, ΑυτοκίνητοID, ΕιδικόΚείμενο1, ΕιδικόΚείμενο2, Αιτιολογία, ΚαθαρήΑξία, ΑξίαΦΠΑ, Κρατήσεις, Πληρωτέο, ΚρατήσειςGUID, Flag1, ΣΝGuid, Συναλ1ΑποστολέαςGUID, Συναλ2ΕντολέαςGUID, Συναλ3ΠαραλήπτηςGUID, Συναλ1ΑποστολέαςΧρέωση, Συναλ2ΕντολέαςΧρέωση, Συναλ3ΠαραλήπτηςΧρέωση, Flag2, Αξία1, ΑυτοκίνητοΣυναλλGUID, Σχετικά, ΑριθμητήςΗμερολογίουGUID, ΑριθμόςΗμερολογίου, ΠαραστατικόΗμερολογίου, ΗμερομηνίαΗμερολογίου, flag3, GuidForUpdate, LastUpdate, ΣυντΧρεώσηςΣυναλ, ΣυντΠίστωσηςΣυναλ, ΣυνδεδεμένοΠαραστGUID, Συναλ4ΤελικόςΑγοραστήςGUID, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Ημερομηνία1, Ημερομηνία2, Ημερομηνία3, Ημερομηνία4, Αριθμός1, Αριθμός2, Αριθμός3, Αριθμός4, ΣυσκευασίαKόλα, ΣυσκευασίαΕίδος, ΣυσκευασίαΠεριεχόμενο, ΣυσκευασίαPicking, ΑΠΧ_GUID_Από, ΓΓΠΣΑριθμόςΦοροκάρτας, AA, ΑκυρωτικόGUID, Παραλαβών, Εκδότης, ΑρΚυκλΣυναλλ, ΣυνολικήΠοσότητα, ΕργουGUID, ΤιμοκατάλογοςGUID, Πόντοι}
            rowΠαραστατικάRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΠαραστατικάRow)
            Return rowΠαραστατικάRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΠαραστατικάRow
            Return CType(Me.Rows.Find(New Object() {id}),ΠαραστατικάRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΠαραστατικάDataTable = CType(MyBase.Clone,ΠαραστατικάDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΠαραστατικάDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΑριθμός = MyBase.Columns("Αριθμός")
            Me.columnΣυναλλασσόμενοςGUID = MyBase.Columns("ΣυναλλασσόμενοςGUID")
            Me.columnΗμερομηνίαΔημιουργίας = MyBase.Columns("ΗμερομηνίαΔημιουργίας")
            Me.columnΗμερομηνίαΠαραστατικού = MyBase.Columns("ΗμερομηνίαΠαραστατικού")
            Me.columnΗμερομηνίαΕναρξηςΑποστολής = MyBase.Columns("ΗμερομηνίαΕναρξηςΑποστολής")
            Me.columnΔιεύθυνσηΠαράδοσηςGUID = MyBase.Columns("ΔιεύθυνσηΠαράδοσηςGUID")
            Me.columnΔιεύθυνσηΠαράδοσης = MyBase.Columns("ΔιεύθυνσηΠαράδοσης")
            Me.columnΠαρατήρηση = MyBase.Columns("Παρατήρηση")
            Me.columnΠαραστατικό = MyBase.Columns("Παραστατικό")
            Me.columnΚωδικόςΠαραστατικούGUID = MyBase.Columns("ΚωδικόςΠαραστατικούGUID")
            Me.columnΕκτυπωμένο = MyBase.Columns("Εκτυπωμένο")
            Me.columnΚλειδωμένο = MyBase.Columns("Κλειδωμένο")
            Me.columnΑριθμημένο = MyBase.Columns("Αριθμημένο")
            Me.columnΚατηγορίαΦΠΑGUID = MyBase.Columns("ΚατηγορίαΦΠΑGUID")
            Me.columnΤρόποςΠληρωμήςGUID = MyBase.Columns("ΤρόποςΠληρωμήςGUID")
            Me.columnΣκοπόςΔιακίνησης = MyBase.Columns("ΣκοπόςΔιακίνησης")
            Me.columnΗμερομηνίαΕξόφλησης = MyBase.Columns("ΗμερομηνίαΕξόφλησης")
            Me.columnΣχετικήΕίσπραξηΠληρωμήΠαρGUID = MyBase.Columns("ΣχετικήΕίσπραξηΠληρωμήΠαρGUID")
            Me.columnΣεΕκκρεμότητα = MyBase.Columns("ΣεΕκκρεμότητα")
            Me.columnΠροσΜετασχ = MyBase.Columns("ΠροσΜετασχ")
            Me.columnΕίναιΑκυρωμένο = MyBase.Columns("ΕίναιΑκυρωμένο")
            Me.columnΑριθμόςΑκυρωτικού = MyBase.Columns("ΑριθμόςΑκυρωτικού")
            Me.columnΗμερομηνίαΑκυρωτικού = MyBase.Columns("ΗμερομηνίαΑκυρωτικού")
            Me.columnΑκυρωτικόΠαραστατικό = MyBase.Columns("ΑκυρωτικόΠαραστατικό")
            Me.columnΑξίαΚίνησηςΕιδών = MyBase.Columns("ΑξίαΚίνησηςΕιδών")
            Me.columnΑξίαΚίνησηςΧρηματ = MyBase.Columns("ΑξίαΚίνησηςΧρηματ")
            Me.columnΑΠΧ_GUID = MyBase.Columns("ΑΠΧ_GUID")
            Me.columnΠωλητήςID = MyBase.Columns("ΠωλητήςID")
            Me.columnΩραΑποστολής = MyBase.Columns("ΩραΑποστολής")
            Me.columnΑυτοκίνητοID = MyBase.Columns("ΑυτοκίνητοID")
            Me.columnΕιδικόΚείμενο1 = MyBase.Columns("ΕιδικόΚείμενο1")
            Me.columnΕιδικόΚείμενο2 = MyBase.Columns("ΕιδικόΚείμενο2")
            Me.columnΑιτιολογία = MyBase.Columns("Αιτιολογία")
            Me.columnΚαθαρήΑξία = MyBase.Columns("ΚαθαρήΑξία")
            Me.columnΑξίαΦΠΑ = MyBase.Columns("ΑξίαΦΠΑ")
            Me.columnΚρατήσεις = MyBase.Columns("Κρατήσεις")
            Me.columnΠληρωτέο = MyBase.Columns("Πληρωτέο")
            Me.columnΚρατήσειςGUID = MyBase.Columns("ΚρατήσειςGUID")
            Me.columnFlag1 = MyBase.Columns("Flag1")
            Me.columnΣΝGuid = MyBase.Columns("ΣΝGuid")
            Me.columnΣυναλ1ΑποστολέαςGUID = MyBase.Columns("Συναλ1ΑποστολέαςGUID")
            Me.columnΣυναλ2ΕντολέαςGUID = MyBase.Columns("Συναλ2ΕντολέαςGUID")
            Me.columnΣυναλ3ΠαραλήπτηςGUID = MyBase.Columns("Συναλ3ΠαραλήπτηςGUID")
            Me.columnΣυναλ1ΑποστολέαςΧρέωση = MyBase.Columns("Συναλ1ΑποστολέαςΧρέωση")
            Me.columnΣυναλ2ΕντολέαςΧρέωση = MyBase.Columns("Συναλ2ΕντολέαςΧρέωση")
            Me.columnΣυναλ3ΠαραλήπτηςΧρέωση = MyBase.Columns("Συναλ3ΠαραλήπτηςΧρέωση")
            Me.columnFlag2 = MyBase.Columns("Flag2")
            Me.columnΑξία1 = MyBase.Columns("Αξία1")
            Me.columnΑυτοκίνητοΣυναλλGUID = MyBase.Columns("ΑυτοκίνητοΣυναλλGUID")
            Me.columnΣχετικά = MyBase.Columns("Σχετικά")
            Me.columnΑριθμητήςΗμερολογίουGUID = MyBase.Columns("ΑριθμητήςΗμερολογίουGUID")
            Me.columnΑριθμόςΗμερολογίου = MyBase.Columns("ΑριθμόςΗμερολογίου")
            Me.columnΠαραστατικόΗμερολογίου = MyBase.Columns("ΠαραστατικόΗμερολογίου")
            Me.columnΗμερομηνίαΗμερολογίου = MyBase.Columns("ΗμερομηνίαΗμερολογίου")
            Me.columnflag3 = MyBase.Columns("flag3")
            Me.columnGuidForUpdate = MyBase.Columns("GuidForUpdate")
            Me.columnLastUpdate = MyBase.Columns("LastUpdate")
            Me.columnΣυντΧρεώσηςΣυναλ = MyBase.Columns("ΣυντΧρεώσηςΣυναλ")
            Me.columnΣυντΠίστωσηςΣυναλ = MyBase.Columns("ΣυντΠίστωσηςΣυναλ")
            Me.columnΣυνδεδεμένοΠαραστGUID = MyBase.Columns("ΣυνδεδεμένοΠαραστGUID")
            Me.columnΣυναλ4ΤελικόςΑγοραστήςGUID = MyBase.Columns("Συναλ4ΤελικόςΑγοραστήςGUID")
            Me.columnΚείμενο1 = MyBase.Columns("Κείμενο1")
            Me.columnΚείμενο2 = MyBase.Columns("Κείμενο2")
            Me.columnΚείμενο3 = MyBase.Columns("Κείμενο3")
            Me.columnΚείμενο4 = MyBase.Columns("Κείμενο4")
            Me.columnΗμερομηνία1 = MyBase.Columns("Ημερομηνία1")
            Me.columnΗμερομηνία2 = MyBase.Columns("Ημερομηνία2")
            Me.columnΗμερομηνία3 = MyBase.Columns("Ημερομηνία3")
            Me.columnΗμερομηνία4 = MyBase.Columns("Ημερομηνία4")
            Me.columnΑριθμός1 = MyBase.Columns("Αριθμός1")
            Me.columnΑριθμός2 = MyBase.Columns("Αριθμός2")
            Me.columnΑριθμός3 = MyBase.Columns("Αριθμός3")
            Me.columnΑριθμός4 = MyBase.Columns("Αριθμός4")
            Me.columnΣυσκευασίαKόλα = MyBase.Columns("ΣυσκευασίαKόλα")
            Me.columnΣυσκευασίαΕίδος = MyBase.Columns("ΣυσκευασίαΕίδος")
            Me.columnΣυσκευασίαΠεριεχόμενο = MyBase.Columns("ΣυσκευασίαΠεριεχόμενο")
            Me.columnΣυσκευασίαPicking = MyBase.Columns("ΣυσκευασίαPicking")
            Me.columnΑΠΧ_GUID_Από = MyBase.Columns("ΑΠΧ_GUID_Από")
            Me.columnΓΓΠΣΑριθμόςΦοροκάρτας = MyBase.Columns("ΓΓΠΣΑριθμόςΦοροκάρτας")
            Me.columnAA = MyBase.Columns("AA")
            Me.columnΑκυρωτικόGUID = MyBase.Columns("ΑκυρωτικόGUID")
            Me.columnΠαραλαβών = MyBase.Columns("Παραλαβών")
            Me.columnΕκδότης = MyBase.Columns("Εκδότης")
            Me.columnΑρΚυκλΣυναλλ = MyBase.Columns("ΑρΚυκλΣυναλλ")
            Me.columnΣυνολικήΠοσότητα = MyBase.Columns("ΣυνολικήΠοσότητα")
            Me.columnΕργουGUID = MyBase.Columns("ΕργουGUID")
            Me.columnΤιμοκατάλογοςGUID = MyBase.Columns("ΤιμοκατάλογοςGUID")
            Me.columnΠόντοι = MyBase.Columns("Πόντοι")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΑριθμός = New Global.System.Data.DataColumn("Αριθμός", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός)
            Me.columnΣυναλλασσόμενοςGUID = New Global.System.Data.DataColumn("ΣυναλλασσόμενοςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασσόμενοςGUID)
            Me.columnΗμερομηνίαΔημιουργίας = New Global.System.Data.DataColumn("ΗμερομηνίαΔημιουργίας", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΔημιουργίας)
            Me.columnΗμερομηνίαΠαραστατικού = New Global.System.Data.DataColumn("ΗμερομηνίαΠαραστατικού", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΠαραστατικού)
            Me.columnΗμερομηνίαΕναρξηςΑποστολής = New Global.System.Data.DataColumn("ΗμερομηνίαΕναρξηςΑποστολής", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΕναρξηςΑποστολής)
            Me.columnΔιεύθυνσηΠαράδοσηςGUID = New Global.System.Data.DataColumn("ΔιεύθυνσηΠαράδοσηςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔιεύθυνσηΠαράδοσηςGUID)
            Me.columnΔιεύθυνσηΠαράδοσης = New Global.System.Data.DataColumn("ΔιεύθυνσηΠαράδοσης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔιεύθυνσηΠαράδοσης)
            Me.columnΠαρατήρηση = New Global.System.Data.DataColumn("Παρατήρηση", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαρατήρηση)
            Me.columnΠαραστατικό = New Global.System.Data.DataColumn("Παραστατικό", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικό)
            Me.columnΚωδικόςΠαραστατικούGUID = New Global.System.Data.DataColumn("ΚωδικόςΠαραστατικούGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςΠαραστατικούGUID)
            Me.columnΕκτυπωμένο = New Global.System.Data.DataColumn("Εκτυπωμένο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκτυπωμένο)
            Me.columnΚλειδωμένο = New Global.System.Data.DataColumn("Κλειδωμένο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚλειδωμένο)
            Me.columnΑριθμημένο = New Global.System.Data.DataColumn("Αριθμημένο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμημένο)
            Me.columnΚατηγορίαΦΠΑGUID = New Global.System.Data.DataColumn("ΚατηγορίαΦΠΑGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚατηγορίαΦΠΑGUID)
            Me.columnΤρόποςΠληρωμήςGUID = New Global.System.Data.DataColumn("ΤρόποςΠληρωμήςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤρόποςΠληρωμήςGUID)
            Me.columnΣκοπόςΔιακίνησης = New Global.System.Data.DataColumn("ΣκοπόςΔιακίνησης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣκοπόςΔιακίνησης)
            Me.columnΗμερομηνίαΕξόφλησης = New Global.System.Data.DataColumn("ΗμερομηνίαΕξόφλησης", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΕξόφλησης)
            Me.columnΣχετικήΕίσπραξηΠληρωμήΠαρGUID = New Global.System.Data.DataColumn("ΣχετικήΕίσπραξηΠληρωμήΠαρGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣχετικήΕίσπραξηΠληρωμήΠαρGUID)
            Me.columnΣεΕκκρεμότητα = New Global.System.Data.DataColumn("ΣεΕκκρεμότητα", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣεΕκκρεμότητα)
            Me.columnΠροσΜετασχ = New Global.System.Data.DataColumn("ΠροσΜετασχ", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠροσΜετασχ)
            Me.columnΕίναιΑκυρωμένο = New Global.System.Data.DataColumn("ΕίναιΑκυρωμένο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕίναιΑκυρωμένο)
            Me.columnΑριθμόςΑκυρωτικού = New Global.System.Data.DataColumn("ΑριθμόςΑκυρωτικού", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμόςΑκυρωτικού)
            Me.columnΗμερομηνίαΑκυρωτικού = New Global.System.Data.DataColumn("ΗμερομηνίαΑκυρωτικού", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΑκυρωτικού)
            Me.columnΑκυρωτικόΠαραστατικό = New Global.System.Data.DataColumn("ΑκυρωτικόΠαραστατικό", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑκυρωτικόΠαραστατικό)
            Me.columnΑξίαΚίνησηςΕιδών = New Global.System.Data.DataColumn("ΑξίαΚίνησηςΕιδών", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξίαΚίνησηςΕιδών)
            Me.columnΑξίαΚίνησηςΧρηματ = New Global.System.Data.DataColumn("ΑξίαΚίνησηςΧρηματ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξίαΚίνησηςΧρηματ)
            Me.columnΑΠΧ_GUID = New Global.System.Data.DataColumn("ΑΠΧ_GUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΠΧ_GUID)
            Me.columnΠωλητήςID = New Global.System.Data.DataColumn("ΠωλητήςID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠωλητήςID)
            Me.columnΩραΑποστολής = New Global.System.Data.DataColumn("ΩραΑποστολής", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΩραΑποστολής)
            Me.columnΑυτοκίνητοID = New Global.System.Data.DataColumn("ΑυτοκίνητοID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑυτοκίνητοID)
            Me.columnΕιδικόΚείμενο1 = New Global.System.Data.DataColumn("ΕιδικόΚείμενο1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδικόΚείμενο1)
            Me.columnΕιδικόΚείμενο2 = New Global.System.Data.DataColumn("ΕιδικόΚείμενο2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδικόΚείμενο2)
            Me.columnΑιτιολογία = New Global.System.Data.DataColumn("Αιτιολογία", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑιτιολογία)
            Me.columnΚαθαρήΑξία = New Global.System.Data.DataColumn("ΚαθαρήΑξία", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚαθαρήΑξία)
            Me.columnΑξίαΦΠΑ = New Global.System.Data.DataColumn("ΑξίαΦΠΑ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξίαΦΠΑ)
            Me.columnΚρατήσεις = New Global.System.Data.DataColumn("Κρατήσεις", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚρατήσεις)
            Me.columnΠληρωτέο = New Global.System.Data.DataColumn("Πληρωτέο", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠληρωτέο)
            Me.columnΚρατήσειςGUID = New Global.System.Data.DataColumn("ΚρατήσειςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚρατήσειςGUID)
            Me.columnFlag1 = New Global.System.Data.DataColumn("Flag1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlag1)
            Me.columnΣΝGuid = New Global.System.Data.DataColumn("ΣΝGuid", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣΝGuid)
            Me.columnΣυναλ1ΑποστολέαςGUID = New Global.System.Data.DataColumn("Συναλ1ΑποστολέαςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλ1ΑποστολέαςGUID)
            Me.columnΣυναλ2ΕντολέαςGUID = New Global.System.Data.DataColumn("Συναλ2ΕντολέαςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλ2ΕντολέαςGUID)
            Me.columnΣυναλ3ΠαραλήπτηςGUID = New Global.System.Data.DataColumn("Συναλ3ΠαραλήπτηςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλ3ΠαραλήπτηςGUID)
            Me.columnΣυναλ1ΑποστολέαςΧρέωση = New Global.System.Data.DataColumn("Συναλ1ΑποστολέαςΧρέωση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλ1ΑποστολέαςΧρέωση)
            Me.columnΣυναλ2ΕντολέαςΧρέωση = New Global.System.Data.DataColumn("Συναλ2ΕντολέαςΧρέωση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλ2ΕντολέαςΧρέωση)
            Me.columnΣυναλ3ΠαραλήπτηςΧρέωση = New Global.System.Data.DataColumn("Συναλ3ΠαραλήπτηςΧρέωση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλ3ΠαραλήπτηςΧρέωση)
            Me.columnFlag2 = New Global.System.Data.DataColumn("Flag2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlag2)
            Me.columnΑξία1 = New Global.System.Data.DataColumn("Αξία1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξία1)
            Me.columnΑυτοκίνητοΣυναλλGUID = New Global.System.Data.DataColumn("ΑυτοκίνητοΣυναλλGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑυτοκίνητοΣυναλλGUID)
            Me.columnΣχετικά = New Global.System.Data.DataColumn("Σχετικά", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣχετικά)
            Me.columnΑριθμητήςΗμερολογίουGUID = New Global.System.Data.DataColumn("ΑριθμητήςΗμερολογίουGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμητήςΗμερολογίουGUID)
            Me.columnΑριθμόςΗμερολογίου = New Global.System.Data.DataColumn("ΑριθμόςΗμερολογίου", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμόςΗμερολογίου)
            Me.columnΠαραστατικόΗμερολογίου = New Global.System.Data.DataColumn("ΠαραστατικόΗμερολογίου", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικόΗμερολογίου)
            Me.columnΗμερομηνίαΗμερολογίου = New Global.System.Data.DataColumn("ΗμερομηνίαΗμερολογίου", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΗμερολογίου)
            Me.columnflag3 = New Global.System.Data.DataColumn("flag3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnflag3)
            Me.columnGuidForUpdate = New Global.System.Data.DataColumn("GuidForUpdate", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuidForUpdate)
            Me.columnLastUpdate = New Global.System.Data.DataColumn("LastUpdate", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdate)
            Me.columnΣυντΧρεώσηςΣυναλ = New Global.System.Data.DataColumn("ΣυντΧρεώσηςΣυναλ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυντΧρεώσηςΣυναλ)
            Me.columnΣυντΠίστωσηςΣυναλ = New Global.System.Data.DataColumn("ΣυντΠίστωσηςΣυναλ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυντΠίστωσηςΣυναλ)
            Me.columnΣυνδεδεμένοΠαραστGUID = New Global.System.Data.DataColumn("ΣυνδεδεμένοΠαραστGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυνδεδεμένοΠαραστGUID)
            Me.columnΣυναλ4ΤελικόςΑγοραστήςGUID = New Global.System.Data.DataColumn("Συναλ4ΤελικόςΑγοραστήςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλ4ΤελικόςΑγοραστήςGUID)
            Me.columnΚείμενο1 = New Global.System.Data.DataColumn("Κείμενο1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο1)
            Me.columnΚείμενο2 = New Global.System.Data.DataColumn("Κείμενο2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο2)
            Me.columnΚείμενο3 = New Global.System.Data.DataColumn("Κείμενο3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο3)
            Me.columnΚείμενο4 = New Global.System.Data.DataColumn("Κείμενο4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο4)
            Me.columnΗμερομηνία1 = New Global.System.Data.DataColumn("Ημερομηνία1", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία1)
            Me.columnΗμερομηνία2 = New Global.System.Data.DataColumn("Ημερομηνία2", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία2)
            Me.columnΗμερομηνία3 = New Global.System.Data.DataColumn("Ημερομηνία3", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία3)
            Me.columnΗμερομηνία4 = New Global.System.Data.DataColumn("Ημερομηνία4", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία4)
            Me.columnΑριθμός1 = New Global.System.Data.DataColumn("Αριθμός1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός1)
            Me.columnΑριθμός2 = New Global.System.Data.DataColumn("Αριθμός2", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός2)
            Me.columnΑριθμός3 = New Global.System.Data.DataColumn("Αριθμός3", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός3)
            Me.columnΑριθμός4 = New Global.System.Data.DataColumn("Αριθμός4", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός4)
            Me.columnΣυσκευασίαKόλα = New Global.System.Data.DataColumn("ΣυσκευασίαKόλα", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυσκευασίαKόλα)
            Me.columnΣυσκευασίαΕίδος = New Global.System.Data.DataColumn("ΣυσκευασίαΕίδος", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυσκευασίαΕίδος)
            Me.columnΣυσκευασίαΠεριεχόμενο = New Global.System.Data.DataColumn("ΣυσκευασίαΠεριεχόμενο", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυσκευασίαΠεριεχόμενο)
            Me.columnΣυσκευασίαPicking = New Global.System.Data.DataColumn("ΣυσκευασίαPicking", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυσκευασίαPicking)
            Me.columnΑΠΧ_GUID_Από = New Global.System.Data.DataColumn("ΑΠΧ_GUID_Από", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΠΧ_GUID_Από)
            Me.columnΓΓΠΣΑριθμόςΦοροκάρτας = New Global.System.Data.DataColumn("ΓΓΠΣΑριθμόςΦοροκάρτας", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΓΓΠΣΑριθμόςΦοροκάρτας)
            Me.columnAA = New Global.System.Data.DataColumn("AA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAA)
            Me.columnΑκυρωτικόGUID = New Global.System.Data.DataColumn("ΑκυρωτικόGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑκυρωτικόGUID)
            Me.columnΠαραλαβών = New Global.System.Data.DataColumn("Παραλαβών", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραλαβών)
            Me.columnΕκδότης = New Global.System.Data.DataColumn("Εκδότης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκδότης)
            Me.columnΑρΚυκλΣυναλλ = New Global.System.Data.DataColumn("ΑρΚυκλΣυναλλ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑρΚυκλΣυναλλ)
            Me.columnΣυνολικήΠοσότητα = New Global.System.Data.DataColumn("ΣυνολικήΠοσότητα", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυνολικήΠοσότητα)
            Me.columnΕργουGUID = New Global.System.Data.DataColumn("ΕργουGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕργουGUID)
            Me.columnΤιμοκατάλογοςGUID = New Global.System.Data.DataColumn("ΤιμοκατάλογοςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤιμοκατάλογοςGUID)
            Me.columnΠόντοι = New Global.System.Data.DataColumn("Πόντοι", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠόντοι)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΠαραστατικάRow() As ΠαραστατικάRow
            Return CType(Me.NewRow,ΠαραστατικάRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΠαραστατικάRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΠαραστατικάRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΠαραστατικάRowChanged(Me, New ΠαραστατικάRowChangeEvent(CType(e.Row,ΠαραστατικάRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΠαραστατικάRowChanging(Me, New ΠαραστατικάRowChangeEvent(CType(e.Row,ΠαραστατικάRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΠαραστατικάRowDeleted(Me, New ΠαραστατικάRowChangeEvent(CType(e.Row,ΠαραστατικάRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΠαραστατικάRowDeleting(Me, New ΠαραστατικάRowChangeEvent(CType(e.Row,ΠαραστατικάRow), e.Action))
        End Sub

        Public Sub RemoveΠαραστατικάRow(ByVal row As ΠαραστατικάRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΠαραστατικάRow
        Inherits Global.System.Data.DataRow

        Private tableΠαραστατικά As ΠαραστατικάDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΠαραστατικά = CType(Me.Table,ΠαραστατικάDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΠαραστατικά.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΠαραστατικά.idColumn) = value
            End Set
        End Property

        Public Property Αριθμός() As Long
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑριθμόςColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑριθμόςColumn) = value
            End Set
        End Property

        Public Property ΣυναλλασσόμενοςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυναλλασσόμενοςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασσόμενοςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυναλλασσόμενοςGUIDColumn) = value
            End Set
        End Property

        Public Property ΗμερομηνίαΔημιουργίας() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΗμερομηνίαΔημιουργίαςColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΔημιουργίας' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΗμερομηνίαΔημιουργίαςColumn) = value
            End Set
        End Property

        Public Property ΗμερομηνίαΠαραστατικού() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΗμερομηνίαΠαραστατικούColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΠαραστατικού' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΗμερομηνίαΠαραστατικούColumn) = value
            End Set
        End Property

        Public Property ΗμερομηνίαΕναρξηςΑποστολής() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΗμερομηνίαΕναρξηςΑποστολήςColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΕναρξηςΑποστολής' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΗμερομηνίαΕναρξηςΑποστολήςColumn) = value
            End Set
        End Property

        Public Property ΔιεύθυνσηΠαράδοσηςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΔιεύθυνσηΠαράδοσηςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔιεύθυνσηΠαράδοσηςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΔιεύθυνσηΠαράδοσηςGUIDColumn) = value
            End Set
        End Property

        Public Property ΔιεύθυνσηΠαράδοσης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΔιεύθυνσηΠαράδοσηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔιεύθυνσηΠαράδοσης' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΔιεύθυνσηΠαράδοσηςColumn) = value
            End Set
        End Property

        Public Property Παρατήρηση() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΠαρατήρησηColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Παρατήρηση' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΠαρατήρησηColumn) = value
            End Set
        End Property

        Public Property Παραστατικό() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΠαραστατικόColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Παραστατικό' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΠαραστατικόColumn) = value
            End Set
        End Property

        Public Property ΚωδικόςΠαραστατικούGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΚωδικόςΠαραστατικούGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςΠαραστατικούGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΚωδικόςΠαραστατικούGUIDColumn) = value
            End Set
        End Property

        Public Property Εκτυπωμένο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΕκτυπωμένοColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εκτυπωμένο' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΕκτυπωμένοColumn) = value
            End Set
        End Property

        Public Property Κλειδωμένο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΚλειδωμένοColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κλειδωμένο' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΚλειδωμένοColumn) = value
            End Set
        End Property

        Public Property Αριθμημένο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑριθμημένοColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμημένο' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑριθμημένοColumn) = value
            End Set
        End Property

        Public Property ΚατηγορίαΦΠΑGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΚατηγορίαΦΠΑGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚατηγορίαΦΠΑGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΚατηγορίαΦΠΑGUIDColumn) = value
            End Set
        End Property

        Public Property ΤρόποςΠληρωμήςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΤρόποςΠληρωμήςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤρόποςΠληρωμήςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΤρόποςΠληρωμήςGUIDColumn) = value
            End Set
        End Property

        Public Property ΣκοπόςΔιακίνησης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣκοπόςΔιακίνησηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣκοπόςΔιακίνησης' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣκοπόςΔιακίνησηςColumn) = value
            End Set
        End Property

        Public Property ΗμερομηνίαΕξόφλησης() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΗμερομηνίαΕξόφλησηςColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΕξόφλησης' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΗμερομηνίαΕξόφλησηςColumn) = value
            End Set
        End Property

        Public Property ΣχετικήΕίσπραξηΠληρωμήΠαρGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣχετικήΕίσπραξηΠληρωμήΠαρGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣχετικήΕίσπραξηΠληρωμήΠαρGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣχετικήΕίσπραξηΠληρωμήΠαρGUIDColumn) = value
            End Set
        End Property

        Public Property ΣεΕκκρεμότητα() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣεΕκκρεμότηταColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣεΕκκρεμότητα' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣεΕκκρεμότηταColumn) = value
            End Set
        End Property

        Public Property ΠροσΜετασχ() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΠροσΜετασχColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠροσΜετασχ' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΠροσΜετασχColumn) = value
            End Set
        End Property

        Public Property ΕίναιΑκυρωμένο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΕίναιΑκυρωμένοColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕίναιΑκυρωμένο' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΕίναιΑκυρωμένοColumn) = value
            End Set
        End Property

        Public Property ΑριθμόςΑκυρωτικού() As Long
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑριθμόςΑκυρωτικούColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑριθμόςΑκυρωτικού' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑριθμόςΑκυρωτικούColumn) = value
            End Set
        End Property

        Public Property ΗμερομηνίαΑκυρωτικού() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΗμερομηνίαΑκυρωτικούColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΑκυρωτικού' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΗμερομηνίαΑκυρωτικούColumn) = value
            End Set
        End Property

        Public Property ΑκυρωτικόΠαραστατικό() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑκυρωτικόΠαραστατικόColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑκυρωτικόΠαραστατικό' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑκυρωτικόΠαραστατικόColumn) = value
            End Set
        End Property

        Public Property ΑξίαΚίνησηςΕιδών() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑξίαΚίνησηςΕιδώνColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑξίαΚίνησηςΕιδών' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑξίαΚίνησηςΕιδώνColumn) = value
            End Set
        End Property

        Public Property ΑξίαΚίνησηςΧρηματ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑξίαΚίνησηςΧρηματColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑξίαΚίνησηςΧρηματ' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑξίαΚίνησηςΧρηματColumn) = value
            End Set
        End Property

        Public Property ΑΠΧ_GUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑΠΧ_GUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΠΧ_GUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑΠΧ_GUIDColumn) = value
            End Set
        End Property

        Public Property ΠωλητήςID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΠωλητήςIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠωλητήςID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΠωλητήςIDColumn) = value
            End Set
        End Property

        Public Property ΩραΑποστολής() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΩραΑποστολήςColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΩραΑποστολής' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΩραΑποστολήςColumn) = value
            End Set
        End Property

        Public Property ΑυτοκίνητοID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑυτοκίνητοIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑυτοκίνητοID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑυτοκίνητοIDColumn) = value
            End Set
        End Property

        Public Property ΕιδικόΚείμενο1() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΕιδικόΚείμενο1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδικόΚείμενο1' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΕιδικόΚείμενο1Column) = value
            End Set
        End Property

        Public Property ΕιδικόΚείμενο2() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΕιδικόΚείμενο2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδικόΚείμενο2' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΕιδικόΚείμενο2Column) = value
            End Set
        End Property

        Public Property Αιτιολογία() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑιτιολογίαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αιτιολογία' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑιτιολογίαColumn) = value
            End Set
        End Property

        Public Property ΚαθαρήΑξία() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΚαθαρήΑξίαColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚαθαρήΑξία' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΚαθαρήΑξίαColumn) = value
            End Set
        End Property

        Public Property ΑξίαΦΠΑ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑξίαΦΠΑColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑξίαΦΠΑ' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑξίαΦΠΑColumn) = value
            End Set
        End Property

        Public Property Κρατήσεις() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΚρατήσειςColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κρατήσεις' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΚρατήσειςColumn) = value
            End Set
        End Property

        Public Property Πληρωτέο() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΠληρωτέοColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πληρωτέο' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΠληρωτέοColumn) = value
            End Set
        End Property

        Public Property ΚρατήσειςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΚρατήσειςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚρατήσειςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΚρατήσειςGUIDColumn) = value
            End Set
        End Property

        Public Property Flag1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Flag1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flag1' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Flag1Column) = value
            End Set
        End Property

        Public Property ΣΝGuid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣΝGuidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣΝGuid' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣΝGuidColumn) = value
            End Set
        End Property

        Public Property Συναλ1ΑποστολέαςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Συναλ1ΑποστολέαςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συναλ1ΑποστολέαςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Συναλ1ΑποστολέαςGUIDColumn) = value
            End Set
        End Property

        Public Property Συναλ2ΕντολέαςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Συναλ2ΕντολέαςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συναλ2ΕντολέαςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Συναλ2ΕντολέαςGUIDColumn) = value
            End Set
        End Property

        Public Property Συναλ3ΠαραλήπτηςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Συναλ3ΠαραλήπτηςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συναλ3ΠαραλήπτηςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Συναλ3ΠαραλήπτηςGUIDColumn) = value
            End Set
        End Property

        Public Property Συναλ1ΑποστολέαςΧρέωση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Συναλ1ΑποστολέαςΧρέωσηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συναλ1ΑποστολέαςΧρέωση' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Συναλ1ΑποστολέαςΧρέωσηColumn) = value
            End Set
        End Property

        Public Property Συναλ2ΕντολέαςΧρέωση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Συναλ2ΕντολέαςΧρέωσηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συναλ2ΕντολέαςΧρέωση' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Συναλ2ΕντολέαςΧρέωσηColumn) = value
            End Set
        End Property

        Public Property Συναλ3ΠαραλήπτηςΧρέωση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Συναλ3ΠαραλήπτηςΧρέωσηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συναλ3ΠαραλήπτηςΧρέωση' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Συναλ3ΠαραλήπτηςΧρέωσηColumn) = value
            End Set
        End Property

        Public Property Flag2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Flag2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flag2' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Flag2Column) = value
            End Set
        End Property

        Public Property Αξία1() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Αξία1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αξία1' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Αξία1Column) = value
            End Set
        End Property

        Public Property ΑυτοκίνητοΣυναλλGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑυτοκίνητοΣυναλλGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑυτοκίνητοΣυναλλGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑυτοκίνητοΣυναλλGUIDColumn) = value
            End Set
        End Property

        Public Property Σχετικά() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣχετικάColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Σχετικά' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣχετικάColumn) = value
            End Set
        End Property

        Public Property ΑριθμητήςΗμερολογίουGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑριθμητήςΗμερολογίουGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑριθμητήςΗμερολογίουGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑριθμητήςΗμερολογίουGUIDColumn) = value
            End Set
        End Property

        Public Property ΑριθμόςΗμερολογίου() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑριθμόςΗμερολογίουColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑριθμόςΗμερολογίου' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑριθμόςΗμερολογίουColumn) = value
            End Set
        End Property

        Public Property ΠαραστατικόΗμερολογίου() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΠαραστατικόΗμερολογίουColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικόΗμερολογίου' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΠαραστατικόΗμερολογίουColumn) = value
            End Set
        End Property

        Public Property ΗμερομηνίαΗμερολογίου() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΗμερομηνίαΗμερολογίουColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΗμερολογίου' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΗμερομηνίαΗμερολογίουColumn) = value
            End Set
        End Property

        Public Property flag3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.flag3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'flag3' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.flag3Column) = value
            End Set
        End Property

        Public Property GuidForUpdate() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.GuidForUpdateColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuidForUpdate' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.GuidForUpdateColumn) = value
            End Set
        End Property

        Public Property LastUpdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.LastUpdateColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdate' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.LastUpdateColumn) = value
            End Set
        End Property

        Public Property ΣυντΧρεώσηςΣυναλ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυντΧρεώσηςΣυναλColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυντΧρεώσηςΣυναλ' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυντΧρεώσηςΣυναλColumn) = value
            End Set
        End Property

        Public Property ΣυντΠίστωσηςΣυναλ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυντΠίστωσηςΣυναλColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυντΠίστωσηςΣυναλ' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυντΠίστωσηςΣυναλColumn) = value
            End Set
        End Property

        Public Property ΣυνδεδεμένοΠαραστGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυνδεδεμένοΠαραστGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυνδεδεμένοΠαραστGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυνδεδεμένοΠαραστGUIDColumn) = value
            End Set
        End Property

        Public Property Συναλ4ΤελικόςΑγοραστήςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Συναλ4ΤελικόςΑγοραστήςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συναλ4ΤελικόςΑγοραστήςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Συναλ4ΤελικόςΑγοραστήςGUIDColumn) = value
            End Set
        End Property

        Public Property Κείμενο1() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Κείμενο1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο1' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Κείμενο1Column) = value
            End Set
        End Property

        Public Property Κείμενο2() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Κείμενο2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο2' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Κείμενο2Column) = value
            End Set
        End Property

        Public Property Κείμενο3() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Κείμενο3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο3' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Κείμενο3Column) = value
            End Set
        End Property

        Public Property Κείμενο4() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Κείμενο4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο4' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Κείμενο4Column) = value
            End Set
        End Property

        Public Property Ημερομηνία1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Ημερομηνία1Column),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία1' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Ημερομηνία1Column) = value
            End Set
        End Property

        Public Property Ημερομηνία2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Ημερομηνία2Column),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία2' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Ημερομηνία2Column) = value
            End Set
        End Property

        Public Property Ημερομηνία3() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Ημερομηνία3Column),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία3' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Ημερομηνία3Column) = value
            End Set
        End Property

        Public Property Ημερομηνία4() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Ημερομηνία4Column),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία4' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Ημερομηνία4Column) = value
            End Set
        End Property

        Public Property Αριθμός1() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Αριθμός1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός1' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Αριθμός1Column) = value
            End Set
        End Property

        Public Property Αριθμός2() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Αριθμός2Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός2' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Αριθμός2Column) = value
            End Set
        End Property

        Public Property Αριθμός3() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Αριθμός3Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός3' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Αριθμός3Column) = value
            End Set
        End Property

        Public Property Αριθμός4() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.Αριθμός4Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός4' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.Αριθμός4Column) = value
            End Set
        End Property

        Public Property ΣυσκευασίαKόλα() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυσκευασίαKόλαColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυσκευασίαKόλα' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυσκευασίαKόλαColumn) = value
            End Set
        End Property

        Public Property ΣυσκευασίαΕίδος() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυσκευασίαΕίδοςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυσκευασίαΕίδος' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυσκευασίαΕίδοςColumn) = value
            End Set
        End Property

        Public Property ΣυσκευασίαΠεριεχόμενο() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυσκευασίαΠεριεχόμενοColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυσκευασίαΠεριεχόμενο' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυσκευασίαΠεριεχόμενοColumn) = value
            End Set
        End Property

        Public Property ΣυσκευασίαPicking() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυσκευασίαPickingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυσκευασίαPicking' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυσκευασίαPickingColumn) = value
            End Set
        End Property

        Public Property ΑΠΧ_GUID_Από() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑΠΧ_GUID_ΑπόColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΠΧ_GUID_Από' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑΠΧ_GUID_ΑπόColumn) = value
            End Set
        End Property

        Public Property ΓΓΠΣΑριθμόςΦοροκάρτας() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΓΓΠΣΑριθμόςΦοροκάρταςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΓΓΠΣΑριθμόςΦοροκάρτας' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΓΓΠΣΑριθμόςΦοροκάρταςColumn) = value
            End Set
        End Property

        Public Property AA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.AAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AA' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.AAColumn) = value
            End Set
        End Property

        Public Property ΑκυρωτικόGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑκυρωτικόGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑκυρωτικόGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑκυρωτικόGUIDColumn) = value
            End Set
        End Property

        Public Property Παραλαβών() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΠαραλαβώνColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Παραλαβών' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΠαραλαβώνColumn) = value
            End Set
        End Property

        Public Property Εκδότης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΕκδότηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εκδότης' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΕκδότηςColumn) = value
            End Set
        End Property

        Public Property ΑρΚυκλΣυναλλ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑρΚυκλΣυναλλColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑρΚυκλΣυναλλ' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑρΚυκλΣυναλλColumn) = value
            End Set
        End Property

        Public Property ΣυνολικήΠοσότητα() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυνολικήΠοσότηταColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυνολικήΠοσότητα' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυνολικήΠοσότηταColumn) = value
            End Set
        End Property

        Public Property ΕργουGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΕργουGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕργουGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΕργουGUIDColumn) = value
            End Set
        End Property

        Public Property ΤιμοκατάλογοςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΤιμοκατάλογοςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤιμοκατάλογοςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΤιμοκατάλογοςGUIDColumn) = value
            End Set
        End Property

        Public Property Πόντοι() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΠόντοιColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πόντοι' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΠόντοιColumn) = value
            End Set
        End Property

        Public Function IsΑριθμόςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑριθμόςColumn)
        End Function

        Public Sub SetΑριθμόςNull()
            Me(Me.tableΠαραστατικά.ΑριθμόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασσόμενοςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυναλλασσόμενοςGUIDColumn)
        End Function

        Public Sub SetΣυναλλασσόμενοςGUIDNull()
            Me(Me.tableΠαραστατικά.ΣυναλλασσόμενοςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΔημιουργίαςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΗμερομηνίαΔημιουργίαςColumn)
        End Function

        Public Sub SetΗμερομηνίαΔημιουργίαςNull()
            Me(Me.tableΠαραστατικά.ΗμερομηνίαΔημιουργίαςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΠαραστατικούNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΗμερομηνίαΠαραστατικούColumn)
        End Function

        Public Sub SetΗμερομηνίαΠαραστατικούNull()
            Me(Me.tableΠαραστατικά.ΗμερομηνίαΠαραστατικούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΕναρξηςΑποστολήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΗμερομηνίαΕναρξηςΑποστολήςColumn)
        End Function

        Public Sub SetΗμερομηνίαΕναρξηςΑποστολήςNull()
            Me(Me.tableΠαραστατικά.ΗμερομηνίαΕναρξηςΑποστολήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιεύθυνσηΠαράδοσηςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΔιεύθυνσηΠαράδοσηςGUIDColumn)
        End Function

        Public Sub SetΔιεύθυνσηΠαράδοσηςGUIDNull()
            Me(Me.tableΠαραστατικά.ΔιεύθυνσηΠαράδοσηςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιεύθυνσηΠαράδοσηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΔιεύθυνσηΠαράδοσηςColumn)
        End Function

        Public Sub SetΔιεύθυνσηΠαράδοσηςNull()
            Me(Me.tableΠαραστατικά.ΔιεύθυνσηΠαράδοσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαρατήρησηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΠαρατήρησηColumn)
        End Function

        Public Sub SetΠαρατήρησηNull()
            Me(Me.tableΠαραστατικά.ΠαρατήρησηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικόNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΠαραστατικόColumn)
        End Function

        Public Sub SetΠαραστατικόNull()
            Me(Me.tableΠαραστατικά.ΠαραστατικόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςΠαραστατικούGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΚωδικόςΠαραστατικούGUIDColumn)
        End Function

        Public Sub SetΚωδικόςΠαραστατικούGUIDNull()
            Me(Me.tableΠαραστατικά.ΚωδικόςΠαραστατικούGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕκτυπωμένοNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΕκτυπωμένοColumn)
        End Function

        Public Sub SetΕκτυπωμένοNull()
            Me(Me.tableΠαραστατικά.ΕκτυπωμένοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚλειδωμένοNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΚλειδωμένοColumn)
        End Function

        Public Sub SetΚλειδωμένοNull()
            Me(Me.tableΠαραστατικά.ΚλειδωμένοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμημένοNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑριθμημένοColumn)
        End Function

        Public Sub SetΑριθμημένοNull()
            Me(Me.tableΠαραστατικά.ΑριθμημένοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚατηγορίαΦΠΑGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΚατηγορίαΦΠΑGUIDColumn)
        End Function

        Public Sub SetΚατηγορίαΦΠΑGUIDNull()
            Me(Me.tableΠαραστατικά.ΚατηγορίαΦΠΑGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤρόποςΠληρωμήςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΤρόποςΠληρωμήςGUIDColumn)
        End Function

        Public Sub SetΤρόποςΠληρωμήςGUIDNull()
            Me(Me.tableΠαραστατικά.ΤρόποςΠληρωμήςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣκοπόςΔιακίνησηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣκοπόςΔιακίνησηςColumn)
        End Function

        Public Sub SetΣκοπόςΔιακίνησηςNull()
            Me(Me.tableΠαραστατικά.ΣκοπόςΔιακίνησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΕξόφλησηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΗμερομηνίαΕξόφλησηςColumn)
        End Function

        Public Sub SetΗμερομηνίαΕξόφλησηςNull()
            Me(Me.tableΠαραστατικά.ΗμερομηνίαΕξόφλησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣχετικήΕίσπραξηΠληρωμήΠαρGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣχετικήΕίσπραξηΠληρωμήΠαρGUIDColumn)
        End Function

        Public Sub SetΣχετικήΕίσπραξηΠληρωμήΠαρGUIDNull()
            Me(Me.tableΠαραστατικά.ΣχετικήΕίσπραξηΠληρωμήΠαρGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣεΕκκρεμότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣεΕκκρεμότηταColumn)
        End Function

        Public Sub SetΣεΕκκρεμότηταNull()
            Me(Me.tableΠαραστατικά.ΣεΕκκρεμότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠροσΜετασχNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΠροσΜετασχColumn)
        End Function

        Public Sub SetΠροσΜετασχNull()
            Me(Me.tableΠαραστατικά.ΠροσΜετασχColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕίναιΑκυρωμένοNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΕίναιΑκυρωμένοColumn)
        End Function

        Public Sub SetΕίναιΑκυρωμένοNull()
            Me(Me.tableΠαραστατικά.ΕίναιΑκυρωμένοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμόςΑκυρωτικούNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑριθμόςΑκυρωτικούColumn)
        End Function

        Public Sub SetΑριθμόςΑκυρωτικούNull()
            Me(Me.tableΠαραστατικά.ΑριθμόςΑκυρωτικούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΑκυρωτικούNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΗμερομηνίαΑκυρωτικούColumn)
        End Function

        Public Sub SetΗμερομηνίαΑκυρωτικούNull()
            Me(Me.tableΠαραστατικά.ΗμερομηνίαΑκυρωτικούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑκυρωτικόΠαραστατικόNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑκυρωτικόΠαραστατικόColumn)
        End Function

        Public Sub SetΑκυρωτικόΠαραστατικόNull()
            Me(Me.tableΠαραστατικά.ΑκυρωτικόΠαραστατικόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξίαΚίνησηςΕιδώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑξίαΚίνησηςΕιδώνColumn)
        End Function

        Public Sub SetΑξίαΚίνησηςΕιδώνNull()
            Me(Me.tableΠαραστατικά.ΑξίαΚίνησηςΕιδώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξίαΚίνησηςΧρηματNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑξίαΚίνησηςΧρηματColumn)
        End Function

        Public Sub SetΑξίαΚίνησηςΧρηματNull()
            Me(Me.tableΠαραστατικά.ΑξίαΚίνησηςΧρηματColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΠΧ_GUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑΠΧ_GUIDColumn)
        End Function

        Public Sub SetΑΠΧ_GUIDNull()
            Me(Me.tableΠαραστατικά.ΑΠΧ_GUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠωλητήςIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΠωλητήςIDColumn)
        End Function

        Public Sub SetΠωλητήςIDNull()
            Me(Me.tableΠαραστατικά.ΠωλητήςIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΩραΑποστολήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΩραΑποστολήςColumn)
        End Function

        Public Sub SetΩραΑποστολήςNull()
            Me(Me.tableΠαραστατικά.ΩραΑποστολήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑυτοκίνητοIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑυτοκίνητοIDColumn)
        End Function

        Public Sub SetΑυτοκίνητοIDNull()
            Me(Me.tableΠαραστατικά.ΑυτοκίνητοIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδικόΚείμενο1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΕιδικόΚείμενο1Column)
        End Function

        Public Sub SetΕιδικόΚείμενο1Null()
            Me(Me.tableΠαραστατικά.ΕιδικόΚείμενο1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδικόΚείμενο2Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΕιδικόΚείμενο2Column)
        End Function

        Public Sub SetΕιδικόΚείμενο2Null()
            Me(Me.tableΠαραστατικά.ΕιδικόΚείμενο2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑιτιολογίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑιτιολογίαColumn)
        End Function

        Public Sub SetΑιτιολογίαNull()
            Me(Me.tableΠαραστατικά.ΑιτιολογίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚαθαρήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΚαθαρήΑξίαColumn)
        End Function

        Public Sub SetΚαθαρήΑξίαNull()
            Me(Me.tableΠαραστατικά.ΚαθαρήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξίαΦΠΑNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑξίαΦΠΑColumn)
        End Function

        Public Sub SetΑξίαΦΠΑNull()
            Me(Me.tableΠαραστατικά.ΑξίαΦΠΑColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚρατήσειςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΚρατήσειςColumn)
        End Function

        Public Sub SetΚρατήσειςNull()
            Me(Me.tableΠαραστατικά.ΚρατήσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠληρωτέοNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΠληρωτέοColumn)
        End Function

        Public Sub SetΠληρωτέοNull()
            Me(Me.tableΠαραστατικά.ΠληρωτέοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚρατήσειςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΚρατήσειςGUIDColumn)
        End Function

        Public Sub SetΚρατήσειςGUIDNull()
            Me(Me.tableΠαραστατικά.ΚρατήσειςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFlag1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Flag1Column)
        End Function

        Public Sub SetFlag1Null()
            Me(Me.tableΠαραστατικά.Flag1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣΝGuidNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣΝGuidColumn)
        End Function

        Public Sub SetΣΝGuidNull()
            Me(Me.tableΠαραστατικά.ΣΝGuidColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλ1ΑποστολέαςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Συναλ1ΑποστολέαςGUIDColumn)
        End Function

        Public Sub SetΣυναλ1ΑποστολέαςGUIDNull()
            Me(Me.tableΠαραστατικά.Συναλ1ΑποστολέαςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλ2ΕντολέαςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Συναλ2ΕντολέαςGUIDColumn)
        End Function

        Public Sub SetΣυναλ2ΕντολέαςGUIDNull()
            Me(Me.tableΠαραστατικά.Συναλ2ΕντολέαςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλ3ΠαραλήπτηςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Συναλ3ΠαραλήπτηςGUIDColumn)
        End Function

        Public Sub SetΣυναλ3ΠαραλήπτηςGUIDNull()
            Me(Me.tableΠαραστατικά.Συναλ3ΠαραλήπτηςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλ1ΑποστολέαςΧρέωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Συναλ1ΑποστολέαςΧρέωσηColumn)
        End Function

        Public Sub SetΣυναλ1ΑποστολέαςΧρέωσηNull()
            Me(Me.tableΠαραστατικά.Συναλ1ΑποστολέαςΧρέωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλ2ΕντολέαςΧρέωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Συναλ2ΕντολέαςΧρέωσηColumn)
        End Function

        Public Sub SetΣυναλ2ΕντολέαςΧρέωσηNull()
            Me(Me.tableΠαραστατικά.Συναλ2ΕντολέαςΧρέωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλ3ΠαραλήπτηςΧρέωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Συναλ3ΠαραλήπτηςΧρέωσηColumn)
        End Function

        Public Sub SetΣυναλ3ΠαραλήπτηςΧρέωσηNull()
            Me(Me.tableΠαραστατικά.Συναλ3ΠαραλήπτηςΧρέωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFlag2Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Flag2Column)
        End Function

        Public Sub SetFlag2Null()
            Me(Me.tableΠαραστατικά.Flag2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξία1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Αξία1Column)
        End Function

        Public Sub SetΑξία1Null()
            Me(Me.tableΠαραστατικά.Αξία1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑυτοκίνητοΣυναλλGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑυτοκίνητοΣυναλλGUIDColumn)
        End Function

        Public Sub SetΑυτοκίνητοΣυναλλGUIDNull()
            Me(Me.tableΠαραστατικά.ΑυτοκίνητοΣυναλλGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣχετικάNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣχετικάColumn)
        End Function

        Public Sub SetΣχετικάNull()
            Me(Me.tableΠαραστατικά.ΣχετικάColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμητήςΗμερολογίουGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑριθμητήςΗμερολογίουGUIDColumn)
        End Function

        Public Sub SetΑριθμητήςΗμερολογίουGUIDNull()
            Me(Me.tableΠαραστατικά.ΑριθμητήςΗμερολογίουGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμόςΗμερολογίουNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑριθμόςΗμερολογίουColumn)
        End Function

        Public Sub SetΑριθμόςΗμερολογίουNull()
            Me(Me.tableΠαραστατικά.ΑριθμόςΗμερολογίουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικόΗμερολογίουNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΠαραστατικόΗμερολογίουColumn)
        End Function

        Public Sub SetΠαραστατικόΗμερολογίουNull()
            Me(Me.tableΠαραστατικά.ΠαραστατικόΗμερολογίουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΗμερολογίουNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΗμερομηνίαΗμερολογίουColumn)
        End Function

        Public Sub SetΗμερομηνίαΗμερολογίουNull()
            Me(Me.tableΠαραστατικά.ΗμερομηνίαΗμερολογίουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Isflag3Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.flag3Column)
        End Function

        Public Sub Setflag3Null()
            Me(Me.tableΠαραστατικά.flag3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGuidForUpdateNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.GuidForUpdateColumn)
        End Function

        Public Sub SetGuidForUpdateNull()
            Me(Me.tableΠαραστατικά.GuidForUpdateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.LastUpdateColumn)
        End Function

        Public Sub SetLastUpdateNull()
            Me(Me.tableΠαραστατικά.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυντΧρεώσηςΣυναλNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυντΧρεώσηςΣυναλColumn)
        End Function

        Public Sub SetΣυντΧρεώσηςΣυναλNull()
            Me(Me.tableΠαραστατικά.ΣυντΧρεώσηςΣυναλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυντΠίστωσηςΣυναλNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυντΠίστωσηςΣυναλColumn)
        End Function

        Public Sub SetΣυντΠίστωσηςΣυναλNull()
            Me(Me.tableΠαραστατικά.ΣυντΠίστωσηςΣυναλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυνδεδεμένοΠαραστGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυνδεδεμένοΠαραστGUIDColumn)
        End Function

        Public Sub SetΣυνδεδεμένοΠαραστGUIDNull()
            Me(Me.tableΠαραστατικά.ΣυνδεδεμένοΠαραστGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλ4ΤελικόςΑγοραστήςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Συναλ4ΤελικόςΑγοραστήςGUIDColumn)
        End Function

        Public Sub SetΣυναλ4ΤελικόςΑγοραστήςGUIDNull()
            Me(Me.tableΠαραστατικά.Συναλ4ΤελικόςΑγοραστήςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Κείμενο1Column)
        End Function

        Public Sub SetΚείμενο1Null()
            Me(Me.tableΠαραστατικά.Κείμενο1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο2Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Κείμενο2Column)
        End Function

        Public Sub SetΚείμενο2Null()
            Me(Me.tableΠαραστατικά.Κείμενο2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο3Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Κείμενο3Column)
        End Function

        Public Sub SetΚείμενο3Null()
            Me(Me.tableΠαραστατικά.Κείμενο3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο4Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Κείμενο4Column)
        End Function

        Public Sub SetΚείμενο4Null()
            Me(Me.tableΠαραστατικά.Κείμενο4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Ημερομηνία1Column)
        End Function

        Public Sub SetΗμερομηνία1Null()
            Me(Me.tableΠαραστατικά.Ημερομηνία1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία2Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Ημερομηνία2Column)
        End Function

        Public Sub SetΗμερομηνία2Null()
            Me(Me.tableΠαραστατικά.Ημερομηνία2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία3Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Ημερομηνία3Column)
        End Function

        Public Sub SetΗμερομηνία3Null()
            Me(Me.tableΠαραστατικά.Ημερομηνία3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία4Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Ημερομηνία4Column)
        End Function

        Public Sub SetΗμερομηνία4Null()
            Me(Me.tableΠαραστατικά.Ημερομηνία4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Αριθμός1Column)
        End Function

        Public Sub SetΑριθμός1Null()
            Me(Me.tableΠαραστατικά.Αριθμός1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός2Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Αριθμός2Column)
        End Function

        Public Sub SetΑριθμός2Null()
            Me(Me.tableΠαραστατικά.Αριθμός2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός3Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Αριθμός3Column)
        End Function

        Public Sub SetΑριθμός3Null()
            Me(Me.tableΠαραστατικά.Αριθμός3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός4Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Αριθμός4Column)
        End Function

        Public Sub SetΑριθμός4Null()
            Me(Me.tableΠαραστατικά.Αριθμός4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυσκευασίαKόλαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυσκευασίαKόλαColumn)
        End Function

        Public Sub SetΣυσκευασίαKόλαNull()
            Me(Me.tableΠαραστατικά.ΣυσκευασίαKόλαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυσκευασίαΕίδοςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυσκευασίαΕίδοςColumn)
        End Function

        Public Sub SetΣυσκευασίαΕίδοςNull()
            Me(Me.tableΠαραστατικά.ΣυσκευασίαΕίδοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυσκευασίαΠεριεχόμενοNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυσκευασίαΠεριεχόμενοColumn)
        End Function

        Public Sub SetΣυσκευασίαΠεριεχόμενοNull()
            Me(Me.tableΠαραστατικά.ΣυσκευασίαΠεριεχόμενοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυσκευασίαPickingNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυσκευασίαPickingColumn)
        End Function

        Public Sub SetΣυσκευασίαPickingNull()
            Me(Me.tableΠαραστατικά.ΣυσκευασίαPickingColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΠΧ_GUID_ΑπόNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑΠΧ_GUID_ΑπόColumn)
        End Function

        Public Sub SetΑΠΧ_GUID_ΑπόNull()
            Me(Me.tableΠαραστατικά.ΑΠΧ_GUID_ΑπόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΓΓΠΣΑριθμόςΦοροκάρταςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΓΓΠΣΑριθμόςΦοροκάρταςColumn)
        End Function

        Public Sub SetΓΓΠΣΑριθμόςΦοροκάρταςNull()
            Me(Me.tableΠαραστατικά.ΓΓΠΣΑριθμόςΦοροκάρταςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAANull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.AAColumn)
        End Function

        Public Sub SetAANull()
            Me(Me.tableΠαραστατικά.AAColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑκυρωτικόGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑκυρωτικόGUIDColumn)
        End Function

        Public Sub SetΑκυρωτικόGUIDNull()
            Me(Me.tableΠαραστατικά.ΑκυρωτικόGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραλαβώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΠαραλαβώνColumn)
        End Function

        Public Sub SetΠαραλαβώνNull()
            Me(Me.tableΠαραστατικά.ΠαραλαβώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕκδότηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΕκδότηςColumn)
        End Function

        Public Sub SetΕκδότηςNull()
            Me(Me.tableΠαραστατικά.ΕκδότηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑρΚυκλΣυναλλNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑρΚυκλΣυναλλColumn)
        End Function

        Public Sub SetΑρΚυκλΣυναλλNull()
            Me(Me.tableΠαραστατικά.ΑρΚυκλΣυναλλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυνολικήΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυνολικήΠοσότηταColumn)
        End Function

        Public Sub SetΣυνολικήΠοσότηταNull()
            Me(Me.tableΠαραστατικά.ΣυνολικήΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕργουGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΕργουGUIDColumn)
        End Function

        Public Sub SetΕργουGUIDNull()
            Me(Me.tableΠαραστατικά.ΕργουGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤιμοκατάλογοςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΤιμοκατάλογοςGUIDColumn)
        End Function

        Public Sub SetΤιμοκατάλογοςGUIDNull()
            Me(Me.tableΠαραστατικά.ΤιμοκατάλογοςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠόντοιNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΠόντοιColumn)
        End Function

        Public Sub SetΠόντοιNull()
            Me(Me.tableΠαραστατικά.ΠόντοιColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function GetΧρήματαΚινήσειςRows() As ΧρήματαΚινήσειςRow()
            If (Me.Table.ChildRelations("Παραστατικά_ΧρήματαΚινήσεις") Is Nothing) Then
                Return New ΧρήματαΚινήσειςRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Παραστατικά_ΧρήματαΚινήσεις")),ΧρήματαΚινήσειςRow())
            End If
        End Function
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΠαραστατικάRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΠαραστατικάRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΠαραστατικάRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΠαραστατικάRow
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
    Partial Public Class ΧρήματαΚινήσειςDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΧρήματαΚινήσειςRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΠαραστατικόGUID As Global.System.Data.DataColumn

        Private columnΧρήματαGUID As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΛήξης As Global.System.Data.DataColumn

        Private columnΑιτιολογία As Global.System.Data.DataColumn

        Private columnΑριθμόςΑξιογράφου As Global.System.Data.DataColumn

        Private columnΤράπεζαGUID As Global.System.Data.DataColumn

        Private columnΑξία As Global.System.Data.DataColumn

        Private columnLastUpdate As Global.System.Data.DataColumn

        Private columnΧρΛογαριασμόςGUID As Global.System.Data.DataColumn

        Private columnΧρΛογαριασμόςΑπόGUID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΧρήματαΚινήσεις"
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

        Public ReadOnly Property ΠαραστατικόGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικόGUID
            End Get
        End Property

        Public ReadOnly Property ΧρήματαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήματαGUID
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΛήξηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΛήξης
            End Get
        End Property

        Public ReadOnly Property ΑιτιολογίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑιτιολογία
            End Get
        End Property

        Public ReadOnly Property ΑριθμόςΑξιογράφουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμόςΑξιογράφου
            End Get
        End Property

        Public ReadOnly Property ΤράπεζαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤράπεζαGUID
            End Get
        End Property

        Public ReadOnly Property ΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξία
            End Get
        End Property

        Public ReadOnly Property LastUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdate
            End Get
        End Property

        Public ReadOnly Property ΧρΛογαριασμόςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρΛογαριασμόςGUID
            End Get
        End Property

        Public ReadOnly Property ΧρΛογαριασμόςΑπόGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρΛογαριασμόςΑπόGUID
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΧρήματαΚινήσειςRow
            Get
                Return CType(Me.Rows(index),ΧρήματαΚινήσειςRow)
            End Get
        End Property

        Public Event ΧρήματαΚινήσειςRowChanging As ΧρήματαΚινήσειςRowChangeEventHandler

        Public Event ΧρήματαΚινήσειςRowChanged As ΧρήματαΚινήσειςRowChangeEventHandler

        Public Event ΧρήματαΚινήσειςRowDeleting As ΧρήματαΚινήσειςRowChangeEventHandler

        Public Event ΧρήματαΚινήσειςRowDeleted As ΧρήματαΚινήσειςRowChangeEventHandler

        Public Overloads Sub AddΧρήματαΚινήσειςRow(ByVal row As ΧρήματαΚινήσειςRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΧρήματαΚινήσειςRow(ByVal id As Global.System.Guid, ByVal ΠαραστατικόGUID As Global.System.Guid, ByVal ΧρήματαGUID As Global.System.Guid, ByVal ΗμερομηνίαΛήξης As Date, ByVal Αιτιολογία As String, ByVal ΑριθμόςΑξιογράφου As String, ByVal ΤράπεζαGUID As Global.System.Guid, ByVal Αξία As Decimal, ByVal LastUpdate As Date, ByVal ΧρΛογαριασμόςGUID As Global.System.Guid, ByVal ΧρΛογαριασμόςΑπόGUID As Global.System.Guid) As ΧρήματαΚινήσειςRow
            Dim rowΧρήματαΚινήσειςRow As ΧρήματαΚινήσειςRow = CType(Me.NewRow,ΧρήματαΚινήσειςRow)
            Dim columnValuesArray() As Object = New Object() {id, ΠαραστατικόGUID, ΧρήματαGUID, ΗμερομηνίαΛήξης, Αιτιολογία, ΑριθμόςΑξιογράφου, ΤράπεζαGUID, Αξία, LastUpdate, ΧρΛογαριασμόςGUID, ΧρΛογαριασμόςΑπόGUID}
            rowΧρήματαΚινήσειςRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΧρήματαΚινήσειςRow)
            Return rowΧρήματαΚινήσειςRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΧρήματαΚινήσειςRow
            Return CType(Me.Rows.Find(New Object() {id}),ΧρήματαΚινήσειςRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΧρήματαΚινήσειςDataTable = CType(MyBase.Clone,ΧρήματαΚινήσειςDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΧρήματαΚινήσειςDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΠαραστατικόGUID = MyBase.Columns("ΠαραστατικόGUID")
            Me.columnΧρήματαGUID = MyBase.Columns("ΧρήματαGUID")
            Me.columnΗμερομηνίαΛήξης = MyBase.Columns("ΗμερομηνίαΛήξης")
            Me.columnΑιτιολογία = MyBase.Columns("Αιτιολογία")
            Me.columnΑριθμόςΑξιογράφου = MyBase.Columns("ΑριθμόςΑξιογράφου")
            Me.columnΤράπεζαGUID = MyBase.Columns("ΤράπεζαGUID")
            Me.columnΑξία = MyBase.Columns("Αξία")
            Me.columnLastUpdate = MyBase.Columns("LastUpdate")
            Me.columnΧρΛογαριασμόςGUID = MyBase.Columns("ΧρΛογαριασμόςGUID")
            Me.columnΧρΛογαριασμόςΑπόGUID = MyBase.Columns("ΧρΛογαριασμόςΑπόGUID")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠαραστατικόGUID = New Global.System.Data.DataColumn("ΠαραστατικόGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικόGUID)
            Me.columnΧρήματαGUID = New Global.System.Data.DataColumn("ΧρήματαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήματαGUID)
            Me.columnΗμερομηνίαΛήξης = New Global.System.Data.DataColumn("ΗμερομηνίαΛήξης", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΛήξης)
            Me.columnΑιτιολογία = New Global.System.Data.DataColumn("Αιτιολογία", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑιτιολογία)
            Me.columnΑριθμόςΑξιογράφου = New Global.System.Data.DataColumn("ΑριθμόςΑξιογράφου", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμόςΑξιογράφου)
            Me.columnΤράπεζαGUID = New Global.System.Data.DataColumn("ΤράπεζαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤράπεζαGUID)
            Me.columnΑξία = New Global.System.Data.DataColumn("Αξία", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξία)
            Me.columnLastUpdate = New Global.System.Data.DataColumn("LastUpdate", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdate)
            Me.columnΧρΛογαριασμόςGUID = New Global.System.Data.DataColumn("ΧρΛογαριασμόςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρΛογαριασμόςGUID)
            Me.columnΧρΛογαριασμόςΑπόGUID = New Global.System.Data.DataColumn("ΧρΛογαριασμόςΑπόGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρΛογαριασμόςΑπόGUID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΧρήματαΚινήσειςRow() As ΧρήματαΚινήσειςRow
            Return CType(Me.NewRow,ΧρήματαΚινήσειςRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΧρήματαΚινήσειςRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΧρήματαΚινήσειςRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΧρήματαΚινήσειςRowChanged(Me, New ΧρήματαΚινήσειςRowChangeEvent(CType(e.Row,ΧρήματαΚινήσειςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΧρήματαΚινήσειςRowChanging(Me, New ΧρήματαΚινήσειςRowChangeEvent(CType(e.Row,ΧρήματαΚινήσειςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΧρήματαΚινήσειςRowDeleted(Me, New ΧρήματαΚινήσειςRowChangeEvent(CType(e.Row,ΧρήματαΚινήσειςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΧρήματαΚινήσειςRowDeleting(Me, New ΧρήματαΚινήσειςRowChangeEvent(CType(e.Row,ΧρήματαΚινήσειςRow), e.Action))
        End Sub

        Public Sub RemoveΧρήματαΚινήσειςRow(ByVal row As ΧρήματαΚινήσειςRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΧρήματαΚινήσειςRow
        Inherits Global.System.Data.DataRow

        Private tableΧρήματαΚινήσεις As ΧρήματαΚινήσειςDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΧρήματαΚινήσεις = CType(Me.Table,ΧρήματαΚινήσειςDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΧρήματαΚινήσεις.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΧρήματαΚινήσεις.idColumn) = value
            End Set
        End Property

        Public Property ΠαραστατικόGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΚινήσεις.ΠαραστατικόGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικόGUID' in table 'ΧρήματαΚινήσεις' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΚινήσεις.ΠαραστατικόGUIDColumn) = value
            End Set
        End Property

        Public Property ΧρήματαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΚινήσεις.ΧρήματαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήματαGUID' in table 'ΧρήματαΚινήσεις' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΚινήσεις.ΧρήματαGUIDColumn) = value
            End Set
        End Property

        Public Property ΗμερομηνίαΛήξης() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΚινήσεις.ΗμερομηνίαΛήξηςColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΛήξης' in table 'ΧρήματαΚινήσεις' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΚινήσεις.ΗμερομηνίαΛήξηςColumn) = value
            End Set
        End Property

        Public Property Αιτιολογία() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΚινήσεις.ΑιτιολογίαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αιτιολογία' in table 'ΧρήματαΚινήσεις' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΚινήσεις.ΑιτιολογίαColumn) = value
            End Set
        End Property

        Public Property ΑριθμόςΑξιογράφου() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΚινήσεις.ΑριθμόςΑξιογράφουColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑριθμόςΑξιογράφου' in table 'ΧρήματαΚινήσεις' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΚινήσεις.ΑριθμόςΑξιογράφουColumn) = value
            End Set
        End Property

        Public Property ΤράπεζαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΚινήσεις.ΤράπεζαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤράπεζαGUID' in table 'ΧρήματαΚινήσεις' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΚινήσεις.ΤράπεζαGUIDColumn) = value
            End Set
        End Property

        Public Property Αξία() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΚινήσεις.ΑξίαColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αξία' in table 'ΧρήματαΚινήσεις' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΚινήσεις.ΑξίαColumn) = value
            End Set
        End Property

        Public Property LastUpdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΚινήσεις.LastUpdateColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdate' in table 'ΧρήματαΚινήσεις' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΚινήσεις.LastUpdateColumn) = value
            End Set
        End Property

        Public Property ΧρΛογαριασμόςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΚινήσεις.ΧρΛογαριασμόςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρΛογαριασμόςGUID' in table 'ΧρήματαΚινήσεις' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΚινήσεις.ΧρΛογαριασμόςGUIDColumn) = value
            End Set
        End Property

        Public Property ΧρΛογαριασμόςΑπόGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΚινήσεις.ΧρΛογαριασμόςΑπόGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρΛογαριασμόςΑπόGUID' in table 'ΧρήματαΚινήσεις' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΚινήσεις.ΧρΛογαριασμόςΑπόGUIDColumn) = value
            End Set
        End Property

        Public Property ΠαραστατικάRow() As ΠαραστατικάRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Παραστατικά_ΧρήματαΚινήσεις")),ΠαραστατικάRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Παραστατικά_ΧρήματαΚινήσεις"))
            End Set
        End Property

        Public Function IsΠαραστατικόGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΚινήσεις.ΠαραστατικόGUIDColumn)
        End Function

        Public Sub SetΠαραστατικόGUIDNull()
            Me(Me.tableΧρήματαΚινήσεις.ΠαραστατικόGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήματαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΚινήσεις.ΧρήματαGUIDColumn)
        End Function

        Public Sub SetΧρήματαGUIDNull()
            Me(Me.tableΧρήματαΚινήσεις.ΧρήματαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΛήξηςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΚινήσεις.ΗμερομηνίαΛήξηςColumn)
        End Function

        Public Sub SetΗμερομηνίαΛήξηςNull()
            Me(Me.tableΧρήματαΚινήσεις.ΗμερομηνίαΛήξηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑιτιολογίαNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΚινήσεις.ΑιτιολογίαColumn)
        End Function

        Public Sub SetΑιτιολογίαNull()
            Me(Me.tableΧρήματαΚινήσεις.ΑιτιολογίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμόςΑξιογράφουNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΚινήσεις.ΑριθμόςΑξιογράφουColumn)
        End Function

        Public Sub SetΑριθμόςΑξιογράφουNull()
            Me(Me.tableΧρήματαΚινήσεις.ΑριθμόςΑξιογράφουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤράπεζαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΚινήσεις.ΤράπεζαGUIDColumn)
        End Function

        Public Sub SetΤράπεζαGUIDNull()
            Me(Me.tableΧρήματαΚινήσεις.ΤράπεζαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΚινήσεις.ΑξίαColumn)
        End Function

        Public Sub SetΑξίαNull()
            Me(Me.tableΧρήματαΚινήσεις.ΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΚινήσεις.LastUpdateColumn)
        End Function

        Public Sub SetLastUpdateNull()
            Me(Me.tableΧρήματαΚινήσεις.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρΛογαριασμόςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΚινήσεις.ΧρΛογαριασμόςGUIDColumn)
        End Function

        Public Sub SetΧρΛογαριασμόςGUIDNull()
            Me(Me.tableΧρήματαΚινήσεις.ΧρΛογαριασμόςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρΛογαριασμόςΑπόGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΚινήσεις.ΧρΛογαριασμόςΑπόGUIDColumn)
        End Function

        Public Sub SetΧρΛογαριασμόςΑπόGUIDNull()
            Me(Me.tableΧρήματαΚινήσεις.ΧρΛογαριασμόςΑπόGUIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΧρήματαΚινήσειςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΧρήματαΚινήσειςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΧρήματαΚινήσειςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΧρήματαΚινήσειςRow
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
    Partial Public Class ΧρήματαΛογαριασμοίDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΧρήματαΛογαριασμοίRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Private columnΑνενεργός As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΧρήματαΛογαριασμοί"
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

        Public ReadOnly Property ΑνενεργόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑνενεργός
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΧρήματαΛογαριασμοίRow
            Get
                Return CType(Me.Rows(index),ΧρήματαΛογαριασμοίRow)
            End Get
        End Property

        Public Event ΧρήματαΛογαριασμοίRowChanging As ΧρήματαΛογαριασμοίRowChangeEventHandler

        Public Event ΧρήματαΛογαριασμοίRowChanged As ΧρήματαΛογαριασμοίRowChangeEventHandler

        Public Event ΧρήματαΛογαριασμοίRowDeleting As ΧρήματαΛογαριασμοίRowChangeEventHandler

        Public Event ΧρήματαΛογαριασμοίRowDeleted As ΧρήματαΛογαριασμοίRowChangeEventHandler

        Public Overloads Sub AddΧρήματαΛογαριασμοίRow(ByVal row As ΧρήματαΛογαριασμοίRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΧρήματαΛογαριασμοίRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String, ByVal Ανενεργός As Boolean) As ΧρήματαΛογαριασμοίRow
            Dim rowΧρήματαΛογαριασμοίRow As ΧρήματαΛογαριασμοίRow = CType(Me.NewRow,ΧρήματαΛογαριασμοίRow)
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή, Ανενεργός}
            rowΧρήματαΛογαριασμοίRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΧρήματαΛογαριασμοίRow)
            Return rowΧρήματαΛογαριασμοίRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΧρήματαΛογαριασμοίRow
            Return CType(Me.Rows.Find(New Object() {id}),ΧρήματαΛογαριασμοίRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΧρήματαΛογαριασμοίDataTable = CType(MyBase.Clone,ΧρήματαΛογαριασμοίDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΧρήματαΛογαριασμοίDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnΑνενεργός = MyBase.Columns("Ανενεργός")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.columnΑνενεργός = New Global.System.Data.DataColumn("Ανενεργός", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑνενεργός)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΧρήματαΛογαριασμοίRow() As ΧρήματαΛογαριασμοίRow
            Return CType(Me.NewRow,ΧρήματαΛογαριασμοίRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΧρήματαΛογαριασμοίRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΧρήματαΛογαριασμοίRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΧρήματαΛογαριασμοίRowChanged(Me, New ΧρήματαΛογαριασμοίRowChangeEvent(CType(e.Row,ΧρήματαΛογαριασμοίRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΧρήματαΛογαριασμοίRowChanging(Me, New ΧρήματαΛογαριασμοίRowChangeEvent(CType(e.Row,ΧρήματαΛογαριασμοίRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΧρήματαΛογαριασμοίRowDeleted(Me, New ΧρήματαΛογαριασμοίRowChangeEvent(CType(e.Row,ΧρήματαΛογαριασμοίRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΧρήματαΛογαριασμοίRowDeleting(Me, New ΧρήματαΛογαριασμοίRowChangeEvent(CType(e.Row,ΧρήματαΛογαριασμοίRow), e.Action))
        End Sub

        Public Sub RemoveΧρήματαΛογαριασμοίRow(ByVal row As ΧρήματαΛογαριασμοίRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΧρήματαΛογαριασμοίRow
        Inherits Global.System.Data.DataRow

        Private tableΧρήματαΛογαριασμοί As ΧρήματαΛογαριασμοίDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΧρήματαΛογαριασμοί = CType(Me.Table,ΧρήματαΛογαριασμοίDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΧρήματαΛογαριασμοί.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΧρήματαΛογαριασμοί.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΛογαριασμοί.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΧρήματαΛογαριασμοί' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΛογαριασμοί.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Property Ανενεργός() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΛογαριασμοί.ΑνενεργόςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ανενεργός' in table 'ΧρήματαΛογαριασμοί' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΛογαριασμοί.ΑνενεργόςColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΛογαριασμοί.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΧρήματαΛογαριασμοί.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑνενεργόςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΛογαριασμοί.ΑνενεργόςColumn)
        End Function

        Public Sub SetΑνενεργόςNull()
            Me(Me.tableΧρήματαΛογαριασμοί.ΑνενεργόςColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΧρήματαΛογαριασμοίRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΧρήματαΛογαριασμοίRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΧρήματαΛογαριασμοίRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΧρήματαΛογαριασμοίRow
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
    Partial Public Class ΧρήματαΑναλυτικάDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΧρήματαΑναλυτικάRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΣτοιχείαΕκδότη As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΕκδοσης As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΛήξης As Global.System.Data.DataColumn

        Private columnΑριθμός As Global.System.Data.DataColumn

        Private columnΑξία As Global.System.Data.DataColumn

        Private columnΕξοφλημένο As Global.System.Data.DataColumn

        Private columnΑκυρωμένο As Global.System.Data.DataColumn

        Private columnΕπωνυμία As Global.System.Data.DataColumn

        Private columnΤράπεζα As Global.System.Data.DataColumn

        Private columnΤύποςΑξιογράφου As Global.System.Data.DataColumn

        Private columnΚατάσταση As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΧρήματαΑναλυτικά"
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

        Public ReadOnly Property ΣτοιχείαΕκδότηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣτοιχείαΕκδότη
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΕκδοσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΕκδοσης
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΛήξηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΛήξης
            End Get
        End Property

        Public ReadOnly Property ΑριθμόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός
            End Get
        End Property

        Public ReadOnly Property ΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξία
            End Get
        End Property

        Public ReadOnly Property ΕξοφλημένοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕξοφλημένο
            End Get
        End Property

        Public ReadOnly Property ΑκυρωμένοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑκυρωμένο
            End Get
        End Property

        Public ReadOnly Property ΕπωνυμίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπωνυμία
            End Get
        End Property

        Public ReadOnly Property ΤράπεζαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤράπεζα
            End Get
        End Property

        Public ReadOnly Property ΤύποςΑξιογράφουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤύποςΑξιογράφου
            End Get
        End Property

        Public ReadOnly Property ΚατάστασηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚατάσταση
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΧρήματαΑναλυτικάRow
            Get
                Return CType(Me.Rows(index),ΧρήματαΑναλυτικάRow)
            End Get
        End Property

        Public Event ΧρήματαΑναλυτικάRowChanging As ΧρήματαΑναλυτικάRowChangeEventHandler

        Public Event ΧρήματαΑναλυτικάRowChanged As ΧρήματαΑναλυτικάRowChangeEventHandler

        Public Event ΧρήματαΑναλυτικάRowDeleting As ΧρήματαΑναλυτικάRowChangeEventHandler

        Public Event ΧρήματαΑναλυτικάRowDeleted As ΧρήματαΑναλυτικάRowChangeEventHandler

        Public Overloads Sub AddΧρήματαΑναλυτικάRow(ByVal row As ΧρήματαΑναλυτικάRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΧρήματαΑναλυτικάRow(ByVal id As Global.System.Guid, ByVal ΣτοιχείαΕκδότη As String, ByVal ΗμερομηνίαΕκδοσης As String, ByVal ΗμερομηνίαΛήξης As String, ByVal Αριθμός As String, ByVal Αξία As String, ByVal Εξοφλημένο As String, ByVal Ακυρωμένο As String, ByVal Επωνυμία As String, ByVal Τράπεζα As String, ByVal ΤύποςΑξιογράφου As String, ByVal Κατάσταση As String) As ΧρήματαΑναλυτικάRow
            Dim rowΧρήματαΑναλυτικάRow As ΧρήματαΑναλυτικάRow = CType(Me.NewRow,ΧρήματαΑναλυτικάRow)
            Dim columnValuesArray() As Object = New Object() {id, ΣτοιχείαΕκδότη, ΗμερομηνίαΕκδοσης, ΗμερομηνίαΛήξης, Αριθμός, Αξία, Εξοφλημένο, Ακυρωμένο, Επωνυμία, Τράπεζα, ΤύποςΑξιογράφου, Κατάσταση}
            rowΧρήματαΑναλυτικάRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΧρήματαΑναλυτικάRow)
            Return rowΧρήματαΑναλυτικάRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΧρήματαΑναλυτικάRow
            Return CType(Me.Rows.Find(New Object() {id}),ΧρήματαΑναλυτικάRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΧρήματαΑναλυτικάDataTable = CType(MyBase.Clone,ΧρήματαΑναλυτικάDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΧρήματαΑναλυτικάDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΣτοιχείαΕκδότη = MyBase.Columns("ΣτοιχείαΕκδότη")
            Me.columnΗμερομηνίαΕκδοσης = MyBase.Columns("ΗμερομηνίαΕκδοσης")
            Me.columnΗμερομηνίαΛήξης = MyBase.Columns("ΗμερομηνίαΛήξης")
            Me.columnΑριθμός = MyBase.Columns("Αριθμός")
            Me.columnΑξία = MyBase.Columns("Αξία")
            Me.columnΕξοφλημένο = MyBase.Columns("Εξοφλημένο")
            Me.columnΑκυρωμένο = MyBase.Columns("Ακυρωμένο")
            Me.columnΕπωνυμία = MyBase.Columns("Επωνυμία")
            Me.columnΤράπεζα = MyBase.Columns("Τράπεζα")
            Me.columnΤύποςΑξιογράφου = MyBase.Columns("ΤύποςΑξιογράφου")
            Me.columnΚατάσταση = MyBase.Columns("Κατάσταση")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΣτοιχείαΕκδότη = New Global.System.Data.DataColumn("ΣτοιχείαΕκδότη", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣτοιχείαΕκδότη)
            Me.columnΗμερομηνίαΕκδοσης = New Global.System.Data.DataColumn("ΗμερομηνίαΕκδοσης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΕκδοσης)
            Me.columnΗμερομηνίαΛήξης = New Global.System.Data.DataColumn("ΗμερομηνίαΛήξης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΛήξης)
            Me.columnΑριθμός = New Global.System.Data.DataColumn("Αριθμός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός)
            Me.columnΑξία = New Global.System.Data.DataColumn("Αξία", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξία)
            Me.columnΕξοφλημένο = New Global.System.Data.DataColumn("Εξοφλημένο", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕξοφλημένο)
            Me.columnΑκυρωμένο = New Global.System.Data.DataColumn("Ακυρωμένο", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑκυρωμένο)
            Me.columnΕπωνυμία = New Global.System.Data.DataColumn("Επωνυμία", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπωνυμία)
            Me.columnΤράπεζα = New Global.System.Data.DataColumn("Τράπεζα", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤράπεζα)
            Me.columnΤύποςΑξιογράφου = New Global.System.Data.DataColumn("ΤύποςΑξιογράφου", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤύποςΑξιογράφου)
            Me.columnΚατάσταση = New Global.System.Data.DataColumn("Κατάσταση", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚατάσταση)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΧρήματαΑναλυτικάRow() As ΧρήματαΑναλυτικάRow
            Return CType(Me.NewRow,ΧρήματαΑναλυτικάRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΧρήματαΑναλυτικάRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΧρήματαΑναλυτικάRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΧρήματαΑναλυτικάRowChanged(Me, New ΧρήματαΑναλυτικάRowChangeEvent(CType(e.Row,ΧρήματαΑναλυτικάRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΧρήματαΑναλυτικάRowChanging(Me, New ΧρήματαΑναλυτικάRowChangeEvent(CType(e.Row,ΧρήματαΑναλυτικάRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΧρήματαΑναλυτικάRowDeleted(Me, New ΧρήματαΑναλυτικάRowChangeEvent(CType(e.Row,ΧρήματαΑναλυτικάRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΧρήματαΑναλυτικάRowDeleting(Me, New ΧρήματαΑναλυτικάRowChangeEvent(CType(e.Row,ΧρήματαΑναλυτικάRow), e.Action))
        End Sub

        Public Sub RemoveΧρήματαΑναλυτικάRow(ByVal row As ΧρήματαΑναλυτικάRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΧρήματαΑναλυτικάRow
        Inherits Global.System.Data.DataRow

        Private tableΧρήματαΑναλυτικά As ΧρήματαΑναλυτικάDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΧρήματαΑναλυτικά = CType(Me.Table,ΧρήματαΑναλυτικάDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΧρήματαΑναλυτικά.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΧρήματαΑναλυτικά.idColumn) = value
            End Set
        End Property

        Public Property ΣτοιχείαΕκδότη() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΑναλυτικά.ΣτοιχείαΕκδότηColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣτοιχείαΕκδότη' in table 'ΧρήματαΑναλυτικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΑναλυτικά.ΣτοιχείαΕκδότηColumn) = value
            End Set
        End Property

        Public Property ΗμερομηνίαΕκδοσης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΑναλυτικά.ΗμερομηνίαΕκδοσηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΕκδοσης' in table 'ΧρήματαΑναλυτικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΑναλυτικά.ΗμερομηνίαΕκδοσηςColumn) = value
            End Set
        End Property

        Public Property ΗμερομηνίαΛήξης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΑναλυτικά.ΗμερομηνίαΛήξηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΛήξης' in table 'ΧρήματαΑναλυτικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΑναλυτικά.ΗμερομηνίαΛήξηςColumn) = value
            End Set
        End Property

        Public Property Αριθμός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΑναλυτικά.ΑριθμόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός' in table 'ΧρήματαΑναλυτικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΑναλυτικά.ΑριθμόςColumn) = value
            End Set
        End Property

        Public Property Αξία() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΑναλυτικά.ΑξίαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αξία' in table 'ΧρήματαΑναλυτικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΑναλυτικά.ΑξίαColumn) = value
            End Set
        End Property

        Public Property Εξοφλημένο() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΑναλυτικά.ΕξοφλημένοColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εξοφλημένο' in table 'ΧρήματαΑναλυτικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΑναλυτικά.ΕξοφλημένοColumn) = value
            End Set
        End Property

        Public Property Ακυρωμένο() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΑναλυτικά.ΑκυρωμένοColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ακυρωμένο' in table 'ΧρήματαΑναλυτικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΑναλυτικά.ΑκυρωμένοColumn) = value
            End Set
        End Property

        Public Property Επωνυμία() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΑναλυτικά.ΕπωνυμίαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Επωνυμία' in table 'ΧρήματαΑναλυτικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΑναλυτικά.ΕπωνυμίαColumn) = value
            End Set
        End Property

        Public Property Τράπεζα() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΑναλυτικά.ΤράπεζαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τράπεζα' in table 'ΧρήματαΑναλυτικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΑναλυτικά.ΤράπεζαColumn) = value
            End Set
        End Property

        Public Property ΤύποςΑξιογράφου() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΑναλυτικά.ΤύποςΑξιογράφουColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤύποςΑξιογράφου' in table 'ΧρήματαΑναλυτικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΑναλυτικά.ΤύποςΑξιογράφουColumn) = value
            End Set
        End Property

        Public Property Κατάσταση() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΑναλυτικά.ΚατάστασηColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κατάσταση' in table 'ΧρήματαΑναλυτικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΑναλυτικά.ΚατάστασηColumn) = value
            End Set
        End Property

        Public Function IsΣτοιχείαΕκδότηNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΑναλυτικά.ΣτοιχείαΕκδότηColumn)
        End Function

        Public Sub SetΣτοιχείαΕκδότηNull()
            Me(Me.tableΧρήματαΑναλυτικά.ΣτοιχείαΕκδότηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΕκδοσηςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΑναλυτικά.ΗμερομηνίαΕκδοσηςColumn)
        End Function

        Public Sub SetΗμερομηνίαΕκδοσηςNull()
            Me(Me.tableΧρήματαΑναλυτικά.ΗμερομηνίαΕκδοσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΛήξηςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΑναλυτικά.ΗμερομηνίαΛήξηςColumn)
        End Function

        Public Sub SetΗμερομηνίαΛήξηςNull()
            Me(Me.tableΧρήματαΑναλυτικά.ΗμερομηνίαΛήξηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμόςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΑναλυτικά.ΑριθμόςColumn)
        End Function

        Public Sub SetΑριθμόςNull()
            Me(Me.tableΧρήματαΑναλυτικά.ΑριθμόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΑναλυτικά.ΑξίαColumn)
        End Function

        Public Sub SetΑξίαNull()
            Me(Me.tableΧρήματαΑναλυτικά.ΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕξοφλημένοNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΑναλυτικά.ΕξοφλημένοColumn)
        End Function

        Public Sub SetΕξοφλημένοNull()
            Me(Me.tableΧρήματαΑναλυτικά.ΕξοφλημένοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑκυρωμένοNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΑναλυτικά.ΑκυρωμένοColumn)
        End Function

        Public Sub SetΑκυρωμένοNull()
            Me(Me.tableΧρήματαΑναλυτικά.ΑκυρωμένοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπωνυμίαNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΑναλυτικά.ΕπωνυμίαColumn)
        End Function

        Public Sub SetΕπωνυμίαNull()
            Me(Me.tableΧρήματαΑναλυτικά.ΕπωνυμίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤράπεζαNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΑναλυτικά.ΤράπεζαColumn)
        End Function

        Public Sub SetΤράπεζαNull()
            Me(Me.tableΧρήματαΑναλυτικά.ΤράπεζαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤύποςΑξιογράφουNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΑναλυτικά.ΤύποςΑξιογράφουColumn)
        End Function

        Public Sub SetΤύποςΑξιογράφουNull()
            Me(Me.tableΧρήματαΑναλυτικά.ΤύποςΑξιογράφουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚατάστασηNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΑναλυτικά.ΚατάστασηColumn)
        End Function

        Public Sub SetΚατάστασηNull()
            Me(Me.tableΧρήματαΑναλυτικά.ΚατάστασηColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΧρήματαΑναλυτικάRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΧρήματαΑναλυτικάRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΧρήματαΑναλυτικάRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΧρήματαΑναλυτικάRow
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

        Private columnΑναλώσειςSN As Global.System.Data.DataColumn

        Private columnΔαπάνεςSN As Global.System.Data.DataColumn

        Private columnΚΕΠΥΟ As Global.System.Data.DataColumn

        Private columnΠαραστατικό2GUID As Global.System.Data.DataColumn

        Private columnΕνδοδιακίνησηSN As Global.System.Data.DataColumn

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

        Private columnΓιαΠαραλαβήΑπόInternet As Global.System.Data.DataColumn

        Private columnΣυντελεστήςΕσόδωνΕξόδων As Global.System.Data.DataColumn

        Private columnΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού As Global.System.Data.DataColumn

        Private columnΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής As Global.System.Data.DataColumn

        Private columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις As Global.System.Data.DataColumn

        Private columnΤύποςΣυναλλαγής As Global.System.Data.DataColumn

        Private columnΣΝΤαμειακήςΜηχανής As Global.System.Data.DataColumn

        Private columnΠαραγωγήςΠαραλαβή As Global.System.Data.DataColumn

        Private columnΠαραγωγήςΠαραγωγή As Global.System.Data.DataColumn

        Private columnΠαραγωγήςΑνάλωση As Global.System.Data.DataColumn

        Private columnΠαραγωγήςΑνάλωση2 As Global.System.Data.DataColumn

        Private columnΠεριγραφήΠαραστατικού As Global.System.Data.DataColumn

        Private columnΜηΤιμολογημένα As Global.System.Data.DataColumn

        Private columnΑνεκτέλεστεςΠαραγγελίες As Global.System.Data.DataColumn

        Private columnΥποχρεωτικήΕμφάνισηΤρΠληρωμής As Global.System.Data.DataColumn

        Private columnΧρήσηΣΔΑ As Global.System.Data.DataColumn

        Private columnΧρήσηΣΔΕ As Global.System.Data.DataColumn

        Private columnΠροειδοποίησηΓιαΊδιώτης As Global.System.Data.DataColumn

        Private columnΠρόσημοΠόντων As Global.System.Data.DataColumn

        Private columnΧρΛογαριασμόςGUID As Global.System.Data.DataColumn

        Private columnΦόρμαΧρηματοοικονομικών As Global.System.Data.DataColumn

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

        Public ReadOnly Property ΕνδοδιακίνησηSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕνδοδιακίνησηSN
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

        Public ReadOnly Property ΓιαΠαραλαβήΑπόInternetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΓιαΠαραλαβήΑπόInternet
            End Get
        End Property

        Public ReadOnly Property ΣυντελεστήςΕσόδωνΕξόδωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυντελεστήςΕσόδωνΕξόδων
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

        Public ReadOnly Property ΠαραγωγήςΠαραγωγήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραγωγήςΠαραγωγή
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

        Public ReadOnly Property ΠεριγραφήΠαραστατικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφήΠαραστατικού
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

        Public Overloads Function AddΠαραστατικάΠαράμετροιRow(ByVal id As Global.System.Guid, ByVal Κωδικός As String, ByVal Περιγραφή As String, ByVal ΕναλΠεριγραφή As String, ByVal ΑυτόματηΑρίθμηση As Boolean, ByVal ΚωδικόςΑριθμητήGUID As Global.System.Guid, ByVal Ανενεργό As Boolean, ByVal ΥποκατάστημαGUID As Global.System.Guid, ByVal Εκτύπωση As Boolean, ByVal ΦόρμαΕκτύπωσης As String, ByVal Εκτυπωτής As String, ByVal Αντίγραφα As Integer, ByVal ΟμάδαΠαραστατικώνGUID As Global.System.Guid, ByVal ΕπιρεάζειGUID As Global.System.Guid, ByVal ΣκοπόςΔιακίνησης As String, ByVal ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες As Boolean, ByVal ΔιαγραφήΕνδιάμεσου As Boolean, ByVal Εκκρεμότητα As Boolean, ByVal ΚωδικόςΑριθμητήΑκυρωτικούGUID As Global.System.Guid, ByVal ΕκτύπωσηΣεΤαμειακή As Boolean, ByVal ΠελάτηςΛιανικήςGUID As Global.System.Guid, ByVal ΧρησημοποιείΤιμήΛιανικής As Boolean, ByVal ΑρχείοΤαμειακής As String, ByVal ΦορητόΤερματικόGUID As Global.System.Guid, ByVal ΕίσπραξηGUID As Global.System.Guid, ByVal ΤρόποςΠληρωμήςΓιαΜετρητάGUID As Global.System.Guid, ByVal ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID As Global.System.Guid, ByVal ΑΠΧ_GUID As Global.System.Guid, ByVal ΧρήσηΑπόPOS As Boolean, ByVal Συστήματος As Boolean, ByVal ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής As Boolean, ByVal ΧρήσηΑπόPDAWiFi As Boolean, ByVal ΗμερολόγιοΛογιστικής As String, ByVal ΛογαριασμόςΤαμείου As String, ByVal ΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Guid, ByVal ΣύνδεσηΜεΛογιστική As Boolean, ByVal ΕνεργοποίησηMarkup As Boolean, ByVal ΑποστολήSN As Boolean, ByVal ΠαραλαβήSN As Boolean, ByVal ΑναλώσειςSN As Boolean, ByVal ΔαπάνεςSN As Boolean, ByVal ΚΕΠΥΟ As Boolean, ByVal Παραστατικό2GUID As Global.System.Guid, ByVal ΕνδοδιακίνησηSN As Boolean, ByVal ΧρήσηΓιαΦορτωτικές As Boolean, ByVal ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις As Boolean, ByVal ΧρήσηΓιαΣυνεργείοΑυτοκινήτων As Boolean, ByVal Αυτοκίνητο As Global.System.Guid, ByVal ΧρήσηΓιαΗμερολόγιοΜεταφοράς As Boolean, ByVal ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής As Boolean, ByVal ΑφοράΕκπτωση As Boolean, ByVal ΣεΠαραστατικόΕσωτερικήςΔιακίνησης As Global.System.Guid, ByVal ΣυνδεδεμένοςΚωδΠαραστGUID As Global.System.Guid, ByVal ΠεριορισμόςΕιδώνΛογΟμάδων As Boolean, ByVal ΚατηγορίαΣυναλλασσομένων As Global.System.Guid, ByVal ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει As Global.System.Guid, ByVal Κείμενο1 As String, ByVal Κείμενο2 As String, ByVal Κείμενο3 As String, ByVal Κείμενο4 As String, ByVal Κείμενο5 As String, ByVal ΔημιουργείΕξόφληση As Boolean, ByVal ΓΓΠΣΚωδικός As String, ByVal ΓΓΠΣΣειράΘεώρησης As String, ByVal ΓιαΠαραλαβήΑπόInternet As Boolean, ByVal ΣυντελεστήςΕσόδωνΕξόδων As Integer, ByVal ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού As String, ByVal ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής As String, ByVal ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις As Integer, ByVal ΤύποςΣυναλλαγής As Integer, ByVal ΣΝΤαμειακήςΜηχανής As String, ByVal ΠαραγωγήςΠαραλαβή As Boolean, ByVal ΠαραγωγήςΠαραγωγή As Boolean, ByVal ΠαραγωγήςΑνάλωση As Boolean, ByVal ΠαραγωγήςΑνάλωση2 As Boolean, ByVal ΠεριγραφήΠαραστατικού As String, ByVal ΜηΤιμολογημένα As Boolean, ByVal ΑνεκτέλεστεςΠαραγγελίες As Boolean, ByVal ΥποχρεωτικήΕμφάνισηΤρΠληρωμής As Boolean, ByVal ΧρήσηΣΔΑ As Boolean, ByVal ΧρήσηΣΔΕ As Boolean, ByVal ΠροειδοποίησηΓιαΊδιώτης As Integer, ByVal ΠρόσημοΠόντων As Decimal, ByVal ΧρΛογαριασμόςGUID As Global.System.Guid, ByVal ΦόρμαΧρηματοοικονομικών As Integer) As ΠαραστατικάΠαράμετροιRow
            Dim rowΠαραστατικάΠαράμετροιRow As ΠαραστατικάΠαράμετροιRow = CType(Me.NewRow,ΠαραστατικάΠαράμετροιRow)
            Dim columnValuesArray() As Object = New Object() {id, Κωδικός, Περιγραφή, ΕναλΠεριγραφή, ΑυτόματηΑρίθμηση, ΚωδικόςΑριθμητήGUID, Ανενεργό, ΥποκατάστημαGUID, Εκτύπωση, ΦόρμαΕκτύπωσης, Εκτυπωτής, Αντίγραφα, ΟμάδαΠαραστατικώνGUID, ΕπιρεάζειGUID, ΣκοπόςΔιακίνησης, ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες, ΔιαγραφήΕνδιάμεσου, Εκκρεμότητα, ΚωδικόςΑριθμητήΑκυρωτικούGUID, ΕκτύπωσηΣεΤαμειακή, ΠελάτηςΛιανικήςGUID, ΧρησημοποιείΤιμήΛιανικής, ΑρχείοΤαμειακής, ΦορητόΤερματικόGUID, ΕίσπραξηGUID, ΤρόποςΠληρωμήςΓιαΜετρητάGUID, ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID, ΑΠΧ_GUID, ΧρήσηΑπόPOS, Συστήματος, ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής, ΧρήσηΑπόPDAWiFi, ΗμερολόγιοΛογιστικής, ΛογαριασμόςΤαμείου, ΜοντέλοΣύνδεσηςΓΛGUID, ΣύνδεσηΜεΛογιστική, ΕνεργοποίησηMarkup, ΑποστολήSN, ΠαραλαβήSN, ΑναλώσειςSN, ΔαπάνεςSN, ΚΕΠΥΟ, Παραστατικό2GUID, ΕνδοδιακίνησηSN, ΧρήσηΓιαΦορτωτικές, ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις, ΧρήσηΓιαΣυνεργείοΑυτοκινήτων, Αυτοκίνητο, ΧρήσηΓιαΗμερολόγιοΜεταφοράς, ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής, ΑφοράΕκπτωση, ΣεΠαραστατικόΕσωτερικήςΔιακίνησης, ΣυνδεδεμένοςΚωδΠαραστGUID, ΠεριορισμόςΕιδώνΛογΟμάδων, ΚατηγορίαΣυναλλασσομένων, ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Κείμενο5, ΔημιουργείΕξόφληση, ΓΓΠΣΚωδικός, ΓΓΠΣΣειράΘεώρησης, ΓιαΠαραλαβήΑπόInternet, ΣυντελεστήςΕσόδωνΕξόδων, ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού, ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής, ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, ΤύποςΣυναλλαγής, ΣΝΤαμειακήςΜηχανής, ΠαραγωγήςΠαραλαβή, ΠαραγωγήςΠαραγωγή, ΠαραγωγήςΑνάλωση, ΠαραγωγήςΑνάλωση2, ΠεριγραφήΠαραστατικού, ΜηΤιμολογημένα, ΑνεκτέλεστεςΠαραγγελίες, ΥποχρεωτικήΕμφάνισηΤρΠληρωμής, ΧρήσηΣΔΑ, ΧρήσηΣΔΕ, ΠροειδοποίησηΓιαΊδιώτης, ΠρόσημοΠόντων, ΧρΛογαριασμόςGUID, ΦόρμαΧρηματοοικονομικών}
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
            Me.columnΑναλώσειςSN = MyBase.Columns("ΑναλώσειςSN")
            Me.columnΔαπάνεςSN = MyBase.Columns("ΔαπάνεςSN")
            Me.columnΚΕΠΥΟ = MyBase.Columns("ΚΕΠΥΟ")
            Me.columnΠαραστατικό2GUID = MyBase.Columns("Παραστατικό2GUID")
            Me.columnΕνδοδιακίνησηSN = MyBase.Columns("ΕνδοδιακίνησηSN")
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
            Me.columnΓιαΠαραλαβήΑπόInternet = MyBase.Columns("ΓιαΠαραλαβήΑπόInternet")
            Me.columnΣυντελεστήςΕσόδωνΕξόδων = MyBase.Columns("ΣυντελεστήςΕσόδωνΕξόδων")
            Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού = MyBase.Columns("ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού")
            Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής = MyBase.Columns("ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής")
            Me.columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις = MyBase.Columns("ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις")
            Me.columnΤύποςΣυναλλαγής = MyBase.Columns("ΤύποςΣυναλλαγής")
            Me.columnΣΝΤαμειακήςΜηχανής = MyBase.Columns("ΣΝΤαμειακήςΜηχανής")
            Me.columnΠαραγωγήςΠαραλαβή = MyBase.Columns("ΠαραγωγήςΠαραλαβή")
            Me.columnΠαραγωγήςΠαραγωγή = MyBase.Columns("ΠαραγωγήςΠαραγωγή")
            Me.columnΠαραγωγήςΑνάλωση = MyBase.Columns("ΠαραγωγήςΑνάλωση")
            Me.columnΠαραγωγήςΑνάλωση2 = MyBase.Columns("ΠαραγωγήςΑνάλωση2")
            Me.columnΠεριγραφήΠαραστατικού = MyBase.Columns("ΠεριγραφήΠαραστατικού")
            Me.columnΜηΤιμολογημένα = MyBase.Columns("ΜηΤιμολογημένα")
            Me.columnΑνεκτέλεστεςΠαραγγελίες = MyBase.Columns("ΑνεκτέλεστεςΠαραγγελίες")
            Me.columnΥποχρεωτικήΕμφάνισηΤρΠληρωμής = MyBase.Columns("ΥποχρεωτικήΕμφάνισηΤρΠληρωμής")
            Me.columnΧρήσηΣΔΑ = MyBase.Columns("ΧρήσηΣΔΑ")
            Me.columnΧρήσηΣΔΕ = MyBase.Columns("ΧρήσηΣΔΕ")
            Me.columnΠροειδοποίησηΓιαΊδιώτης = MyBase.Columns("ΠροειδοποίησηΓιαΊδιώτης")
            Me.columnΠρόσημοΠόντων = MyBase.Columns("ΠρόσημοΠόντων")
            Me.columnΧρΛογαριασμόςGUID = MyBase.Columns("ΧρΛογαριασμόςGUID")
            Me.columnΦόρμαΧρηματοοικονομικών = MyBase.Columns("ΦόρμαΧρηματοοικονομικών")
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
            Me.columnΑναλώσειςSN = New Global.System.Data.DataColumn("ΑναλώσειςSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑναλώσειςSN)
            Me.columnΔαπάνεςSN = New Global.System.Data.DataColumn("ΔαπάνεςSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔαπάνεςSN)
            Me.columnΚΕΠΥΟ = New Global.System.Data.DataColumn("ΚΕΠΥΟ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚΕΠΥΟ)
            Me.columnΠαραστατικό2GUID = New Global.System.Data.DataColumn("Παραστατικό2GUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικό2GUID)
            Me.columnΕνδοδιακίνησηSN = New Global.System.Data.DataColumn("ΕνδοδιακίνησηSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕνδοδιακίνησηSN)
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
            Me.columnΓιαΠαραλαβήΑπόInternet = New Global.System.Data.DataColumn("ΓιαΠαραλαβήΑπόInternet", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΓιαΠαραλαβήΑπόInternet)
            Me.columnΣυντελεστήςΕσόδωνΕξόδων = New Global.System.Data.DataColumn("ΣυντελεστήςΕσόδωνΕξόδων", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυντελεστήςΕσόδωνΕξόδων)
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
            Me.columnΠαραγωγήςΠαραγωγή = New Global.System.Data.DataColumn("ΠαραγωγήςΠαραγωγή", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραγωγήςΠαραγωγή)
            Me.columnΠαραγωγήςΑνάλωση = New Global.System.Data.DataColumn("ΠαραγωγήςΑνάλωση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραγωγήςΑνάλωση)
            Me.columnΠαραγωγήςΑνάλωση2 = New Global.System.Data.DataColumn("ΠαραγωγήςΑνάλωση2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραγωγήςΑνάλωση2)
            Me.columnΠεριγραφήΠαραστατικού = New Global.System.Data.DataColumn("ΠεριγραφήΠαραστατικού", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφήΠαραστατικού)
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
            Me.columnΧρΛογαριασμόςGUID = New Global.System.Data.DataColumn("ΧρΛογαριασμόςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρΛογαριασμόςGUID)
            Me.columnΦόρμαΧρηματοοικονομικών = New Global.System.Data.DataColumn("ΦόρμαΧρηματοοικονομικών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦόρμαΧρηματοοικονομικών)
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

        Public Function IsΕνδοδιακίνησηSNNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕνδοδιακίνησηSNColumn)
        End Function

        Public Sub SetΕνδοδιακίνησηSNNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕνδοδιακίνησηSNColumn) = Global.System.Convert.DBNull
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

        Public Function IsΓιαΠαραλαβήΑπόInternetNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΓιαΠαραλαβήΑπόInternetColumn)
        End Function

        Public Sub SetΓιαΠαραλαβήΑπόInternetNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΓιαΠαραλαβήΑπόInternetColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυντελεστήςΕσόδωνΕξόδωνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣυντελεστήςΕσόδωνΕξόδωνColumn)
        End Function

        Public Sub SetΣυντελεστήςΕσόδωνΕξόδωνNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣυντελεστήςΕσόδωνΕξόδωνColumn) = Global.System.Convert.DBNull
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

        Public Function IsΠαραγωγήςΠαραγωγήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραγωγήColumn)
        End Function

        Public Sub SetΠαραγωγήςΠαραγωγήNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραγωγήColumn) = Global.System.Convert.DBNull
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

        Public Function IsΠεριγραφήΠαραστατικούNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήΠαραστατικούColumn)
        End Function

        Public Sub SetΠεριγραφήΠαραστατικούNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήΠαραστατικούColumn) = Global.System.Convert.DBNull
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
    Partial Public Class AppParamsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AppParamsRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΤίτλος1 As Global.System.Data.DataColumn

        Private columnΤίτλος2 As Global.System.Data.DataColumn

        Private columnΔιεύθυνση1 As Global.System.Data.DataColumn

        Private columnΔιεύθυνση2 As Global.System.Data.DataColumn

        Private columnΤΚ As Global.System.Data.DataColumn

        Private columnΠόλη As Global.System.Data.DataColumn

        Private columnΠεριοχή As Global.System.Data.DataColumn

        Private columnΤηλέφωνο As Global.System.Data.DataColumn

        Private columnΔΟΥ As Global.System.Data.DataColumn

        Private columnΑΦΜ As Global.System.Data.DataColumn

        Private columnDataBaseVersion As Global.System.Data.DataColumn

        Private columnΠαραστGUIDΧρέωσηςΣυναλ As Global.System.Data.DataColumn

        Private columnΠαραστGUIDΠίστωσηςΣυναλ As Global.System.Data.DataColumn

        Private columnΠαραστGUIDΑπογραφΑποθ As Global.System.Data.DataColumn

        Private columnGUIDΣυναλΕμείς As Global.System.Data.DataColumn

        Private columnΠαραστGUIDΔιορθωτικήΑποθ As Global.System.Data.DataColumn

        Private columnΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών As Global.System.Data.DataColumn

        Private columnΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ As Global.System.Data.DataColumn

        Private columnΟμάδαΜενού As Global.System.Data.DataColumn

        Private columnΥποκατάστημαGUID As Global.System.Data.DataColumn

        Private columnΠαραστGUIDΣύνθεση As Global.System.Data.DataColumn

        Private columnΚωδικόςΔΟΥ As Global.System.Data.DataColumn

        Private columnΔεκαδικάΠοσοτήτων As Global.System.Data.DataColumn

        Private columnΔεκαδικάΤιμών As Global.System.Data.DataColumn

        Private columnΔεκαδικάΑξιών As Global.System.Data.DataColumn

        Private columnΔεκαδικάΠοσοστών As Global.System.Data.DataColumn

        Private columnΑυτόματηΔιόρθωσηΕλληνικών As Global.System.Data.DataColumn

        Private columnΕνεργοποίησηΩςPrinterServerΠαραστατικών As Global.System.Data.DataColumn

        Private columnΛογιστικοποίησηΕως As Global.System.Data.DataColumn

        Private columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικής As Global.System.Data.DataColumn

        Private columnΕλεγχοςΥπολοίπουΕίδους As Global.System.Data.DataColumn

        Private columnΕλεγχοςΥπολοίπουΠαρτίδας As Global.System.Data.DataColumn

        Private columnΕλεγχοςΗμερομηνίαςΠαρτίδας As Global.System.Data.DataColumn

        Private columnΕλεγχοςΥπολοίπουΣΝ As Global.System.Data.DataColumn

        Private columnΕλεγχοςΥπολοίπουΣυναλ As Global.System.Data.DataColumn

        Private columnΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα As Global.System.Data.DataColumn

        Private columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού As Global.System.Data.DataColumn

        Private columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού As Global.System.Data.DataColumn

        Private columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού As Global.System.Data.DataColumn

        Private columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού As Global.System.Data.DataColumn

        Private columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού As Global.System.Data.DataColumn

        Private columnΔιαχωριστικόΛογαριασμώνΛογιστικής As Global.System.Data.DataColumn

        Private columnΚλειδωμένηΑναλογίαΜεΕναλλΜΜ As Global.System.Data.DataColumn

        Private columnΑρθραΚαιΑπόΤαΑκυρωμένα As Global.System.Data.DataColumn

        Private columnΟχιΕλληνικάΣτονΚωδικόΕίδους As Global.System.Data.DataColumn

        Private columnΧρήσηΤιμοκαταλόγων As Global.System.Data.DataColumn

        Private columnΧρήσηΚρατήσεων As Global.System.Data.DataColumn

        Private columnΠεριγραφήΜονΜέτρησης As Global.System.Data.DataColumn

        Private columnΧρήσηΑυτοκινήτων As Global.System.Data.DataColumn

        Private columnΧρήσηΣειριακών As Global.System.Data.DataColumn

        Private columnΧρήσηΠαρτίδων As Global.System.Data.DataColumn

        Private columnΧρήσηWiFiΜετρήσεων As Global.System.Data.DataColumn

        Private columnΧρήσηΕιδώνDropDown As Global.System.Data.DataColumn

        Private columnΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους As Global.System.Data.DataColumn

        Private columnΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους As Global.System.Data.DataColumn

        Private columnΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους As Global.System.Data.DataColumn

        Private columnΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους As Global.System.Data.DataColumn

        Private columnΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους As Global.System.Data.DataColumn

        Private columnΤιμήΠόντου As Global.System.Data.DataColumn

        Private columnDC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx As Global.System.Data.DataColumn

        Private columnDC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας As Global.System.Data.DataColumn

        Private columnDC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς As Global.System.Data.DataColumn

        Private columnDC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx As Global.System.Data.DataColumn

        Private columnΠοσοστόΈκπτωσηςΣεΠόντους As Global.System.Data.DataColumn

        Private columnΔιαθέσιμηΜεταβολήΑξίαςΜετρητών As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AppParams"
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

        Public ReadOnly Property Τίτλος1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤίτλος1
            End Get
        End Property

        Public ReadOnly Property Τίτλος2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤίτλος2
            End Get
        End Property

        Public ReadOnly Property Διεύθυνση1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιεύθυνση1
            End Get
        End Property

        Public ReadOnly Property Διεύθυνση2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιεύθυνση2
            End Get
        End Property

        Public ReadOnly Property ΤΚColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤΚ
            End Get
        End Property

        Public ReadOnly Property ΠόληColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠόλη
            End Get
        End Property

        Public ReadOnly Property ΠεριοχήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριοχή
            End Get
        End Property

        Public ReadOnly Property ΤηλέφωνοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤηλέφωνο
            End Get
        End Property

        Public ReadOnly Property ΔΟΥColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔΟΥ
            End Get
        End Property

        Public ReadOnly Property ΑΦΜColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΦΜ
            End Get
        End Property

        Public ReadOnly Property DataBaseVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataBaseVersion
            End Get
        End Property

        Public ReadOnly Property ΠαραστGUIDΧρέωσηςΣυναλColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστGUIDΧρέωσηςΣυναλ
            End Get
        End Property

        Public ReadOnly Property ΠαραστGUIDΠίστωσηςΣυναλColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστGUIDΠίστωσηςΣυναλ
            End Get
        End Property

        Public ReadOnly Property ΠαραστGUIDΑπογραφΑποθColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστGUIDΑπογραφΑποθ
            End Get
        End Property

        Public ReadOnly Property GUIDΣυναλΕμείςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGUIDΣυναλΕμείς
            End Get
        End Property

        Public ReadOnly Property ΠαραστGUIDΔιορθωτικήΑποθColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστGUIDΔιορθωτικήΑποθ
            End Get
        End Property

        Public ReadOnly Property ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών
            End Get
        End Property

        Public ReadOnly Property ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ
            End Get
        End Property

        Public ReadOnly Property ΟμάδαΜενούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΟμάδαΜενού
            End Get
        End Property

        Public ReadOnly Property ΥποκατάστημαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΥποκατάστημαGUID
            End Get
        End Property

        Public ReadOnly Property ΠαραστGUIDΣύνθεσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστGUIDΣύνθεση
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςΔΟΥColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςΔΟΥ
            End Get
        End Property

        Public ReadOnly Property ΔεκαδικάΠοσοτήτωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔεκαδικάΠοσοτήτων
            End Get
        End Property

        Public ReadOnly Property ΔεκαδικάΤιμώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔεκαδικάΤιμών
            End Get
        End Property

        Public ReadOnly Property ΔεκαδικάΑξιώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔεκαδικάΑξιών
            End Get
        End Property

        Public ReadOnly Property ΔεκαδικάΠοσοστώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔεκαδικάΠοσοστών
            End Get
        End Property

        Public ReadOnly Property ΑυτόματηΔιόρθωσηΕλληνικώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑυτόματηΔιόρθωσηΕλληνικών
            End Get
        End Property

        Public ReadOnly Property ΕνεργοποίησηΩςPrinterServerΠαραστατικώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕνεργοποίησηΩςPrinterServerΠαραστατικών
            End Get
        End Property

        Public ReadOnly Property ΛογιστικοποίησηΕωςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΛογιστικοποίησηΕως
            End Get
        End Property

        Public ReadOnly Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικής
            End Get
        End Property

        Public ReadOnly Property ΕλεγχοςΥπολοίπουΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕλεγχοςΥπολοίπουΕίδους
            End Get
        End Property

        Public ReadOnly Property ΕλεγχοςΥπολοίπουΠαρτίδαςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕλεγχοςΥπολοίπουΠαρτίδας
            End Get
        End Property

        Public ReadOnly Property ΕλεγχοςΗμερομηνίαςΠαρτίδαςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕλεγχοςΗμερομηνίαςΠαρτίδας
            End Get
        End Property

        Public ReadOnly Property ΕλεγχοςΥπολοίπουΣΝColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕλεγχοςΥπολοίπουΣΝ
            End Get
        End Property

        Public ReadOnly Property ΕλεγχοςΥπολοίπουΣυναλColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕλεγχοςΥπολοίπουΣυναλ
            End Get
        End Property

        Public ReadOnly Property ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα
            End Get
        End Property

        Public ReadOnly Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού
            End Get
        End Property

        Public ReadOnly Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού
            End Get
        End Property

        Public ReadOnly Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού
            End Get
        End Property

        Public ReadOnly Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού
            End Get
        End Property

        Public ReadOnly Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού
            End Get
        End Property

        Public ReadOnly Property ΔιαχωριστικόΛογαριασμώνΛογιστικήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιαχωριστικόΛογαριασμώνΛογιστικής
            End Get
        End Property

        Public ReadOnly Property ΚλειδωμένηΑναλογίαΜεΕναλλΜΜColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚλειδωμένηΑναλογίαΜεΕναλλΜΜ
            End Get
        End Property

        Public ReadOnly Property ΑρθραΚαιΑπόΤαΑκυρωμέναColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑρθραΚαιΑπόΤαΑκυρωμένα
            End Get
        End Property

        Public ReadOnly Property ΟχιΕλληνικάΣτονΚωδικόΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΟχιΕλληνικάΣτονΚωδικόΕίδους
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΤιμοκαταλόγωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΤιμοκαταλόγων
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΚρατήσεωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΚρατήσεων
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήΜονΜέτρησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφήΜονΜέτρησης
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΑυτοκινήτωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΑυτοκινήτων
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΣειριακώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΣειριακών
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΠαρτίδωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΠαρτίδων
            End Get
        End Property

        Public ReadOnly Property ΧρήσηWiFiΜετρήσεωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηWiFiΜετρήσεων
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΕιδώνDropDownColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΕιδώνDropDown
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους
            End Get
        End Property

        Public ReadOnly Property ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους
            End Get
        End Property

        Public ReadOnly Property ΤιμήΠόντουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤιμήΠόντου
            End Get
        End Property

        Public ReadOnly Property DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx
            End Get
        End Property

        Public ReadOnly Property DC_Service_Evteno2Labels_Εκτυπωτής_ΕτικέταςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας
            End Get
        End Property

        Public ReadOnly Property DC_Service_Evteno2Labels_Εκτυπωτής_ΑναφοράςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς
            End Get
        End Property

        Public ReadOnly Property DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx
            End Get
        End Property

        Public ReadOnly Property ΠοσοστόΈκπτωσηςΣεΠόντουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠοσοστόΈκπτωσηςΣεΠόντους
            End Get
        End Property

        Public ReadOnly Property ΔιαθέσιμηΜεταβολήΑξίαςΜετρητώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιαθέσιμηΜεταβολήΑξίαςΜετρητών
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AppParamsRow
            Get
                Return CType(Me.Rows(index),AppParamsRow)
            End Get
        End Property

        Public Event AppParamsRowChanging As AppParamsRowChangeEventHandler

        Public Event AppParamsRowChanged As AppParamsRowChangeEventHandler

        Public Event AppParamsRowDeleting As AppParamsRowChangeEventHandler

        Public Event AppParamsRowDeleted As AppParamsRowChangeEventHandler

        Public Overloads Sub AddAppParamsRow(ByVal row As AppParamsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAppParamsRow(ByVal id As Global.System.Guid, ByVal Τίτλος1 As String, ByVal Τίτλος2 As String, ByVal Διεύθυνση1 As String, ByVal Διεύθυνση2 As String, ByVal ΤΚ As String, ByVal Πόλη As String, ByVal Περιοχή As String, ByVal Τηλέφωνο As String, ByVal ΔΟΥ As String, ByVal ΑΦΜ As String, ByVal DataBaseVersion As String, ByVal ΠαραστGUIDΧρέωσηςΣυναλ As Global.System.Guid, ByVal ΠαραστGUIDΠίστωσηςΣυναλ As Global.System.Guid, ByVal ΠαραστGUIDΑπογραφΑποθ As Global.System.Guid, ByVal GUIDΣυναλΕμείς As Global.System.Guid, ByVal ΠαραστGUIDΔιορθωτικήΑποθ As Global.System.Guid, ByVal ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών As Integer, ByVal ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ As Integer, ByVal ΟμάδαΜενού As String, ByVal ΥποκατάστημαGUID As Global.System.Guid, ByVal ΠαραστGUIDΣύνθεση As Global.System.Guid, ByVal ΚωδικόςΔΟΥ As String, ByVal ΔεκαδικάΠοσοτήτων As Integer, ByVal ΔεκαδικάΤιμών As Integer, ByVal ΔεκαδικάΑξιών As Integer, ByVal ΔεκαδικάΠοσοστών As Integer, ByVal ΑυτόματηΔιόρθωσηΕλληνικών As Boolean, ByVal ΕνεργοποίησηΩςPrinterServerΠαραστατικών As Boolean, ByVal ΛογιστικοποίησηΕως As Date, ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής As Integer, ByVal ΕλεγχοςΥπολοίπουΕίδους As Integer, ByVal ΕλεγχοςΥπολοίπουΠαρτίδας As Integer, ByVal ΕλεγχοςΗμερομηνίαςΠαρτίδας As Integer, ByVal ΕλεγχοςΥπολοίπουΣΝ As Integer, ByVal ΕλεγχοςΥπολοίπουΣυναλ As Integer, ByVal ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα As Integer, ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού As Integer, ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού As Integer, ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού As Integer, ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού As Integer, ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού As Integer, ByVal ΔιαχωριστικόΛογαριασμώνΛογιστικής As String, ByVal ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ As Boolean, ByVal ΑρθραΚαιΑπόΤαΑκυρωμένα As Boolean, ByVal ΟχιΕλληνικάΣτονΚωδικόΕίδους As Boolean, ByVal ΧρήσηΤιμοκαταλόγων As Boolean, ByVal ΧρήσηΚρατήσεων As Boolean, ByVal ΠεριγραφήΜονΜέτρησης As String, ByVal ΧρήσηΑυτοκινήτων As Boolean, ByVal ΧρήσηΣειριακών As Boolean, ByVal ΧρήσηΠαρτίδων As Boolean, ByVal ΧρήσηWiFiΜετρήσεων As Boolean, ByVal ΧρήσηΕιδώνDropDown As Boolean, ByVal ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους As Boolean, ByVal ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους As Boolean, ByVal ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους As Boolean, ByVal ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους As Boolean, ByVal ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους As Boolean, ByVal ΤιμήΠόντου As Decimal, ByVal DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx As String, ByVal DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας As String, ByVal DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς As String, ByVal DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx As String, ByVal ΠοσοστόΈκπτωσηςΣεΠόντους As Decimal, ByVal ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών As Boolean) As AppParamsRow
            Dim rowAppParamsRow As AppParamsRow = CType(Me.NewRow,AppParamsRow)
            Dim columnValuesArray() As Object = New Object() {id, Τίτλος1, Τίτλος2, Διεύθυνση1, Διεύθυνση2, ΤΚ, Πόλη, Περιοχή, Τηλέφωνο, ΔΟΥ, ΑΦΜ, DataBaseVersion, ΠαραστGUIDΧρέωσηςΣυναλ, ΠαραστGUIDΠίστωσηςΣυναλ, ΠαραστGUIDΑπογραφΑποθ, GUIDΣυναλΕμείς, ΠαραστGUIDΔιορθωτικήΑποθ, ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών, ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ, ΟμάδαΜενού, ΥποκατάστημαGUID, ΠαραστGUIDΣύνθεση, ΚωδικόςΔΟΥ, ΔεκαδικάΠοσοτήτων, ΔεκαδικάΤιμών, ΔεκαδικάΑξιών, ΔεκαδικάΠοσοστών, ΑυτόματηΔιόρθωσηΕλληνικών, ΕνεργοποίησηΩςPrinterServerΠαραστατικών, ΛογιστικοποίησηΕως, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής, ΕλεγχοςΥπολοίπουΕίδους, ΕλεγχοςΥπολοίπουΠαρτίδας, ΕλεγχοςΗμερομηνίαςΠαρτίδας, ΕλεγχοςΥπολοίπουΣΝ, ΕλεγχοςΥπολοίπουΣυναλ, ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού, ΔιαχωριστικόΛογαριασμώνΛογιστικής, ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ, ΑρθραΚαιΑπόΤαΑκυρωμένα, ΟχιΕλληνικάΣτονΚωδικόΕίδους, ΧρήσηΤιμοκαταλόγων, ΧρήσηΚρατήσεων, ΠεριγραφήΜονΜέτρησης, ΧρήσηΑυτοκινήτων, ΧρήσηΣειριακών, ΧρήσηΠαρτίδων, ΧρήσηWiFiΜετρήσεων, ΧρήσηΕιδώνDropDown, ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους, ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους, ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους, ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους, ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους, ΤιμήΠόντου, DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx, DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας, DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς, DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx, ΠοσοστόΈκπτωσηςΣεΠόντους, ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών}
            rowAppParamsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAppParamsRow)
            Return rowAppParamsRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As AppParamsRow
            Return CType(Me.Rows.Find(New Object() {id}),AppParamsRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AppParamsDataTable = CType(MyBase.Clone,AppParamsDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AppParamsDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΤίτλος1 = MyBase.Columns("Τίτλος1")
            Me.columnΤίτλος2 = MyBase.Columns("Τίτλος2")
            Me.columnΔιεύθυνση1 = MyBase.Columns("Διεύθυνση1")
            Me.columnΔιεύθυνση2 = MyBase.Columns("Διεύθυνση2")
            Me.columnΤΚ = MyBase.Columns("ΤΚ")
            Me.columnΠόλη = MyBase.Columns("Πόλη")
            Me.columnΠεριοχή = MyBase.Columns("Περιοχή")
            Me.columnΤηλέφωνο = MyBase.Columns("Τηλέφωνο")
            Me.columnΔΟΥ = MyBase.Columns("ΔΟΥ")
            Me.columnΑΦΜ = MyBase.Columns("ΑΦΜ")
            Me.columnDataBaseVersion = MyBase.Columns("DataBaseVersion")
            Me.columnΠαραστGUIDΧρέωσηςΣυναλ = MyBase.Columns("ΠαραστGUIDΧρέωσηςΣυναλ")
            Me.columnΠαραστGUIDΠίστωσηςΣυναλ = MyBase.Columns("ΠαραστGUIDΠίστωσηςΣυναλ")
            Me.columnΠαραστGUIDΑπογραφΑποθ = MyBase.Columns("ΠαραστGUIDΑπογραφΑποθ")
            Me.columnGUIDΣυναλΕμείς = MyBase.Columns("GUIDΣυναλΕμείς")
            Me.columnΠαραστGUIDΔιορθωτικήΑποθ = MyBase.Columns("ΠαραστGUIDΔιορθωτικήΑποθ")
            Me.columnΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών = MyBase.Columns("ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών")
            Me.columnΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ = MyBase.Columns("ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ")
            Me.columnΟμάδαΜενού = MyBase.Columns("ΟμάδαΜενού")
            Me.columnΥποκατάστημαGUID = MyBase.Columns("ΥποκατάστημαGUID")
            Me.columnΠαραστGUIDΣύνθεση = MyBase.Columns("ΠαραστGUIDΣύνθεση")
            Me.columnΚωδικόςΔΟΥ = MyBase.Columns("ΚωδικόςΔΟΥ")
            Me.columnΔεκαδικάΠοσοτήτων = MyBase.Columns("ΔεκαδικάΠοσοτήτων")
            Me.columnΔεκαδικάΤιμών = MyBase.Columns("ΔεκαδικάΤιμών")
            Me.columnΔεκαδικάΑξιών = MyBase.Columns("ΔεκαδικάΑξιών")
            Me.columnΔεκαδικάΠοσοστών = MyBase.Columns("ΔεκαδικάΠοσοστών")
            Me.columnΑυτόματηΔιόρθωσηΕλληνικών = MyBase.Columns("ΑυτόματηΔιόρθωσηΕλληνικών")
            Me.columnΕνεργοποίησηΩςPrinterServerΠαραστατικών = MyBase.Columns("ΕνεργοποίησηΩςPrinterServerΠαραστατικών")
            Me.columnΛογιστικοποίησηΕως = MyBase.Columns("ΛογιστικοποίησηΕως")
            Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικής = MyBase.Columns("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής")
            Me.columnΕλεγχοςΥπολοίπουΕίδους = MyBase.Columns("ΕλεγχοςΥπολοίπουΕίδους")
            Me.columnΕλεγχοςΥπολοίπουΠαρτίδας = MyBase.Columns("ΕλεγχοςΥπολοίπουΠαρτίδας")
            Me.columnΕλεγχοςΗμερομηνίαςΠαρτίδας = MyBase.Columns("ΕλεγχοςΗμερομηνίαςΠαρτίδας")
            Me.columnΕλεγχοςΥπολοίπουΣΝ = MyBase.Columns("ΕλεγχοςΥπολοίπουΣΝ")
            Me.columnΕλεγχοςΥπολοίπουΣυναλ = MyBase.Columns("ΕλεγχοςΥπολοίπουΣυναλ")
            Me.columnΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα = MyBase.Columns("ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα")
            Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού = MyBase.Columns("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού")
            Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού = MyBase.Columns("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού")
            Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού = MyBase.Columns("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού")
            Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού = MyBase.Columns("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού")
            Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού = MyBase.Columns("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού")
            Me.columnΔιαχωριστικόΛογαριασμώνΛογιστικής = MyBase.Columns("ΔιαχωριστικόΛογαριασμώνΛογιστικής")
            Me.columnΚλειδωμένηΑναλογίαΜεΕναλλΜΜ = MyBase.Columns("ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ")
            Me.columnΑρθραΚαιΑπόΤαΑκυρωμένα = MyBase.Columns("ΑρθραΚαιΑπόΤαΑκυρωμένα")
            Me.columnΟχιΕλληνικάΣτονΚωδικόΕίδους = MyBase.Columns("ΟχιΕλληνικάΣτονΚωδικόΕίδους")
            Me.columnΧρήσηΤιμοκαταλόγων = MyBase.Columns("ΧρήσηΤιμοκαταλόγων")
            Me.columnΧρήσηΚρατήσεων = MyBase.Columns("ΧρήσηΚρατήσεων")
            Me.columnΠεριγραφήΜονΜέτρησης = MyBase.Columns("ΠεριγραφήΜονΜέτρησης")
            Me.columnΧρήσηΑυτοκινήτων = MyBase.Columns("ΧρήσηΑυτοκινήτων")
            Me.columnΧρήσηΣειριακών = MyBase.Columns("ΧρήσηΣειριακών")
            Me.columnΧρήσηΠαρτίδων = MyBase.Columns("ΧρήσηΠαρτίδων")
            Me.columnΧρήσηWiFiΜετρήσεων = MyBase.Columns("ΧρήσηWiFiΜετρήσεων")
            Me.columnΧρήσηΕιδώνDropDown = MyBase.Columns("ΧρήσηΕιδώνDropDown")
            Me.columnΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους = MyBase.Columns("ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους")
            Me.columnΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους = MyBase.Columns("ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους")
            Me.columnΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους = MyBase.Columns("ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους")
            Me.columnΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους = MyBase.Columns("ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους")
            Me.columnΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους = MyBase.Columns("ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους")
            Me.columnΤιμήΠόντου = MyBase.Columns("ΤιμήΠόντου")
            Me.columnDC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx = MyBase.Columns("DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx")
            Me.columnDC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας = MyBase.Columns("DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας")
            Me.columnDC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς = MyBase.Columns("DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς")
            Me.columnDC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx = MyBase.Columns("DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx")
            Me.columnΠοσοστόΈκπτωσηςΣεΠόντους = MyBase.Columns("ΠοσοστόΈκπτωσηςΣεΠόντους")
            Me.columnΔιαθέσιμηΜεταβολήΑξίαςΜετρητών = MyBase.Columns("ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΤίτλος1 = New Global.System.Data.DataColumn("Τίτλος1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤίτλος1)
            Me.columnΤίτλος2 = New Global.System.Data.DataColumn("Τίτλος2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤίτλος2)
            Me.columnΔιεύθυνση1 = New Global.System.Data.DataColumn("Διεύθυνση1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔιεύθυνση1)
            Me.columnΔιεύθυνση2 = New Global.System.Data.DataColumn("Διεύθυνση2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔιεύθυνση2)
            Me.columnΤΚ = New Global.System.Data.DataColumn("ΤΚ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤΚ)
            Me.columnΠόλη = New Global.System.Data.DataColumn("Πόλη", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠόλη)
            Me.columnΠεριοχή = New Global.System.Data.DataColumn("Περιοχή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριοχή)
            Me.columnΤηλέφωνο = New Global.System.Data.DataColumn("Τηλέφωνο", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤηλέφωνο)
            Me.columnΔΟΥ = New Global.System.Data.DataColumn("ΔΟΥ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔΟΥ)
            Me.columnΑΦΜ = New Global.System.Data.DataColumn("ΑΦΜ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΦΜ)
            Me.columnDataBaseVersion = New Global.System.Data.DataColumn("DataBaseVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataBaseVersion)
            Me.columnΠαραστGUIDΧρέωσηςΣυναλ = New Global.System.Data.DataColumn("ΠαραστGUIDΧρέωσηςΣυναλ", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστGUIDΧρέωσηςΣυναλ)
            Me.columnΠαραστGUIDΠίστωσηςΣυναλ = New Global.System.Data.DataColumn("ΠαραστGUIDΠίστωσηςΣυναλ", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστGUIDΠίστωσηςΣυναλ)
            Me.columnΠαραστGUIDΑπογραφΑποθ = New Global.System.Data.DataColumn("ΠαραστGUIDΑπογραφΑποθ", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστGUIDΑπογραφΑποθ)
            Me.columnGUIDΣυναλΕμείς = New Global.System.Data.DataColumn("GUIDΣυναλΕμείς", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGUIDΣυναλΕμείς)
            Me.columnΠαραστGUIDΔιορθωτικήΑποθ = New Global.System.Data.DataColumn("ΠαραστGUIDΔιορθωτικήΑποθ", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστGUIDΔιορθωτικήΑποθ)
            Me.columnΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών = New Global.System.Data.DataColumn("ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών)
            Me.columnΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ = New Global.System.Data.DataColumn("ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ)
            Me.columnΟμάδαΜενού = New Global.System.Data.DataColumn("ΟμάδαΜενού", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΟμάδαΜενού)
            Me.columnΥποκατάστημαGUID = New Global.System.Data.DataColumn("ΥποκατάστημαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΥποκατάστημαGUID)
            Me.columnΠαραστGUIDΣύνθεση = New Global.System.Data.DataColumn("ΠαραστGUIDΣύνθεση", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστGUIDΣύνθεση)
            Me.columnΚωδικόςΔΟΥ = New Global.System.Data.DataColumn("ΚωδικόςΔΟΥ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςΔΟΥ)
            Me.columnΔεκαδικάΠοσοτήτων = New Global.System.Data.DataColumn("ΔεκαδικάΠοσοτήτων", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔεκαδικάΠοσοτήτων)
            Me.columnΔεκαδικάΤιμών = New Global.System.Data.DataColumn("ΔεκαδικάΤιμών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔεκαδικάΤιμών)
            Me.columnΔεκαδικάΑξιών = New Global.System.Data.DataColumn("ΔεκαδικάΑξιών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔεκαδικάΑξιών)
            Me.columnΔεκαδικάΠοσοστών = New Global.System.Data.DataColumn("ΔεκαδικάΠοσοστών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔεκαδικάΠοσοστών)
            Me.columnΑυτόματηΔιόρθωσηΕλληνικών = New Global.System.Data.DataColumn("ΑυτόματηΔιόρθωσηΕλληνικών", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑυτόματηΔιόρθωσηΕλληνικών)
            Me.columnΕνεργοποίησηΩςPrinterServerΠαραστατικών = New Global.System.Data.DataColumn("ΕνεργοποίησηΩςPrinterServerΠαραστατικών", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕνεργοποίησηΩςPrinterServerΠαραστατικών)
            Me.columnΛογιστικοποίησηΕως = New Global.System.Data.DataColumn("ΛογιστικοποίησηΕως", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΛογιστικοποίησηΕως)
            Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικής = New Global.System.Data.DataColumn("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικής)
            Me.columnΕλεγχοςΥπολοίπουΕίδους = New Global.System.Data.DataColumn("ΕλεγχοςΥπολοίπουΕίδους", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕλεγχοςΥπολοίπουΕίδους)
            Me.columnΕλεγχοςΥπολοίπουΠαρτίδας = New Global.System.Data.DataColumn("ΕλεγχοςΥπολοίπουΠαρτίδας", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕλεγχοςΥπολοίπουΠαρτίδας)
            Me.columnΕλεγχοςΗμερομηνίαςΠαρτίδας = New Global.System.Data.DataColumn("ΕλεγχοςΗμερομηνίαςΠαρτίδας", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕλεγχοςΗμερομηνίαςΠαρτίδας)
            Me.columnΕλεγχοςΥπολοίπουΣΝ = New Global.System.Data.DataColumn("ΕλεγχοςΥπολοίπουΣΝ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕλεγχοςΥπολοίπουΣΝ)
            Me.columnΕλεγχοςΥπολοίπουΣυναλ = New Global.System.Data.DataColumn("ΕλεγχοςΥπολοίπουΣυναλ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕλεγχοςΥπολοίπουΣυναλ)
            Me.columnΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα = New Global.System.Data.DataColumn("ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα)
            Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού = New Global.System.Data.DataColumn("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού)
            Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού = New Global.System.Data.DataColumn("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού)
            Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού = New Global.System.Data.DataColumn("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού)
            Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού = New Global.System.Data.DataColumn("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού)
            Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού = New Global.System.Data.DataColumn("ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού)
            Me.columnΔιαχωριστικόΛογαριασμώνΛογιστικής = New Global.System.Data.DataColumn("ΔιαχωριστικόΛογαριασμώνΛογιστικής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔιαχωριστικόΛογαριασμώνΛογιστικής)
            Me.columnΚλειδωμένηΑναλογίαΜεΕναλλΜΜ = New Global.System.Data.DataColumn("ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚλειδωμένηΑναλογίαΜεΕναλλΜΜ)
            Me.columnΑρθραΚαιΑπόΤαΑκυρωμένα = New Global.System.Data.DataColumn("ΑρθραΚαιΑπόΤαΑκυρωμένα", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑρθραΚαιΑπόΤαΑκυρωμένα)
            Me.columnΟχιΕλληνικάΣτονΚωδικόΕίδους = New Global.System.Data.DataColumn("ΟχιΕλληνικάΣτονΚωδικόΕίδους", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΟχιΕλληνικάΣτονΚωδικόΕίδους)
            Me.columnΧρήσηΤιμοκαταλόγων = New Global.System.Data.DataColumn("ΧρήσηΤιμοκαταλόγων", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΤιμοκαταλόγων)
            Me.columnΧρήσηΚρατήσεων = New Global.System.Data.DataColumn("ΧρήσηΚρατήσεων", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΚρατήσεων)
            Me.columnΠεριγραφήΜονΜέτρησης = New Global.System.Data.DataColumn("ΠεριγραφήΜονΜέτρησης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφήΜονΜέτρησης)
            Me.columnΧρήσηΑυτοκινήτων = New Global.System.Data.DataColumn("ΧρήσηΑυτοκινήτων", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΑυτοκινήτων)
            Me.columnΧρήσηΣειριακών = New Global.System.Data.DataColumn("ΧρήσηΣειριακών", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΣειριακών)
            Me.columnΧρήσηΠαρτίδων = New Global.System.Data.DataColumn("ΧρήσηΠαρτίδων", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΠαρτίδων)
            Me.columnΧρήσηWiFiΜετρήσεων = New Global.System.Data.DataColumn("ΧρήσηWiFiΜετρήσεων", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηWiFiΜετρήσεων)
            Me.columnΧρήσηΕιδώνDropDown = New Global.System.Data.DataColumn("ΧρήσηΕιδώνDropDown", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΕιδώνDropDown)
            Me.columnΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους = New Global.System.Data.DataColumn("ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους)
            Me.columnΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους = New Global.System.Data.DataColumn("ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους)
            Me.columnΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους = New Global.System.Data.DataColumn("ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους)
            Me.columnΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους = New Global.System.Data.DataColumn("ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους)
            Me.columnΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους = New Global.System.Data.DataColumn("ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους)
            Me.columnΤιμήΠόντου = New Global.System.Data.DataColumn("ΤιμήΠόντου", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤιμήΠόντου)
            Me.columnDC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx = New Global.System.Data.DataColumn("DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx)
            Me.columnDC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας = New Global.System.Data.DataColumn("DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας)
            Me.columnDC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς = New Global.System.Data.DataColumn("DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς)
            Me.columnDC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx = New Global.System.Data.DataColumn("DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx)
            Me.columnΠοσοστόΈκπτωσηςΣεΠόντους = New Global.System.Data.DataColumn("ΠοσοστόΈκπτωσηςΣεΠόντους", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠοσοστόΈκπτωσηςΣεΠόντους)
            Me.columnΔιαθέσιμηΜεταβολήΑξίαςΜετρητών = New Global.System.Data.DataColumn("ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔιαθέσιμηΜεταβολήΑξίαςΜετρητών)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewAppParamsRow() As AppParamsRow
            Return CType(Me.NewRow,AppParamsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AppParamsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AppParamsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent AppParamsRowChanged(Me, New AppParamsRowChangeEvent(CType(e.Row,AppParamsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AppParamsRowChanging(Me, New AppParamsRowChangeEvent(CType(e.Row,AppParamsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AppParamsRowDeleted(Me, New AppParamsRowChangeEvent(CType(e.Row,AppParamsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AppParamsRowDeleting(Me, New AppParamsRowChangeEvent(CType(e.Row,AppParamsRow), e.Action))
        End Sub

        Public Sub RemoveAppParamsRow(ByVal row As AppParamsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AppParamsRow
        Inherits Global.System.Data.DataRow

        Private tableAppParams As AppParamsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAppParams = CType(Me.Table,AppParamsDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableAppParams.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableAppParams.idColumn) = value
            End Set
        End Property

        Public Property Τίτλος1() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.Τίτλος1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τίτλος1' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.Τίτλος1Column) = value
            End Set
        End Property

        Public Property Τίτλος2() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.Τίτλος2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τίτλος2' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.Τίτλος2Column) = value
            End Set
        End Property

        Public Property Διεύθυνση1() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.Διεύθυνση1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Διεύθυνση1' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.Διεύθυνση1Column) = value
            End Set
        End Property

        Public Property Διεύθυνση2() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.Διεύθυνση2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Διεύθυνση2' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.Διεύθυνση2Column) = value
            End Set
        End Property

        Public Property ΤΚ() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΤΚColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤΚ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΤΚColumn) = value
            End Set
        End Property

        Public Property Πόλη() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΠόληColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πόλη' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠόληColumn) = value
            End Set
        End Property

        Public Property Περιοχή() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΠεριοχήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιοχή' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠεριοχήColumn) = value
            End Set
        End Property

        Public Property Τηλέφωνο() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΤηλέφωνοColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τηλέφωνο' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΤηλέφωνοColumn) = value
            End Set
        End Property

        Public Property ΔΟΥ() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΔΟΥColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔΟΥ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΔΟΥColumn) = value
            End Set
        End Property

        Public Property ΑΦΜ() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΑΦΜColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΦΜ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΑΦΜColumn) = value
            End Set
        End Property

        Public Property DataBaseVersion() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.DataBaseVersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataBaseVersion' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.DataBaseVersionColumn) = value
            End Set
        End Property

        Public Property ΠαραστGUIDΧρέωσηςΣυναλ() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΠαραστGUIDΧρέωσηςΣυναλColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστGUIDΧρέωσηςΣυναλ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠαραστGUIDΧρέωσηςΣυναλColumn) = value
            End Set
        End Property

        Public Property ΠαραστGUIDΠίστωσηςΣυναλ() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΠαραστGUIDΠίστωσηςΣυναλColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστGUIDΠίστωσηςΣυναλ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠαραστGUIDΠίστωσηςΣυναλColumn) = value
            End Set
        End Property

        Public Property ΠαραστGUIDΑπογραφΑποθ() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΠαραστGUIDΑπογραφΑποθColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστGUIDΑπογραφΑποθ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠαραστGUIDΑπογραφΑποθColumn) = value
            End Set
        End Property

        Public Property GUIDΣυναλΕμείς() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.GUIDΣυναλΕμείςColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GUIDΣυναλΕμείς' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.GUIDΣυναλΕμείςColumn) = value
            End Set
        End Property

        Public Property ΠαραστGUIDΔιορθωτικήΑποθ() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΠαραστGUIDΔιορθωτικήΑποθColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστGUIDΔιορθωτικήΑποθ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠαραστGUIDΔιορθωτικήΑποθColumn) = value
            End Set
        End Property

        Public Property ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδώνColumn) = value
            End Set
        End Property

        Public Property ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλColumn) = value
            End Set
        End Property

        Public Property ΟμάδαΜενού() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΟμάδαΜενούColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΟμάδαΜενού' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΟμάδαΜενούColumn) = value
            End Set
        End Property

        Public Property ΥποκατάστημαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΥποκατάστημαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΥποκατάστημαGUID' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΥποκατάστημαGUIDColumn) = value
            End Set
        End Property

        Public Property ΠαραστGUIDΣύνθεση() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΠαραστGUIDΣύνθεσηColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστGUIDΣύνθεση' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠαραστGUIDΣύνθεσηColumn) = value
            End Set
        End Property

        Public Property ΚωδικόςΔΟΥ() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΚωδικόςΔΟΥColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςΔΟΥ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΚωδικόςΔΟΥColumn) = value
            End Set
        End Property

        Public Property ΔεκαδικάΠοσοτήτων() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΔεκαδικάΠοσοτήτωνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔεκαδικάΠοσοτήτων' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΔεκαδικάΠοσοτήτωνColumn) = value
            End Set
        End Property

        Public Property ΔεκαδικάΤιμών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΔεκαδικάΤιμώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔεκαδικάΤιμών' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΔεκαδικάΤιμώνColumn) = value
            End Set
        End Property

        Public Property ΔεκαδικάΑξιών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΔεκαδικάΑξιώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔεκαδικάΑξιών' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΔεκαδικάΑξιώνColumn) = value
            End Set
        End Property

        Public Property ΔεκαδικάΠοσοστών() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΔεκαδικάΠοσοστώνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔεκαδικάΠοσοστών' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΔεκαδικάΠοσοστώνColumn) = value
            End Set
        End Property

        Public Property ΑυτόματηΔιόρθωσηΕλληνικών() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΑυτόματηΔιόρθωσηΕλληνικώνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑυτόματηΔιόρθωσηΕλληνικών' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΑυτόματηΔιόρθωσηΕλληνικώνColumn) = value
            End Set
        End Property

        Public Property ΕνεργοποίησηΩςPrinterServerΠαραστατικών() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΕνεργοποίησηΩςPrinterServerΠαραστατικώνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕνεργοποίησηΩςPrinterServerΠαραστατικών' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΕνεργοποίησηΩςPrinterServerΠαραστατικώνColumn) = value
            End Set
        End Property

        Public Property ΛογιστικοποίησηΕως() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΛογιστικοποίησηΕωςColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛογιστικοποίησηΕως' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΛογιστικοποίησηΕωςColumn) = value
            End Set
        End Property

        Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςColumn) = value
            End Set
        End Property

        Public Property ΕλεγχοςΥπολοίπουΕίδους() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΕίδουςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕλεγχοςΥπολοίπουΕίδους' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΕίδουςColumn) = value
            End Set
        End Property

        Public Property ΕλεγχοςΥπολοίπουΠαρτίδας() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΠαρτίδαςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕλεγχοςΥπολοίπουΠαρτίδας' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΠαρτίδαςColumn) = value
            End Set
        End Property

        Public Property ΕλεγχοςΗμερομηνίαςΠαρτίδας() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΕλεγχοςΗμερομηνίαςΠαρτίδαςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕλεγχοςΗμερομηνίαςΠαρτίδας' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΕλεγχοςΗμερομηνίαςΠαρτίδαςColumn) = value
            End Set
        End Property

        Public Property ΕλεγχοςΥπολοίπουΣΝ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣΝColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕλεγχοςΥπολοίπουΣΝ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣΝColumn) = value
            End Set
        End Property

        Public Property ΕλεγχοςΥπολοίπουΣυναλ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣυναλColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕλεγχοςΥπολοίπουΣυναλ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣυναλColumn) = value
            End Set
        End Property

        Public Property ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκταColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκταColumn) = value
            End Set
        End Property

        Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμούColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμούColumn) = value
            End Set
        End Property

        Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμούColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμούColumn) = value
            End Set
        End Property

        Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμούColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμούColumn) = value
            End Set
        End Property

        Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμούColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμούColumn) = value
            End Set
        End Property

        Public Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμούColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμούColumn) = value
            End Set
        End Property

        Public Property ΔιαχωριστικόΛογαριασμώνΛογιστικής() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΔιαχωριστικόΛογαριασμώνΛογιστικήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔιαχωριστικόΛογαριασμώνΛογιστικής' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΔιαχωριστικόΛογαριασμώνΛογιστικήςColumn) = value
            End Set
        End Property

        Public Property ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΚλειδωμένηΑναλογίαΜεΕναλλΜΜColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΚλειδωμένηΑναλογίαΜεΕναλλΜΜColumn) = value
            End Set
        End Property

        Public Property ΑρθραΚαιΑπόΤαΑκυρωμένα() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΑρθραΚαιΑπόΤαΑκυρωμέναColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑρθραΚαιΑπόΤαΑκυρωμένα' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΑρθραΚαιΑπόΤαΑκυρωμέναColumn) = value
            End Set
        End Property

        Public Property ΟχιΕλληνικάΣτονΚωδικόΕίδους() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΟχιΕλληνικάΣτονΚωδικόΕίδουςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΟχιΕλληνικάΣτονΚωδικόΕίδους' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΟχιΕλληνικάΣτονΚωδικόΕίδουςColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΤιμοκαταλόγων() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΤιμοκαταλόγωνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΤιμοκαταλόγων' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΤιμοκαταλόγωνColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΚρατήσεων() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΚρατήσεωνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΚρατήσεων' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΚρατήσεωνColumn) = value
            End Set
        End Property

        Public Property ΠεριγραφήΜονΜέτρησης() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΠεριγραφήΜονΜέτρησηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΜονΜέτρησης' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠεριγραφήΜονΜέτρησηςColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΑυτοκινήτων() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΑυτοκινήτωνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΑυτοκινήτων' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΑυτοκινήτωνColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΣειριακών() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΣειριακώνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΣειριακών' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΣειριακώνColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΠαρτίδων() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΠαρτίδωνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΠαρτίδων' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΠαρτίδωνColumn) = value
            End Set
        End Property

        Public Property ΧρήσηWiFiΜετρήσεων() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηWiFiΜετρήσεωνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηWiFiΜετρήσεων' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηWiFiΜετρήσεωνColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΕιδώνDropDown() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΕιδώνDropDownColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΕιδώνDropDown' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΕιδώνDropDownColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδουςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδουςColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδουςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδουςColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδουςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδουςColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδουςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδουςColumn) = value
            End Set
        End Property

        Public Property ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδουςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδουςColumn) = value
            End Set
        End Property

        Public Property ΤιμήΠόντου() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΤιμήΠόντουColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤιμήΠόντου' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΤιμήΠόντουColumn) = value
            End Set
        End Property

        Public Property DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repxColumn) = value
            End Set
        End Property

        Public Property DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.DC_Service_Evteno2Labels_Εκτυπωτής_ΕτικέταςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.DC_Service_Evteno2Labels_Εκτυπωτής_ΕτικέταςColumn) = value
            End Set
        End Property

        Public Property DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.DC_Service_Evteno2Labels_Εκτυπωτής_ΑναφοράςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.DC_Service_Evteno2Labels_Εκτυπωτής_ΑναφοράςColumn) = value
            End Set
        End Property

        Public Property DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repxColumn) = value
            End Set
        End Property

        Public Property ΠοσοστόΈκπτωσηςΣεΠόντους() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΠοσοστόΈκπτωσηςΣεΠόντουςColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠοσοστόΈκπτωσηςΣεΠόντους' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠοσοστόΈκπτωσηςΣεΠόντουςColumn) = value
            End Set
        End Property

        Public Property ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΔιαθέσιμηΜεταβολήΑξίαςΜετρητώνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΔιαθέσιμηΜεταβολήΑξίαςΜετρητώνColumn) = value
            End Set
        End Property

        Public Function IsΤίτλος1Null() As Boolean
            Return Me.IsNull(Me.tableAppParams.Τίτλος1Column)
        End Function

        Public Sub SetΤίτλος1Null()
            Me(Me.tableAppParams.Τίτλος1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤίτλος2Null() As Boolean
            Return Me.IsNull(Me.tableAppParams.Τίτλος2Column)
        End Function

        Public Sub SetΤίτλος2Null()
            Me(Me.tableAppParams.Τίτλος2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιεύθυνση1Null() As Boolean
            Return Me.IsNull(Me.tableAppParams.Διεύθυνση1Column)
        End Function

        Public Sub SetΔιεύθυνση1Null()
            Me(Me.tableAppParams.Διεύθυνση1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιεύθυνση2Null() As Boolean
            Return Me.IsNull(Me.tableAppParams.Διεύθυνση2Column)
        End Function

        Public Sub SetΔιεύθυνση2Null()
            Me(Me.tableAppParams.Διεύθυνση2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤΚNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΤΚColumn)
        End Function

        Public Sub SetΤΚNull()
            Me(Me.tableAppParams.ΤΚColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠόληNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠόληColumn)
        End Function

        Public Sub SetΠόληNull()
            Me(Me.tableAppParams.ΠόληColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριοχήNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠεριοχήColumn)
        End Function

        Public Sub SetΠεριοχήNull()
            Me(Me.tableAppParams.ΠεριοχήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤηλέφωνοNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΤηλέφωνοColumn)
        End Function

        Public Sub SetΤηλέφωνοNull()
            Me(Me.tableAppParams.ΤηλέφωνοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔΟΥNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΔΟΥColumn)
        End Function

        Public Sub SetΔΟΥNull()
            Me(Me.tableAppParams.ΔΟΥColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΦΜNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΑΦΜColumn)
        End Function

        Public Sub SetΑΦΜNull()
            Me(Me.tableAppParams.ΑΦΜColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataBaseVersionNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.DataBaseVersionColumn)
        End Function

        Public Sub SetDataBaseVersionNull()
            Me(Me.tableAppParams.DataBaseVersionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστGUIDΧρέωσηςΣυναλNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠαραστGUIDΧρέωσηςΣυναλColumn)
        End Function

        Public Sub SetΠαραστGUIDΧρέωσηςΣυναλNull()
            Me(Me.tableAppParams.ΠαραστGUIDΧρέωσηςΣυναλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστGUIDΠίστωσηςΣυναλNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠαραστGUIDΠίστωσηςΣυναλColumn)
        End Function

        Public Sub SetΠαραστGUIDΠίστωσηςΣυναλNull()
            Me(Me.tableAppParams.ΠαραστGUIDΠίστωσηςΣυναλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστGUIDΑπογραφΑποθNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠαραστGUIDΑπογραφΑποθColumn)
        End Function

        Public Sub SetΠαραστGUIDΑπογραφΑποθNull()
            Me(Me.tableAppParams.ΠαραστGUIDΑπογραφΑποθColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGUIDΣυναλΕμείςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.GUIDΣυναλΕμείςColumn)
        End Function

        Public Sub SetGUIDΣυναλΕμείςNull()
            Me(Me.tableAppParams.GUIDΣυναλΕμείςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστGUIDΔιορθωτικήΑποθNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠαραστGUIDΔιορθωτικήΑποθColumn)
        End Function

        Public Sub SetΠαραστGUIDΔιορθωτικήΑποθNull()
            Me(Me.tableAppParams.ΠαραστGUIDΔιορθωτικήΑποθColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδώνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδώνColumn)
        End Function

        Public Sub SetΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδώνNull()
            Me(Me.tableAppParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλColumn)
        End Function

        Public Sub SetΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλNull()
            Me(Me.tableAppParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΟμάδαΜενούNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΟμάδαΜενούColumn)
        End Function

        Public Sub SetΟμάδαΜενούNull()
            Me(Me.tableAppParams.ΟμάδαΜενούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΥποκατάστημαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΥποκατάστημαGUIDColumn)
        End Function

        Public Sub SetΥποκατάστημαGUIDNull()
            Me(Me.tableAppParams.ΥποκατάστημαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστGUIDΣύνθεσηNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠαραστGUIDΣύνθεσηColumn)
        End Function

        Public Sub SetΠαραστGUIDΣύνθεσηNull()
            Me(Me.tableAppParams.ΠαραστGUIDΣύνθεσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςΔΟΥNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΚωδικόςΔΟΥColumn)
        End Function

        Public Sub SetΚωδικόςΔΟΥNull()
            Me(Me.tableAppParams.ΚωδικόςΔΟΥColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔεκαδικάΠοσοτήτωνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΔεκαδικάΠοσοτήτωνColumn)
        End Function

        Public Sub SetΔεκαδικάΠοσοτήτωνNull()
            Me(Me.tableAppParams.ΔεκαδικάΠοσοτήτωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔεκαδικάΤιμώνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΔεκαδικάΤιμώνColumn)
        End Function

        Public Sub SetΔεκαδικάΤιμώνNull()
            Me(Me.tableAppParams.ΔεκαδικάΤιμώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔεκαδικάΑξιώνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΔεκαδικάΑξιώνColumn)
        End Function

        Public Sub SetΔεκαδικάΑξιώνNull()
            Me(Me.tableAppParams.ΔεκαδικάΑξιώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔεκαδικάΠοσοστώνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΔεκαδικάΠοσοστώνColumn)
        End Function

        Public Sub SetΔεκαδικάΠοσοστώνNull()
            Me(Me.tableAppParams.ΔεκαδικάΠοσοστώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑυτόματηΔιόρθωσηΕλληνικώνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΑυτόματηΔιόρθωσηΕλληνικώνColumn)
        End Function

        Public Sub SetΑυτόματηΔιόρθωσηΕλληνικώνNull()
            Me(Me.tableAppParams.ΑυτόματηΔιόρθωσηΕλληνικώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕνεργοποίησηΩςPrinterServerΠαραστατικώνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΕνεργοποίησηΩςPrinterServerΠαραστατικώνColumn)
        End Function

        Public Sub SetΕνεργοποίησηΩςPrinterServerΠαραστατικώνNull()
            Me(Me.tableAppParams.ΕνεργοποίησηΩςPrinterServerΠαραστατικώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΛογιστικοποίησηΕωςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΛογιστικοποίησηΕωςColumn)
        End Function

        Public Sub SetΛογιστικοποίησηΕωςNull()
            Me(Me.tableAppParams.ΛογιστικοποίησηΕωςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςColumn)
        End Function

        Public Sub SetΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςNull()
            Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕλεγχοςΥπολοίπουΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΕλεγχοςΥπολοίπουΕίδουςColumn)
        End Function

        Public Sub SetΕλεγχοςΥπολοίπουΕίδουςNull()
            Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕλεγχοςΥπολοίπουΠαρτίδαςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΕλεγχοςΥπολοίπουΠαρτίδαςColumn)
        End Function

        Public Sub SetΕλεγχοςΥπολοίπουΠαρτίδαςNull()
            Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΠαρτίδαςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕλεγχοςΗμερομηνίαςΠαρτίδαςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΕλεγχοςΗμερομηνίαςΠαρτίδαςColumn)
        End Function

        Public Sub SetΕλεγχοςΗμερομηνίαςΠαρτίδαςNull()
            Me(Me.tableAppParams.ΕλεγχοςΗμερομηνίαςΠαρτίδαςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕλεγχοςΥπολοίπουΣΝNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣΝColumn)
        End Function

        Public Sub SetΕλεγχοςΥπολοίπουΣΝNull()
            Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣΝColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕλεγχοςΥπολοίπουΣυναλNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣυναλColumn)
        End Function

        Public Sub SetΕλεγχοςΥπολοίπουΣυναλNull()
            Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣυναλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕλεγχοςΥπολοίπουΣυναλΚαιΆληκταNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκταColumn)
        End Function

        Public Sub SetΕλεγχοςΥπολοίπουΣυναλΚαιΆληκταNull()
            Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμούNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμούColumn)
        End Function

        Public Sub SetΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμούNull()
            Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμούNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμούColumn)
        End Function

        Public Sub SetΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμούNull()
            Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμούNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμούColumn)
        End Function

        Public Sub SetΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμούNull()
            Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμούNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμούColumn)
        End Function

        Public Sub SetΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμούNull()
            Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμούNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμούColumn)
        End Function

        Public Sub SetΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμούNull()
            Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιαχωριστικόΛογαριασμώνΛογιστικήςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΔιαχωριστικόΛογαριασμώνΛογιστικήςColumn)
        End Function

        Public Sub SetΔιαχωριστικόΛογαριασμώνΛογιστικήςNull()
            Me(Me.tableAppParams.ΔιαχωριστικόΛογαριασμώνΛογιστικήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚλειδωμένηΑναλογίαΜεΕναλλΜΜNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΚλειδωμένηΑναλογίαΜεΕναλλΜΜColumn)
        End Function

        Public Sub SetΚλειδωμένηΑναλογίαΜεΕναλλΜΜNull()
            Me(Me.tableAppParams.ΚλειδωμένηΑναλογίαΜεΕναλλΜΜColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑρθραΚαιΑπόΤαΑκυρωμέναNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΑρθραΚαιΑπόΤαΑκυρωμέναColumn)
        End Function

        Public Sub SetΑρθραΚαιΑπόΤαΑκυρωμέναNull()
            Me(Me.tableAppParams.ΑρθραΚαιΑπόΤαΑκυρωμέναColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΟχιΕλληνικάΣτονΚωδικόΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΟχιΕλληνικάΣτονΚωδικόΕίδουςColumn)
        End Function

        Public Sub SetΟχιΕλληνικάΣτονΚωδικόΕίδουςNull()
            Me(Me.tableAppParams.ΟχιΕλληνικάΣτονΚωδικόΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΤιμοκαταλόγωνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΤιμοκαταλόγωνColumn)
        End Function

        Public Sub SetΧρήσηΤιμοκαταλόγωνNull()
            Me(Me.tableAppParams.ΧρήσηΤιμοκαταλόγωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΚρατήσεωνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΚρατήσεωνColumn)
        End Function

        Public Sub SetΧρήσηΚρατήσεωνNull()
            Me(Me.tableAppParams.ΧρήσηΚρατήσεωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήΜονΜέτρησηςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠεριγραφήΜονΜέτρησηςColumn)
        End Function

        Public Sub SetΠεριγραφήΜονΜέτρησηςNull()
            Me(Me.tableAppParams.ΠεριγραφήΜονΜέτρησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΑυτοκινήτωνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΑυτοκινήτωνColumn)
        End Function

        Public Sub SetΧρήσηΑυτοκινήτωνNull()
            Me(Me.tableAppParams.ΧρήσηΑυτοκινήτωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΣειριακώνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΣειριακώνColumn)
        End Function

        Public Sub SetΧρήσηΣειριακώνNull()
            Me(Me.tableAppParams.ΧρήσηΣειριακώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΠαρτίδωνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΠαρτίδωνColumn)
        End Function

        Public Sub SetΧρήσηΠαρτίδωνNull()
            Me(Me.tableAppParams.ΧρήσηΠαρτίδωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηWiFiΜετρήσεωνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηWiFiΜετρήσεωνColumn)
        End Function

        Public Sub SetΧρήσηWiFiΜετρήσεωνNull()
            Me(Me.tableAppParams.ΧρήσηWiFiΜετρήσεωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΕιδώνDropDownNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΕιδώνDropDownColumn)
        End Function

        Public Sub SetΧρήσηΕιδώνDropDownNull()
            Me(Me.tableAppParams.ΧρήσηΕιδώνDropDownColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδουςColumn)
        End Function

        Public Sub SetΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδουςNull()
            Me(Me.tableAppParams.ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδουςColumn)
        End Function

        Public Sub SetΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδουςNull()
            Me(Me.tableAppParams.ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδουςColumn)
        End Function

        Public Sub SetΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδουςNull()
            Me(Me.tableAppParams.ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδουςColumn)
        End Function

        Public Sub SetΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδουςNull()
            Me(Me.tableAppParams.ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδουςColumn)
        End Function

        Public Sub SetΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδουςNull()
            Me(Me.tableAppParams.ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤιμήΠόντουNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΤιμήΠόντουColumn)
        End Function

        Public Sub SetΤιμήΠόντουNull()
            Me(Me.tableAppParams.ΤιμήΠόντουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repxNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repxColumn)
        End Function

        Public Sub SetDC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repxNull()
            Me(Me.tableAppParams.DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repxColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDC_Service_Evteno2Labels_Εκτυπωτής_ΕτικέταςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.DC_Service_Evteno2Labels_Εκτυπωτής_ΕτικέταςColumn)
        End Function

        Public Sub SetDC_Service_Evteno2Labels_Εκτυπωτής_ΕτικέταςNull()
            Me(Me.tableAppParams.DC_Service_Evteno2Labels_Εκτυπωτής_ΕτικέταςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDC_Service_Evteno2Labels_Εκτυπωτής_ΑναφοράςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.DC_Service_Evteno2Labels_Εκτυπωτής_ΑναφοράςColumn)
        End Function

        Public Sub SetDC_Service_Evteno2Labels_Εκτυπωτής_ΑναφοράςNull()
            Me(Me.tableAppParams.DC_Service_Evteno2Labels_Εκτυπωτής_ΑναφοράςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repxNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repxColumn)
        End Function

        Public Sub SetDC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repxNull()
            Me(Me.tableAppParams.DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repxColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠοσοστόΈκπτωσηςΣεΠόντουςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠοσοστόΈκπτωσηςΣεΠόντουςColumn)
        End Function

        Public Sub SetΠοσοστόΈκπτωσηςΣεΠόντουςNull()
            Me(Me.tableAppParams.ΠοσοστόΈκπτωσηςΣεΠόντουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιαθέσιμηΜεταβολήΑξίαςΜετρητώνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΔιαθέσιμηΜεταβολήΑξίαςΜετρητώνColumn)
        End Function

        Public Sub SetΔιαθέσιμηΜεταβολήΑξίαςΜετρητώνNull()
            Me(Me.tableAppParams.ΔιαθέσιμηΜεταβολήΑξίαςΜετρητώνColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class AppParamsRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As AppParamsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AppParamsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AppParamsRow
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
    Partial Public Class ΧρήματαDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΧρήματαRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΣτοιχείαΕκδότη As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΕκδοσης As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΛήξης As Global.System.Data.DataColumn

        Private columnΑριθμός As Global.System.Data.DataColumn

        Private columnΤράπεζας As Global.System.Data.DataColumn

        Private columnΑξία As Global.System.Data.DataColumn

        Private columnΕκδότηςGUID As Global.System.Data.DataColumn

        Private columnΚατάστασηGUID As Global.System.Data.DataColumn

        Private columnΧρήματαΕίδοςGUID As Global.System.Data.DataColumn

        Private columnΤράπεζαςGUID As Global.System.Data.DataColumn

        Private columnΤίποταΕίσπραξηΠληρωμή As Global.System.Data.DataColumn

        Private columnΔικήΜας As Global.System.Data.DataColumn

        Private columnΕξοφλημένο As Global.System.Data.DataColumn

        Private columnΑκυρωμένο As Global.System.Data.DataColumn

        Private columnψηφιοποιημένοΑρχείο As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Χρήματα"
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

        Public ReadOnly Property ΣτοιχείαΕκδότηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣτοιχείαΕκδότη
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΕκδοσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΕκδοσης
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΛήξηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΛήξης
            End Get
        End Property

        Public ReadOnly Property ΑριθμόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός
            End Get
        End Property

        Public ReadOnly Property ΤράπεζαςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤράπεζας
            End Get
        End Property

        Public ReadOnly Property ΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξία
            End Get
        End Property

        Public ReadOnly Property ΕκδότηςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκδότηςGUID
            End Get
        End Property

        Public ReadOnly Property ΚατάστασηGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚατάστασηGUID
            End Get
        End Property

        Public ReadOnly Property ΧρήματαΕίδοςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήματαΕίδοςGUID
            End Get
        End Property

        Public ReadOnly Property ΤράπεζαςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤράπεζαςGUID
            End Get
        End Property

        Public ReadOnly Property ΤίποταΕίσπραξηΠληρωμήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤίποταΕίσπραξηΠληρωμή
            End Get
        End Property

        Public ReadOnly Property ΔικήΜαςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔικήΜας
            End Get
        End Property

        Public ReadOnly Property ΕξοφλημένοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕξοφλημένο
            End Get
        End Property

        Public ReadOnly Property ΑκυρωμένοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑκυρωμένο
            End Get
        End Property

        Public ReadOnly Property ψηφιοποιημένοΑρχείοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnψηφιοποιημένοΑρχείο
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΧρήματαRow
            Get
                Return CType(Me.Rows(index),ΧρήματαRow)
            End Get
        End Property

        Public Event ΧρήματαRowChanging As ΧρήματαRowChangeEventHandler

        Public Event ΧρήματαRowChanged As ΧρήματαRowChangeEventHandler

        Public Event ΧρήματαRowDeleting As ΧρήματαRowChangeEventHandler

        Public Event ΧρήματαRowDeleted As ΧρήματαRowChangeEventHandler

        Public Overloads Sub AddΧρήματαRow(ByVal row As ΧρήματαRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΧρήματαRow(ByVal id As Global.System.Guid, ByVal ΣτοιχείαΕκδότη As String, ByVal ΗμερομηνίαΕκδοσης As Date, ByVal ΗμερομηνίαΛήξης As Date, ByVal Αριθμός As String, ByVal Τράπεζας As Global.System.Guid, ByVal Αξία As Single, ByVal ΕκδότηςGUID As Global.System.Guid, ByVal ΚατάστασηGUID As Global.System.Guid, ByVal ΧρήματαΕίδοςGUID As Global.System.Guid, ByVal ΤράπεζαςGUID As Global.System.Guid, ByVal ΤίποταΕίσπραξηΠληρωμή As Integer, ByVal ΔικήΜας As Boolean, ByVal Εξοφλημένο As Boolean, ByVal Ακυρωμένο As Boolean, ByVal ψηφιοποιημένοΑρχείο As String) As ΧρήματαRow
            Dim rowΧρήματαRow As ΧρήματαRow = CType(Me.NewRow,ΧρήματαRow)
            Dim columnValuesArray() As Object = New Object() {id, ΣτοιχείαΕκδότη, ΗμερομηνίαΕκδοσης, ΗμερομηνίαΛήξης, Αριθμός, Τράπεζας, Αξία, ΕκδότηςGUID, ΚατάστασηGUID, ΧρήματαΕίδοςGUID, ΤράπεζαςGUID, ΤίποταΕίσπραξηΠληρωμή, ΔικήΜας, Εξοφλημένο, Ακυρωμένο, ψηφιοποιημένοΑρχείο}
            rowΧρήματαRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΧρήματαRow)
            Return rowΧρήματαRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΧρήματαRow
            Return CType(Me.Rows.Find(New Object() {id}),ΧρήματαRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΧρήματαDataTable = CType(MyBase.Clone,ΧρήματαDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΧρήματαDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΣτοιχείαΕκδότη = MyBase.Columns("ΣτοιχείαΕκδότη")
            Me.columnΗμερομηνίαΕκδοσης = MyBase.Columns("ΗμερομηνίαΕκδοσης")
            Me.columnΗμερομηνίαΛήξης = MyBase.Columns("ΗμερομηνίαΛήξης")
            Me.columnΑριθμός = MyBase.Columns("Αριθμός")
            Me.columnΤράπεζας = MyBase.Columns("Τράπεζας")
            Me.columnΑξία = MyBase.Columns("Αξία")
            Me.columnΕκδότηςGUID = MyBase.Columns("ΕκδότηςGUID")
            Me.columnΚατάστασηGUID = MyBase.Columns("ΚατάστασηGUID")
            Me.columnΧρήματαΕίδοςGUID = MyBase.Columns("ΧρήματαΕίδοςGUID")
            Me.columnΤράπεζαςGUID = MyBase.Columns("ΤράπεζαςGUID")
            Me.columnΤίποταΕίσπραξηΠληρωμή = MyBase.Columns("ΤίποταΕίσπραξηΠληρωμή")
            Me.columnΔικήΜας = MyBase.Columns("ΔικήΜας")
            Me.columnΕξοφλημένο = MyBase.Columns("Εξοφλημένο")
            Me.columnΑκυρωμένο = MyBase.Columns("Ακυρωμένο")
            Me.columnψηφιοποιημένοΑρχείο = MyBase.Columns("ψηφιοποιημένοΑρχείο")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΣτοιχείαΕκδότη = New Global.System.Data.DataColumn("ΣτοιχείαΕκδότη", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣτοιχείαΕκδότη)
            Me.columnΗμερομηνίαΕκδοσης = New Global.System.Data.DataColumn("ΗμερομηνίαΕκδοσης", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΕκδοσης)
            Me.columnΗμερομηνίαΛήξης = New Global.System.Data.DataColumn("ΗμερομηνίαΛήξης", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΛήξης)
            Me.columnΑριθμός = New Global.System.Data.DataColumn("Αριθμός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός)
            Me.columnΤράπεζας = New Global.System.Data.DataColumn("Τράπεζας", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤράπεζας)
            Me.columnΑξία = New Global.System.Data.DataColumn("Αξία", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξία)
            Me.columnΕκδότηςGUID = New Global.System.Data.DataColumn("ΕκδότηςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκδότηςGUID)
            Me.columnΚατάστασηGUID = New Global.System.Data.DataColumn("ΚατάστασηGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚατάστασηGUID)
            Me.columnΧρήματαΕίδοςGUID = New Global.System.Data.DataColumn("ΧρήματαΕίδοςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήματαΕίδοςGUID)
            Me.columnΤράπεζαςGUID = New Global.System.Data.DataColumn("ΤράπεζαςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤράπεζαςGUID)
            Me.columnΤίποταΕίσπραξηΠληρωμή = New Global.System.Data.DataColumn("ΤίποταΕίσπραξηΠληρωμή", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤίποταΕίσπραξηΠληρωμή)
            Me.columnΔικήΜας = New Global.System.Data.DataColumn("ΔικήΜας", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔικήΜας)
            Me.columnΕξοφλημένο = New Global.System.Data.DataColumn("Εξοφλημένο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕξοφλημένο)
            Me.columnΑκυρωμένο = New Global.System.Data.DataColumn("Ακυρωμένο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑκυρωμένο)
            Me.columnψηφιοποιημένοΑρχείο = New Global.System.Data.DataColumn("ψηφιοποιημένοΑρχείο", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnψηφιοποιημένοΑρχείο)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΧρήματαRow() As ΧρήματαRow
            Return CType(Me.NewRow,ΧρήματαRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΧρήματαRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΧρήματαRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΧρήματαRowChanged(Me, New ΧρήματαRowChangeEvent(CType(e.Row,ΧρήματαRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΧρήματαRowChanging(Me, New ΧρήματαRowChangeEvent(CType(e.Row,ΧρήματαRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΧρήματαRowDeleted(Me, New ΧρήματαRowChangeEvent(CType(e.Row,ΧρήματαRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΧρήματαRowDeleting(Me, New ΧρήματαRowChangeEvent(CType(e.Row,ΧρήματαRow), e.Action))
        End Sub

        Public Sub RemoveΧρήματαRow(ByVal row As ΧρήματαRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΧρήματαRow
        Inherits Global.System.Data.DataRow

        Private tableΧρήματα As ΧρήματαDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΧρήματα = CType(Me.Table,ΧρήματαDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΧρήματα.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΧρήματα.idColumn) = value
            End Set
        End Property

        Public Property ΣτοιχείαΕκδότη() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΣτοιχείαΕκδότηColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣτοιχείαΕκδότη' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΣτοιχείαΕκδότηColumn) = value
            End Set
        End Property

        Public Property ΗμερομηνίαΕκδοσης() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΗμερομηνίαΕκδοσηςColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΕκδοσης' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΗμερομηνίαΕκδοσηςColumn) = value
            End Set
        End Property

        Public Property ΗμερομηνίαΛήξης() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΗμερομηνίαΛήξηςColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΛήξης' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΗμερομηνίαΛήξηςColumn) = value
            End Set
        End Property

        Public Property Αριθμός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΑριθμόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΑριθμόςColumn) = value
            End Set
        End Property

        Public Property Τράπεζας() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΤράπεζαςColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τράπεζας' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΤράπεζαςColumn) = value
            End Set
        End Property

        Public Property Αξία() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΑξίαColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αξία' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΑξίαColumn) = value
            End Set
        End Property

        Public Property ΕκδότηςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΕκδότηςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕκδότηςGUID' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΕκδότηςGUIDColumn) = value
            End Set
        End Property

        Public Property ΚατάστασηGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΚατάστασηGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚατάστασηGUID' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΚατάστασηGUIDColumn) = value
            End Set
        End Property

        Public Property ΧρήματαΕίδοςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΧρήματαΕίδοςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήματαΕίδοςGUID' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΧρήματαΕίδοςGUIDColumn) = value
            End Set
        End Property

        Public Property ΤράπεζαςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΤράπεζαςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤράπεζαςGUID' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΤράπεζαςGUIDColumn) = value
            End Set
        End Property

        Public Property ΤίποταΕίσπραξηΠληρωμή() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΤίποταΕίσπραξηΠληρωμήColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤίποταΕίσπραξηΠληρωμή' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΤίποταΕίσπραξηΠληρωμήColumn) = value
            End Set
        End Property

        Public Property ΔικήΜας() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΔικήΜαςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔικήΜας' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΔικήΜαςColumn) = value
            End Set
        End Property

        Public Property Εξοφλημένο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΕξοφλημένοColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εξοφλημένο' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΕξοφλημένοColumn) = value
            End Set
        End Property

        Public Property Ακυρωμένο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΑκυρωμένοColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ακυρωμένο' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΑκυρωμένοColumn) = value
            End Set
        End Property

        Public Property ψηφιοποιημένοΑρχείο() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ψηφιοποιημένοΑρχείοColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ψηφιοποιημένοΑρχείο' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ψηφιοποιημένοΑρχείοColumn) = value
            End Set
        End Property

        Public Function IsΣτοιχείαΕκδότηNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΣτοιχείαΕκδότηColumn)
        End Function

        Public Sub SetΣτοιχείαΕκδότηNull()
            Me(Me.tableΧρήματα.ΣτοιχείαΕκδότηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΕκδοσηςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΗμερομηνίαΕκδοσηςColumn)
        End Function

        Public Sub SetΗμερομηνίαΕκδοσηςNull()
            Me(Me.tableΧρήματα.ΗμερομηνίαΕκδοσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΛήξηςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΗμερομηνίαΛήξηςColumn)
        End Function

        Public Sub SetΗμερομηνίαΛήξηςNull()
            Me(Me.tableΧρήματα.ΗμερομηνίαΛήξηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμόςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΑριθμόςColumn)
        End Function

        Public Sub SetΑριθμόςNull()
            Me(Me.tableΧρήματα.ΑριθμόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤράπεζαςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΤράπεζαςColumn)
        End Function

        Public Sub SetΤράπεζαςNull()
            Me(Me.tableΧρήματα.ΤράπεζαςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΑξίαColumn)
        End Function

        Public Sub SetΑξίαNull()
            Me(Me.tableΧρήματα.ΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕκδότηςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΕκδότηςGUIDColumn)
        End Function

        Public Sub SetΕκδότηςGUIDNull()
            Me(Me.tableΧρήματα.ΕκδότηςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚατάστασηGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΚατάστασηGUIDColumn)
        End Function

        Public Sub SetΚατάστασηGUIDNull()
            Me(Me.tableΧρήματα.ΚατάστασηGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήματαΕίδοςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΧρήματαΕίδοςGUIDColumn)
        End Function

        Public Sub SetΧρήματαΕίδοςGUIDNull()
            Me(Me.tableΧρήματα.ΧρήματαΕίδοςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤράπεζαςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΤράπεζαςGUIDColumn)
        End Function

        Public Sub SetΤράπεζαςGUIDNull()
            Me(Me.tableΧρήματα.ΤράπεζαςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤίποταΕίσπραξηΠληρωμήNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΤίποταΕίσπραξηΠληρωμήColumn)
        End Function

        Public Sub SetΤίποταΕίσπραξηΠληρωμήNull()
            Me(Me.tableΧρήματα.ΤίποταΕίσπραξηΠληρωμήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔικήΜαςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΔικήΜαςColumn)
        End Function

        Public Sub SetΔικήΜαςNull()
            Me(Me.tableΧρήματα.ΔικήΜαςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕξοφλημένοNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΕξοφλημένοColumn)
        End Function

        Public Sub SetΕξοφλημένοNull()
            Me(Me.tableΧρήματα.ΕξοφλημένοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑκυρωμένοNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΑκυρωμένοColumn)
        End Function

        Public Sub SetΑκυρωμένοNull()
            Me(Me.tableΧρήματα.ΑκυρωμένοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsψηφιοποιημένοΑρχείοNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ψηφιοποιημένοΑρχείοColumn)
        End Function

        Public Sub SetψηφιοποιημένοΑρχείοNull()
            Me(Me.tableΧρήματα.ψηφιοποιημένοΑρχείοColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΧρήματαRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΧρήματαRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΧρήματαRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΧρήματαRow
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
    Partial Public Class ΧρήματαΕίδηDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΧρήματαΕίδηRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Private columnΛογαριασμόςΧρέωσης As Global.System.Data.DataColumn

        Private columnΛογαριασμόςΠίστωσης As Global.System.Data.DataColumn

        Private columnΕιδώνΛογιστικήΟμάδαGUID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΧρήματαΕίδη"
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

        Public ReadOnly Property ΛογαριασμόςΧρέωσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΛογαριασμόςΧρέωσης
            End Get
        End Property

        Public ReadOnly Property ΛογαριασμόςΠίστωσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΛογαριασμόςΠίστωσης
            End Get
        End Property

        Public ReadOnly Property ΕιδώνΛογιστικήΟμάδαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδώνΛογιστικήΟμάδαGUID
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΧρήματαΕίδηRow
            Get
                Return CType(Me.Rows(index),ΧρήματαΕίδηRow)
            End Get
        End Property

        Public Event ΧρήματαΕίδηRowChanging As ΧρήματαΕίδηRowChangeEventHandler

        Public Event ΧρήματαΕίδηRowChanged As ΧρήματαΕίδηRowChangeEventHandler

        Public Event ΧρήματαΕίδηRowDeleting As ΧρήματαΕίδηRowChangeEventHandler

        Public Event ΧρήματαΕίδηRowDeleted As ΧρήματαΕίδηRowChangeEventHandler

        Public Overloads Sub AddΧρήματαΕίδηRow(ByVal row As ΧρήματαΕίδηRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΧρήματαΕίδηRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String, ByVal ΛογαριασμόςΧρέωσης As String, ByVal ΛογαριασμόςΠίστωσης As String, ByVal ΕιδώνΛογιστικήΟμάδαGUID As Global.System.Guid) As ΧρήματαΕίδηRow
            Dim rowΧρήματαΕίδηRow As ΧρήματαΕίδηRow = CType(Me.NewRow,ΧρήματαΕίδηRow)
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή, ΛογαριασμόςΧρέωσης, ΛογαριασμόςΠίστωσης, ΕιδώνΛογιστικήΟμάδαGUID}
            rowΧρήματαΕίδηRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΧρήματαΕίδηRow)
            Return rowΧρήματαΕίδηRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΧρήματαΕίδηRow
            Return CType(Me.Rows.Find(New Object() {id}),ΧρήματαΕίδηRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΧρήματαΕίδηDataTable = CType(MyBase.Clone,ΧρήματαΕίδηDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΧρήματαΕίδηDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnΛογαριασμόςΧρέωσης = MyBase.Columns("ΛογαριασμόςΧρέωσης")
            Me.columnΛογαριασμόςΠίστωσης = MyBase.Columns("ΛογαριασμόςΠίστωσης")
            Me.columnΕιδώνΛογιστικήΟμάδαGUID = MyBase.Columns("ΕιδώνΛογιστικήΟμάδαGUID")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.columnΛογαριασμόςΧρέωσης = New Global.System.Data.DataColumn("ΛογαριασμόςΧρέωσης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΛογαριασμόςΧρέωσης)
            Me.columnΛογαριασμόςΠίστωσης = New Global.System.Data.DataColumn("ΛογαριασμόςΠίστωσης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΛογαριασμόςΠίστωσης)
            Me.columnΕιδώνΛογιστικήΟμάδαGUID = New Global.System.Data.DataColumn("ΕιδώνΛογιστικήΟμάδαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδώνΛογιστικήΟμάδαGUID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΧρήματαΕίδηRow() As ΧρήματαΕίδηRow
            Return CType(Me.NewRow,ΧρήματαΕίδηRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΧρήματαΕίδηRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΧρήματαΕίδηRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΧρήματαΕίδηRowChanged(Me, New ΧρήματαΕίδηRowChangeEvent(CType(e.Row,ΧρήματαΕίδηRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΧρήματαΕίδηRowChanging(Me, New ΧρήματαΕίδηRowChangeEvent(CType(e.Row,ΧρήματαΕίδηRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΧρήματαΕίδηRowDeleted(Me, New ΧρήματαΕίδηRowChangeEvent(CType(e.Row,ΧρήματαΕίδηRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΧρήματαΕίδηRowDeleting(Me, New ΧρήματαΕίδηRowChangeEvent(CType(e.Row,ΧρήματαΕίδηRow), e.Action))
        End Sub

        Public Sub RemoveΧρήματαΕίδηRow(ByVal row As ΧρήματαΕίδηRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΧρήματαΕίδηRow
        Inherits Global.System.Data.DataRow

        Private tableΧρήματαΕίδη As ΧρήματαΕίδηDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΧρήματαΕίδη = CType(Me.Table,ΧρήματαΕίδηDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΧρήματαΕίδη.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΧρήματαΕίδη.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΕίδη.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΧρήματαΕίδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΕίδη.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Property ΛογαριασμόςΧρέωσης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΕίδη.ΛογαριασμόςΧρέωσηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛογαριασμόςΧρέωσης' in table 'ΧρήματαΕίδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΕίδη.ΛογαριασμόςΧρέωσηςColumn) = value
            End Set
        End Property

        Public Property ΛογαριασμόςΠίστωσης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΕίδη.ΛογαριασμόςΠίστωσηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛογαριασμόςΠίστωσης' in table 'ΧρήματαΕίδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΕίδη.ΛογαριασμόςΠίστωσηςColumn) = value
            End Set
        End Property

        Public Property ΕιδώνΛογιστικήΟμάδαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΕίδη.ΕιδώνΛογιστικήΟμάδαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδώνΛογιστικήΟμάδαGUID' in table 'ΧρήματαΕίδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΕίδη.ΕιδώνΛογιστικήΟμάδαGUIDColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΕίδη.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΧρήματαΕίδη.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΛογαριασμόςΧρέωσηςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΕίδη.ΛογαριασμόςΧρέωσηςColumn)
        End Function

        Public Sub SetΛογαριασμόςΧρέωσηςNull()
            Me(Me.tableΧρήματαΕίδη.ΛογαριασμόςΧρέωσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΛογαριασμόςΠίστωσηςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΕίδη.ΛογαριασμόςΠίστωσηςColumn)
        End Function

        Public Sub SetΛογαριασμόςΠίστωσηςNull()
            Me(Me.tableΧρήματαΕίδη.ΛογαριασμόςΠίστωσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδώνΛογιστικήΟμάδαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΕίδη.ΕιδώνΛογιστικήΟμάδαGUIDColumn)
        End Function

        Public Sub SetΕιδώνΛογιστικήΟμάδαGUIDNull()
            Me(Me.tableΧρήματαΕίδη.ΕιδώνΛογιστικήΟμάδαGUIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΧρήματαΕίδηRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΧρήματαΕίδηRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΧρήματαΕίδηRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΧρήματαΕίδηRow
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
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ΕπιλογεςΓιαΕπιταγηDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΕπιλογεςΓιαΕπιταγηRow)

        Private columnid As Global.System.Data.DataColumn

        Private columndescription As Global.System.Data.DataColumn

        Private columnvisible As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΕπιλογεςΓιαΕπιταγη"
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

        Public ReadOnly Property descriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescription
            End Get
        End Property

        Public ReadOnly Property visibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvisible
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΕπιλογεςΓιαΕπιταγηRow
            Get
                Return CType(Me.Rows(index),ΕπιλογεςΓιαΕπιταγηRow)
            End Get
        End Property

        Public Event ΕπιλογεςΓιαΕπιταγηRowChanging As ΕπιλογεςΓιαΕπιταγηRowChangeEventHandler

        Public Event ΕπιλογεςΓιαΕπιταγηRowChanged As ΕπιλογεςΓιαΕπιταγηRowChangeEventHandler

        Public Event ΕπιλογεςΓιαΕπιταγηRowDeleting As ΕπιλογεςΓιαΕπιταγηRowChangeEventHandler

        Public Event ΕπιλογεςΓιαΕπιταγηRowDeleted As ΕπιλογεςΓιαΕπιταγηRowChangeEventHandler

        Public Overloads Sub AddΕπιλογεςΓιαΕπιταγηRow(ByVal row As ΕπιλογεςΓιαΕπιταγηRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΕπιλογεςΓιαΕπιταγηRow(ByVal id As Integer, ByVal description As String, ByVal visible As Boolean) As ΕπιλογεςΓιαΕπιταγηRow
            Dim rowΕπιλογεςΓιαΕπιταγηRow As ΕπιλογεςΓιαΕπιταγηRow = CType(Me.NewRow,ΕπιλογεςΓιαΕπιταγηRow)
            Dim columnValuesArray() As Object = New Object() {id, description, visible}
            rowΕπιλογεςΓιαΕπιταγηRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΕπιλογεςΓιαΕπιταγηRow)
            Return rowΕπιλογεςΓιαΕπιταγηRow
        End Function

        Public Function FindByid(ByVal id As Integer) As ΕπιλογεςΓιαΕπιταγηRow
            Return CType(Me.Rows.Find(New Object() {id}),ΕπιλογεςΓιαΕπιταγηRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΕπιλογεςΓιαΕπιταγηDataTable = CType(MyBase.Clone,ΕπιλογεςΓιαΕπιταγηDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΕπιλογεςΓιαΕπιταγηDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columndescription = MyBase.Columns("description")
            Me.columnvisible = MyBase.Columns("visible")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columndescription = New Global.System.Data.DataColumn("description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescription)
            Me.columnvisible = New Global.System.Data.DataColumn("visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvisible)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΕπιλογεςΓιαΕπιταγηRow() As ΕπιλογεςΓιαΕπιταγηRow
            Return CType(Me.NewRow,ΕπιλογεςΓιαΕπιταγηRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΕπιλογεςΓιαΕπιταγηRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΕπιλογεςΓιαΕπιταγηRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΕπιλογεςΓιαΕπιταγηRowChanged(Me, New ΕπιλογεςΓιαΕπιταγηRowChangeEvent(CType(e.Row,ΕπιλογεςΓιαΕπιταγηRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΕπιλογεςΓιαΕπιταγηRowChanging(Me, New ΕπιλογεςΓιαΕπιταγηRowChangeEvent(CType(e.Row,ΕπιλογεςΓιαΕπιταγηRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΕπιλογεςΓιαΕπιταγηRowDeleted(Me, New ΕπιλογεςΓιαΕπιταγηRowChangeEvent(CType(e.Row,ΕπιλογεςΓιαΕπιταγηRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΕπιλογεςΓιαΕπιταγηRowDeleting(Me, New ΕπιλογεςΓιαΕπιταγηRowChangeEvent(CType(e.Row,ΕπιλογεςΓιαΕπιταγηRow), e.Action))
        End Sub

        Public Sub RemoveΕπιλογεςΓιαΕπιταγηRow(ByVal row As ΕπιλογεςΓιαΕπιταγηRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΕπιλογεςΓιαΕπιταγηRow
        Inherits Global.System.Data.DataRow

        Private tableΕπιλογεςΓιαΕπιταγη As ΕπιλογεςΓιαΕπιταγηDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕπιλογεςΓιαΕπιταγη = CType(Me.Table,ΕπιλογεςΓιαΕπιταγηDataTable)
        End Sub

        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableΕπιλογεςΓιαΕπιταγη.idColumn),Integer)
            End Get
            Set
                Me(Me.tableΕπιλογεςΓιαΕπιταγη.idColumn) = value
            End Set
        End Property

        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕπιλογεςΓιαΕπιταγη.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'ΕπιλογεςΓιαΕπιταγη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕπιλογεςΓιαΕπιταγη.descriptionColumn) = value
            End Set
        End Property

        Public Property visible() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕπιλογεςΓιαΕπιταγη.visibleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'visible' in table 'ΕπιλογεςΓιαΕπιταγη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕπιλογεςΓιαΕπιταγη.visibleColumn) = value
            End Set
        End Property

        Public Function IsdescriptionNull() As Boolean
            Return Me.IsNull(Me.tableΕπιλογεςΓιαΕπιταγη.descriptionColumn)
        End Function

        Public Sub SetdescriptionNull()
            Me(Me.tableΕπιλογεςΓιαΕπιταγη.descriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsvisibleNull() As Boolean
            Return Me.IsNull(Me.tableΕπιλογεςΓιαΕπιταγη.visibleColumn)
        End Function

        Public Sub SetvisibleNull()
            Me(Me.tableΕπιλογεςΓιαΕπιταγη.visibleColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΕπιλογεςΓιαΕπιταγηRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕπιλογεςΓιαΕπιταγηRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕπιλογεςΓιαΕπιταγηRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕπιλογεςΓιαΕπιταγηRow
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
