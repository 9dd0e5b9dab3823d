'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("evteno2DataSetΠαραστ"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Private tableΚινήσειςΕιδών As ΚινήσειςΕιδώνDataTable
    
    Private tableΠαραστατικά As ΠαραστατικάDataTable
    
    Private tableΠαραστατικάΠαράμετροι As ΠαραστατικάΠαράμετροιDataTable
    
    Private tableΣυναλΚατΦΠΑ As ΣυναλΚατΦΠΑDataTable
    
    Private tableΤρόποιΠληρωμής As ΤρόποιΠληρωμήςDataTable
    
    Private tableAppParams As AppParamsDataTable
    
    Private tableΣυναλλασσόμενοι As ΣυναλλασσόμενοιDataTable
    
    Private tableΕίδηΑποθήκες As ΕίδηΑποθήκεςDataTable
    
    Private tableΑυτοκίνητα As ΑυτοκίνηταDataTable
    
    Private tableΣυναλλΕίδηΤιμοκΕπικ As ΣυναλλΕίδηΤιμοκΕπικDataTable
    
    Private tableΠωλητές As ΠωλητέςDataTable
    
    Private tableΠαραστατικάΠαράμετροιΕπιρεάζουν As ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable
    
    Private relationΠαραστατικά_ΚινήσειςΕιδών As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("ΚινήσειςΕιδών")) Is Nothing) Then
                MyBase.Tables.Add(New ΚινήσειςΕιδώνDataTable(ds.Tables("ΚινήσειςΕιδών")))
            End If
            If (Not (ds.Tables("Παραστατικά")) Is Nothing) Then
                MyBase.Tables.Add(New ΠαραστατικάDataTable(ds.Tables("Παραστατικά")))
            End If
            If (Not (ds.Tables("ΠαραστατικάΠαράμετροι")) Is Nothing) Then
                MyBase.Tables.Add(New ΠαραστατικάΠαράμετροιDataTable(ds.Tables("ΠαραστατικάΠαράμετροι")))
            End If
            If (Not (ds.Tables("ΣυναλΚατΦΠΑ")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλΚατΦΠΑDataTable(ds.Tables("ΣυναλΚατΦΠΑ")))
            End If
            If (Not (ds.Tables("ΤρόποιΠληρωμής")) Is Nothing) Then
                MyBase.Tables.Add(New ΤρόποιΠληρωμήςDataTable(ds.Tables("ΤρόποιΠληρωμής")))
            End If
            If (Not (ds.Tables("AppParams")) Is Nothing) Then
                MyBase.Tables.Add(New AppParamsDataTable(ds.Tables("AppParams")))
            End If
            If (Not (ds.Tables("Συναλλασσόμενοι")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλλασσόμενοιDataTable(ds.Tables("Συναλλασσόμενοι")))
            End If
            If (Not (ds.Tables("ΕίδηΑποθήκες")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΑποθήκεςDataTable(ds.Tables("ΕίδηΑποθήκες")))
            End If
            If (Not (ds.Tables("Αυτοκίνητα")) Is Nothing) Then
                MyBase.Tables.Add(New ΑυτοκίνηταDataTable(ds.Tables("Αυτοκίνητα")))
            End If
            If (Not (ds.Tables("ΣυναλλΕίδηΤιμοκΕπικ")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλλΕίδηΤιμοκΕπικDataTable(ds.Tables("ΣυναλλΕίδηΤιμοκΕπικ")))
            End If
            If (Not (ds.Tables("Πωλητές")) Is Nothing) Then
                MyBase.Tables.Add(New ΠωλητέςDataTable(ds.Tables("Πωλητές")))
            End If
            If (Not (ds.Tables("ΠαραστατικάΠαράμετροιΕπιρεάζουν")) Is Nothing) Then
                MyBase.Tables.Add(New ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable(ds.Tables("ΠαραστατικάΠαράμετροιΕπιρεάζουν")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΚινήσειςΕιδών() As ΚινήσειςΕιδώνDataTable
        Get
            Return Me.tableΚινήσειςΕιδών
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Παραστατικά() As ΠαραστατικάDataTable
        Get
            Return Me.tableΠαραστατικά
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΠαραστατικάΠαράμετροι() As ΠαραστατικάΠαράμετροιDataTable
        Get
            Return Me.tableΠαραστατικάΠαράμετροι
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΣυναλΚατΦΠΑ() As ΣυναλΚατΦΠΑDataTable
        Get
            Return Me.tableΣυναλΚατΦΠΑ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΤρόποιΠληρωμής() As ΤρόποιΠληρωμήςDataTable
        Get
            Return Me.tableΤρόποιΠληρωμής
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AppParams() As AppParamsDataTable
        Get
            Return Me.tableAppParams
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Συναλλασσόμενοι() As ΣυναλλασσόμενοιDataTable
        Get
            Return Me.tableΣυναλλασσόμενοι
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΕίδηΑποθήκες() As ΕίδηΑποθήκεςDataTable
        Get
            Return Me.tableΕίδηΑποθήκες
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Αυτοκίνητα() As ΑυτοκίνηταDataTable
        Get
            Return Me.tableΑυτοκίνητα
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΣυναλλΕίδηΤιμοκΕπικ() As ΣυναλλΕίδηΤιμοκΕπικDataTable
        Get
            Return Me.tableΣυναλλΕίδηΤιμοκΕπικ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Πωλητές() As ΠωλητέςDataTable
        Get
            Return Me.tableΠωλητές
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΠαραστατικάΠαράμετροιΕπιρεάζουν() As ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable
        Get
            Return Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As evteno2DataSetΠαραστ = CType(MyBase.Clone,evteno2DataSetΠαραστ)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("ΚινήσειςΕιδών")) Is Nothing) Then
                MyBase.Tables.Add(New ΚινήσειςΕιδώνDataTable(ds.Tables("ΚινήσειςΕιδών")))
            End If
            If (Not (ds.Tables("Παραστατικά")) Is Nothing) Then
                MyBase.Tables.Add(New ΠαραστατικάDataTable(ds.Tables("Παραστατικά")))
            End If
            If (Not (ds.Tables("ΠαραστατικάΠαράμετροι")) Is Nothing) Then
                MyBase.Tables.Add(New ΠαραστατικάΠαράμετροιDataTable(ds.Tables("ΠαραστατικάΠαράμετροι")))
            End If
            If (Not (ds.Tables("ΣυναλΚατΦΠΑ")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλΚατΦΠΑDataTable(ds.Tables("ΣυναλΚατΦΠΑ")))
            End If
            If (Not (ds.Tables("ΤρόποιΠληρωμής")) Is Nothing) Then
                MyBase.Tables.Add(New ΤρόποιΠληρωμήςDataTable(ds.Tables("ΤρόποιΠληρωμής")))
            End If
            If (Not (ds.Tables("AppParams")) Is Nothing) Then
                MyBase.Tables.Add(New AppParamsDataTable(ds.Tables("AppParams")))
            End If
            If (Not (ds.Tables("Συναλλασσόμενοι")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλλασσόμενοιDataTable(ds.Tables("Συναλλασσόμενοι")))
            End If
            If (Not (ds.Tables("ΕίδηΑποθήκες")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΑποθήκεςDataTable(ds.Tables("ΕίδηΑποθήκες")))
            End If
            If (Not (ds.Tables("Αυτοκίνητα")) Is Nothing) Then
                MyBase.Tables.Add(New ΑυτοκίνηταDataTable(ds.Tables("Αυτοκίνητα")))
            End If
            If (Not (ds.Tables("ΣυναλλΕίδηΤιμοκΕπικ")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλλΕίδηΤιμοκΕπικDataTable(ds.Tables("ΣυναλλΕίδηΤιμοκΕπικ")))
            End If
            If (Not (ds.Tables("Πωλητές")) Is Nothing) Then
                MyBase.Tables.Add(New ΠωλητέςDataTable(ds.Tables("Πωλητές")))
            End If
            If (Not (ds.Tables("ΠαραστατικάΠαράμετροιΕπιρεάζουν")) Is Nothing) Then
                MyBase.Tables.Add(New ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable(ds.Tables("ΠαραστατικάΠαράμετροιΕπιρεάζουν")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableΚινήσειςΕιδών = CType(MyBase.Tables("ΚινήσειςΕιδών"),ΚινήσειςΕιδώνDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΚινήσειςΕιδών) Is Nothing) Then
                Me.tableΚινήσειςΕιδών.InitVars
            End If
        End If
        Me.tableΠαραστατικά = CType(MyBase.Tables("Παραστατικά"),ΠαραστατικάDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΠαραστατικά) Is Nothing) Then
                Me.tableΠαραστατικά.InitVars
            End If
        End If
        Me.tableΠαραστατικάΠαράμετροι = CType(MyBase.Tables("ΠαραστατικάΠαράμετροι"),ΠαραστατικάΠαράμετροιDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΠαραστατικάΠαράμετροι) Is Nothing) Then
                Me.tableΠαραστατικάΠαράμετροι.InitVars
            End If
        End If
        Me.tableΣυναλΚατΦΠΑ = CType(MyBase.Tables("ΣυναλΚατΦΠΑ"),ΣυναλΚατΦΠΑDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΣυναλΚατΦΠΑ) Is Nothing) Then
                Me.tableΣυναλΚατΦΠΑ.InitVars
            End If
        End If
        Me.tableΤρόποιΠληρωμής = CType(MyBase.Tables("ΤρόποιΠληρωμής"),ΤρόποιΠληρωμήςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΤρόποιΠληρωμής) Is Nothing) Then
                Me.tableΤρόποιΠληρωμής.InitVars
            End If
        End If
        Me.tableAppParams = CType(MyBase.Tables("AppParams"),AppParamsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAppParams) Is Nothing) Then
                Me.tableAppParams.InitVars
            End If
        End If
        Me.tableΣυναλλασσόμενοι = CType(MyBase.Tables("Συναλλασσόμενοι"),ΣυναλλασσόμενοιDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΣυναλλασσόμενοι) Is Nothing) Then
                Me.tableΣυναλλασσόμενοι.InitVars
            End If
        End If
        Me.tableΕίδηΑποθήκες = CType(MyBase.Tables("ΕίδηΑποθήκες"),ΕίδηΑποθήκεςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΕίδηΑποθήκες) Is Nothing) Then
                Me.tableΕίδηΑποθήκες.InitVars
            End If
        End If
        Me.tableΑυτοκίνητα = CType(MyBase.Tables("Αυτοκίνητα"),ΑυτοκίνηταDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑυτοκίνητα) Is Nothing) Then
                Me.tableΑυτοκίνητα.InitVars
            End If
        End If
        Me.tableΣυναλλΕίδηΤιμοκΕπικ = CType(MyBase.Tables("ΣυναλλΕίδηΤιμοκΕπικ"),ΣυναλλΕίδηΤιμοκΕπικDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΣυναλλΕίδηΤιμοκΕπικ) Is Nothing) Then
                Me.tableΣυναλλΕίδηΤιμοκΕπικ.InitVars
            End If
        End If
        Me.tableΠωλητές = CType(MyBase.Tables("Πωλητές"),ΠωλητέςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΠωλητές) Is Nothing) Then
                Me.tableΠωλητές.InitVars
            End If
        End If
        Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν = CType(MyBase.Tables("ΠαραστατικάΠαράμετροιΕπιρεάζουν"),ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν) Is Nothing) Then
                Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.InitVars
            End If
        End If
        Me.relationΠαραστατικά_ΚινήσειςΕιδών = Me.Relations("Παραστατικά_ΚινήσειςΕιδών")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "evteno2DataSetΠαραστ"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/evteno2DataSetΠαραστ.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableΚινήσειςΕιδών = New ΚινήσειςΕιδώνDataTable()
        MyBase.Tables.Add(Me.tableΚινήσειςΕιδών)
        Me.tableΠαραστατικά = New ΠαραστατικάDataTable()
        MyBase.Tables.Add(Me.tableΠαραστατικά)
        Me.tableΠαραστατικάΠαράμετροι = New ΠαραστατικάΠαράμετροιDataTable()
        MyBase.Tables.Add(Me.tableΠαραστατικάΠαράμετροι)
        Me.tableΣυναλΚατΦΠΑ = New ΣυναλΚατΦΠΑDataTable()
        MyBase.Tables.Add(Me.tableΣυναλΚατΦΠΑ)
        Me.tableΤρόποιΠληρωμής = New ΤρόποιΠληρωμήςDataTable()
        MyBase.Tables.Add(Me.tableΤρόποιΠληρωμής)
        Me.tableAppParams = New AppParamsDataTable()
        MyBase.Tables.Add(Me.tableAppParams)
        Me.tableΣυναλλασσόμενοι = New ΣυναλλασσόμενοιDataTable()
        MyBase.Tables.Add(Me.tableΣυναλλασσόμενοι)
        Me.tableΕίδηΑποθήκες = New ΕίδηΑποθήκεςDataTable()
        MyBase.Tables.Add(Me.tableΕίδηΑποθήκες)
        Me.tableΑυτοκίνητα = New ΑυτοκίνηταDataTable()
        MyBase.Tables.Add(Me.tableΑυτοκίνητα)
        Me.tableΣυναλλΕίδηΤιμοκΕπικ = New ΣυναλλΕίδηΤιμοκΕπικDataTable()
        MyBase.Tables.Add(Me.tableΣυναλλΕίδηΤιμοκΕπικ)
        Me.tableΠωλητές = New ΠωλητέςDataTable()
        MyBase.Tables.Add(Me.tableΠωλητές)
        Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν = New ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable()
        MyBase.Tables.Add(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν)
        Me.relationΠαραστατικά_ΚινήσειςΕιδών = New Global.System.Data.DataRelation("Παραστατικά_ΚινήσειςΕιδών", New Global.System.Data.DataColumn() {Me.tableΠαραστατικά.idColumn}, New Global.System.Data.DataColumn() {Me.tableΚινήσειςΕιδών.ΠαραστατικόGUIDColumn}, false)
        Me.relationΠαραστατικά_ΚινήσειςΕιδών.Nested = true
        Me.Relations.Add(Me.relationΠαραστατικά_ΚινήσειςΕιδών)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΚινήσειςΕιδών() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΠαραστατικά() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΠαραστατικάΠαράμετροι() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΣυναλΚατΦΠΑ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΤρόποιΠληρωμής() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeAppParams() As Boolean
        Return false
    End Function
    
End Class
