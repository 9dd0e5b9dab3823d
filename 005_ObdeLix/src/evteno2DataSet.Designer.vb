Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("evteno2DataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class evteno2DataSet
    Inherits Global.System.Data.DataSet
    
    Private tableΣυναλλασσόμενοι As ΣυναλλασσόμενοιDataTable
    
    Private tableΣυναλΚατηγορίες As ΣυναλΚατηγορίεςDataTable
    
    Private tableΣυναλΚατΦΠΑ As ΣυναλΚατΦΠΑDataTable
    
    Private tableΤρόποιΠληρωμής As ΤρόποιΠληρωμήςDataTable
    
    Private tableΚίνηση As ΚίνησηDataTable
    
    Private tableΣυναλλασσόμενοιQueries As ΣυναλλασσόμενοιQueriesDataTable
    
    Private tableΣυναλλΕίδη As ΣυναλλΕίδηDataTable
    
    Private tableΣυναλλΟμάδα As ΣυναλλΟμάδαDataTable
    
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
            If (Not (ds.Tables("Συναλλασσόμενοι")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλλασσόμενοιDataTable(ds.Tables("Συναλλασσόμενοι")))
            End If
            If (Not (ds.Tables("ΣυναλΚατηγορίες")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλΚατηγορίεςDataTable(ds.Tables("ΣυναλΚατηγορίες")))
            End If
            If (Not (ds.Tables("ΣυναλΚατΦΠΑ")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλΚατΦΠΑDataTable(ds.Tables("ΣυναλΚατΦΠΑ")))
            End If
            If (Not (ds.Tables("ΤρόποιΠληρωμής")) Is Nothing) Then
                MyBase.Tables.Add(New ΤρόποιΠληρωμήςDataTable(ds.Tables("ΤρόποιΠληρωμής")))
            End If
            If (Not (ds.Tables("Κίνηση")) Is Nothing) Then
                MyBase.Tables.Add(New ΚίνησηDataTable(ds.Tables("Κίνηση")))
            End If
            If (Not (ds.Tables("ΣυναλλασσόμενοιQueries")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλλασσόμενοιQueriesDataTable(ds.Tables("ΣυναλλασσόμενοιQueries")))
            End If
            If (Not (ds.Tables("ΣυναλλΕίδη")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλλΕίδηDataTable(ds.Tables("ΣυναλλΕίδη")))
            End If
            If (Not (ds.Tables("ΣυναλλΟμάδα")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλλΟμάδαDataTable(ds.Tables("ΣυναλλΟμάδα")))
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
    Public ReadOnly Property Συναλλασσόμενοι() As ΣυναλλασσόμενοιDataTable
        Get
            Return Me.tableΣυναλλασσόμενοι
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΣυναλΚατηγορίες() As ΣυναλΚατηγορίεςDataTable
        Get
            Return Me.tableΣυναλΚατηγορίες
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
    Public ReadOnly Property Κίνηση() As ΚίνησηDataTable
        Get
            Return Me.tableΚίνηση
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΣυναλλασσόμενοιQueries() As ΣυναλλασσόμενοιQueriesDataTable
        Get
            Return Me.tableΣυναλλασσόμενοιQueries
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΣυναλλΕίδη() As ΣυναλλΕίδηDataTable
        Get
            Return Me.tableΣυναλλΕίδη
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΣυναλλΟμάδα() As ΣυναλλΟμάδαDataTable
        Get
            Return Me.tableΣυναλλΟμάδα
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
        Dim cln As evteno2DataSet = CType(MyBase.Clone,evteno2DataSet)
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
            If (Not (ds.Tables("Συναλλασσόμενοι")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλλασσόμενοιDataTable(ds.Tables("Συναλλασσόμενοι")))
            End If
            If (Not (ds.Tables("ΣυναλΚατηγορίες")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλΚατηγορίεςDataTable(ds.Tables("ΣυναλΚατηγορίες")))
            End If
            If (Not (ds.Tables("ΣυναλΚατΦΠΑ")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλΚατΦΠΑDataTable(ds.Tables("ΣυναλΚατΦΠΑ")))
            End If
            If (Not (ds.Tables("ΤρόποιΠληρωμής")) Is Nothing) Then
                MyBase.Tables.Add(New ΤρόποιΠληρωμήςDataTable(ds.Tables("ΤρόποιΠληρωμής")))
            End If
            If (Not (ds.Tables("Κίνηση")) Is Nothing) Then
                MyBase.Tables.Add(New ΚίνησηDataTable(ds.Tables("Κίνηση")))
            End If
            If (Not (ds.Tables("ΣυναλλασσόμενοιQueries")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλλασσόμενοιQueriesDataTable(ds.Tables("ΣυναλλασσόμενοιQueries")))
            End If
            If (Not (ds.Tables("ΣυναλλΕίδη")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλλΕίδηDataTable(ds.Tables("ΣυναλλΕίδη")))
            End If
            If (Not (ds.Tables("ΣυναλλΟμάδα")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλλΟμάδαDataTable(ds.Tables("ΣυναλλΟμάδα")))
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
        Me.tableΣυναλλασσόμενοι = CType(MyBase.Tables("Συναλλασσόμενοι"),ΣυναλλασσόμενοιDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΣυναλλασσόμενοι) Is Nothing) Then
                Me.tableΣυναλλασσόμενοι.InitVars
            End If
        End If
        Me.tableΣυναλΚατηγορίες = CType(MyBase.Tables("ΣυναλΚατηγορίες"),ΣυναλΚατηγορίεςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΣυναλΚατηγορίες) Is Nothing) Then
                Me.tableΣυναλΚατηγορίες.InitVars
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
        Me.tableΚίνηση = CType(MyBase.Tables("Κίνηση"),ΚίνησηDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΚίνηση) Is Nothing) Then
                Me.tableΚίνηση.InitVars
            End If
        End If
        Me.tableΣυναλλασσόμενοιQueries = CType(MyBase.Tables("ΣυναλλασσόμενοιQueries"),ΣυναλλασσόμενοιQueriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΣυναλλασσόμενοιQueries) Is Nothing) Then
                Me.tableΣυναλλασσόμενοιQueries.InitVars
            End If
        End If
        Me.tableΣυναλλΕίδη = CType(MyBase.Tables("ΣυναλλΕίδη"),ΣυναλλΕίδηDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΣυναλλΕίδη) Is Nothing) Then
                Me.tableΣυναλλΕίδη.InitVars
            End If
        End If
        Me.tableΣυναλλΟμάδα = CType(MyBase.Tables("ΣυναλλΟμάδα"),ΣυναλλΟμάδαDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΣυναλλΟμάδα) Is Nothing) Then
                Me.tableΣυναλλΟμάδα.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "evteno2DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/evteno2DataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableΣυναλλασσόμενοι = New ΣυναλλασσόμενοιDataTable()
        MyBase.Tables.Add(Me.tableΣυναλλασσόμενοι)
        Me.tableΣυναλΚατηγορίες = New ΣυναλΚατηγορίεςDataTable()
        MyBase.Tables.Add(Me.tableΣυναλΚατηγορίες)
        Me.tableΣυναλΚατΦΠΑ = New ΣυναλΚατΦΠΑDataTable()
        MyBase.Tables.Add(Me.tableΣυναλΚατΦΠΑ)
        Me.tableΤρόποιΠληρωμής = New ΤρόποιΠληρωμήςDataTable()
        MyBase.Tables.Add(Me.tableΤρόποιΠληρωμής)
        Me.tableΚίνηση = New ΚίνησηDataTable()
        MyBase.Tables.Add(Me.tableΚίνηση)
        Me.tableΣυναλλασσόμενοιQueries = New ΣυναλλασσόμενοιQueriesDataTable()
        MyBase.Tables.Add(Me.tableΣυναλλασσόμενοιQueries)
        Me.tableΣυναλλΕίδη = New ΣυναλλΕίδηDataTable()
        MyBase.Tables.Add(Me.tableΣυναλλΕίδη)
        Me.tableΣυναλλΟμάδα = New ΣυναλλΟμάδαDataTable()
        MyBase.Tables.Add(Me.tableΣυναλλΟμάδα)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΣυναλλασσόμενοι() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΣυναλΚατηγορίες() As Boolean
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
    Private Function ShouldSerializeΚίνηση() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΣυναλλασσόμενοιQueries() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΣυναλλΕίδη() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΣυναλλΟμάδα() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As evteno2DataSet = New evteno2DataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
End Class
