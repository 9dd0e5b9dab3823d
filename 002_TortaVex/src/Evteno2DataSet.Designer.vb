Option Strict Off
Option Explicit On

<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("Evteno2DataSet"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Partial Public Class Evteno2DataSet
    Inherits Global.System.Data.DataSet

    Private tableΕίδη As ΕίδηDataTable

    Private tableΕίδηΚατηγορίες As ΕίδηΚατηγορίεςDataTable

    Private tableΕίδηBarCodes As ΕίδηBarCodesDataTable

    Private tableΕίδηΚλάσηΦΠΑ As ΕίδηΚλάσηΦΠΑDataTable

    Private tableΕίδηΕναλλΜΜ As ΕίδηΕναλλΜΜDataTable

    Private tableΕίδηΜονΜέτρ As ΕίδηΜονΜέτρDataTable

    Private tableΕίδηΚίνηση As ΕίδηΚίνησηDataTable

    Private tableΕίδηΠρομηθευτές As ΕίδηΠρομηθευτέςDataTable

    Private tableΣυναλλασσόμενοι As ΣυναλλασσόμενοιDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Είδη")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηDataTable(ds.Tables("Είδη")))
            End If
            If (Not (ds.Tables("ΕίδηΚατηγορίες")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΚατηγορίεςDataTable(ds.Tables("ΕίδηΚατηγορίες")))
            End If
            If (Not (ds.Tables("ΕίδηBarCodes")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηBarCodesDataTable(ds.Tables("ΕίδηBarCodes")))
            End If
            If (Not (ds.Tables("ΕίδηΚλάσηΦΠΑ")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΚλάσηΦΠΑDataTable(ds.Tables("ΕίδηΚλάσηΦΠΑ")))
            End If
            If (Not (ds.Tables("ΕίδηΕναλλΜΜ")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΕναλλΜΜDataTable(ds.Tables("ΕίδηΕναλλΜΜ")))
            End If
            If (Not (ds.Tables("ΕίδηΜονΜέτρ")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΜονΜέτρDataTable(ds.Tables("ΕίδηΜονΜέτρ")))
            End If
            If (Not (ds.Tables("ΕίδηΚίνηση")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΚίνησηDataTable(ds.Tables("ΕίδηΚίνηση")))
            End If
            If (Not (ds.Tables("ΕίδηΠρομηθευτές")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΠρομηθευτέςDataTable(ds.Tables("ΕίδηΠρομηθευτές")))
            End If
            If (Not (ds.Tables("Συναλλασσόμενοι")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλλασσόμενοιDataTable(ds.Tables("Συναλλασσόμενοι")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Είδη As ΕίδηDataTable
        Get
            Return Me.tableΕίδη
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ΕίδηΚατηγορίες As ΕίδηΚατηγορίεςDataTable
        Get
            Return Me.tableΕίδηΚατηγορίες
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ΕίδηBarCodes As ΕίδηBarCodesDataTable
        Get
            Return Me.tableΕίδηBarCodes
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ΕίδηΚλάσηΦΠΑ As ΕίδηΚλάσηΦΠΑDataTable
        Get
            Return Me.tableΕίδηΚλάσηΦΠΑ
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ΕίδηΕναλλΜΜ As ΕίδηΕναλλΜΜDataTable
        Get
            Return Me.tableΕίδηΕναλλΜΜ
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ΕίδηΜονΜέτρ As ΕίδηΜονΜέτρDataTable
        Get
            Return Me.tableΕίδηΜονΜέτρ
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ΕίδηΚίνηση As ΕίδηΚίνησηDataTable
        Get
            Return Me.tableΕίδηΚίνηση
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ΕίδηΠρομηθευτές As ΕίδηΠρομηθευτέςDataTable
        Get
            Return Me.tableΕίδηΠρομηθευτές
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Συναλλασσόμενοι As ΣυναλλασσόμενοιDataTable
        Get
            Return Me.tableΣυναλλασσόμενοι
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As Evteno2DataSet = CType(MyBase.Clone, Evteno2DataSet)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Είδη")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηDataTable(ds.Tables("Είδη")))
            End If
            If (Not (ds.Tables("ΕίδηΚατηγορίες")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΚατηγορίεςDataTable(ds.Tables("ΕίδηΚατηγορίες")))
            End If
            If (Not (ds.Tables("ΕίδηBarCodes")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηBarCodesDataTable(ds.Tables("ΕίδηBarCodes")))
            End If
            If (Not (ds.Tables("ΕίδηΚλάσηΦΠΑ")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΚλάσηΦΠΑDataTable(ds.Tables("ΕίδηΚλάσηΦΠΑ")))
            End If
            If (Not (ds.Tables("ΕίδηΕναλλΜΜ")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΕναλλΜΜDataTable(ds.Tables("ΕίδηΕναλλΜΜ")))
            End If
            If (Not (ds.Tables("ΕίδηΜονΜέτρ")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΜονΜέτρDataTable(ds.Tables("ΕίδηΜονΜέτρ")))
            End If
            If (Not (ds.Tables("ΕίδηΚίνηση")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΚίνησηDataTable(ds.Tables("ΕίδηΚίνηση")))
            End If
            If (Not (ds.Tables("ΕίδηΠρομηθευτές")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΠρομηθευτέςDataTable(ds.Tables("ΕίδηΠρομηθευτές")))
            End If
            If (Not (ds.Tables("Συναλλασσόμενοι")) Is Nothing) Then
                MyBase.Tables.Add(New ΣυναλλασσόμενοιDataTable(ds.Tables("Συναλλασσόμενοι")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableΕίδη = CType(MyBase.Tables("Είδη"), ΕίδηDataTable)
        If (initTable = True) Then
            If (Not (Me.tableΕίδη) Is Nothing) Then
                Me.tableΕίδη.InitVars()
            End If
        End If
        Me.tableΕίδηΚατηγορίες = CType(MyBase.Tables("ΕίδηΚατηγορίες"), ΕίδηΚατηγορίεςDataTable)
        If (initTable = True) Then
            If (Not (Me.tableΕίδηΚατηγορίες) Is Nothing) Then
                Me.tableΕίδηΚατηγορίες.InitVars()
            End If
        End If
        Me.tableΕίδηBarCodes = CType(MyBase.Tables("ΕίδηBarCodes"), ΕίδηBarCodesDataTable)
        If (initTable = True) Then
            If (Not (Me.tableΕίδηBarCodes) Is Nothing) Then
                Me.tableΕίδηBarCodes.InitVars()
            End If
        End If
        Me.tableΕίδηΚλάσηΦΠΑ = CType(MyBase.Tables("ΕίδηΚλάσηΦΠΑ"), ΕίδηΚλάσηΦΠΑDataTable)
        If (initTable = True) Then
            If (Not (Me.tableΕίδηΚλάσηΦΠΑ) Is Nothing) Then
                Me.tableΕίδηΚλάσηΦΠΑ.InitVars()
            End If
        End If
        Me.tableΕίδηΕναλλΜΜ = CType(MyBase.Tables("ΕίδηΕναλλΜΜ"), ΕίδηΕναλλΜΜDataTable)
        If (initTable = True) Then
            If (Not (Me.tableΕίδηΕναλλΜΜ) Is Nothing) Then
                Me.tableΕίδηΕναλλΜΜ.InitVars()
            End If
        End If
        Me.tableΕίδηΜονΜέτρ = CType(MyBase.Tables("ΕίδηΜονΜέτρ"), ΕίδηΜονΜέτρDataTable)
        If (initTable = True) Then
            If (Not (Me.tableΕίδηΜονΜέτρ) Is Nothing) Then
                Me.tableΕίδηΜονΜέτρ.InitVars()
            End If
        End If
        Me.tableΕίδηΚίνηση = CType(MyBase.Tables("ΕίδηΚίνηση"), ΕίδηΚίνησηDataTable)
        If (initTable = True) Then
            If (Not (Me.tableΕίδηΚίνηση) Is Nothing) Then
                Me.tableΕίδηΚίνηση.InitVars()
            End If
        End If
        Me.tableΕίδηΠρομηθευτές = CType(MyBase.Tables("ΕίδηΠρομηθευτές"), ΕίδηΠρομηθευτέςDataTable)
        If (initTable = True) Then
            If (Not (Me.tableΕίδηΠρομηθευτές) Is Nothing) Then
                Me.tableΕίδηΠρομηθευτές.InitVars()
            End If
        End If
        Me.tableΣυναλλασσόμενοι = CType(MyBase.Tables("Συναλλασσόμενοι"), ΣυναλλασσόμενοιDataTable)
        If (initTable = True) Then
            If (Not (Me.tableΣυναλλασσόμενοι) Is Nothing) Then
                Me.tableΣυναλλασσόμενοι.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitClass()
        Me.DataSetName = "Evteno2DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Evteno2DataSet.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableΕίδη = New ΕίδηDataTable()
        MyBase.Tables.Add(Me.tableΕίδη)
        Me.tableΕίδηΚατηγορίες = New ΕίδηΚατηγορίεςDataTable()
        MyBase.Tables.Add(Me.tableΕίδηΚατηγορίες)
        Me.tableΕίδηBarCodes = New ΕίδηBarCodesDataTable()
        MyBase.Tables.Add(Me.tableΕίδηBarCodes)
        Me.tableΕίδηΚλάσηΦΠΑ = New ΕίδηΚλάσηΦΠΑDataTable()
        MyBase.Tables.Add(Me.tableΕίδηΚλάσηΦΠΑ)
        Me.tableΕίδηΕναλλΜΜ = New ΕίδηΕναλλΜΜDataTable()
        MyBase.Tables.Add(Me.tableΕίδηΕναλλΜΜ)
        Me.tableΕίδηΜονΜέτρ = New ΕίδηΜονΜέτρDataTable()
        MyBase.Tables.Add(Me.tableΕίδηΜονΜέτρ)
        Me.tableΕίδηΚίνηση = New ΕίδηΚίνησηDataTable()
        MyBase.Tables.Add(Me.tableΕίδηΚίνηση)
        Me.tableΕίδηΠρομηθευτές = New ΕίδηΠρομηθευτέςDataTable()
        MyBase.Tables.Add(Me.tableΕίδηΠρομηθευτές)
        Me.tableΣυναλλασσόμενοι = New ΣυναλλασσόμενοιDataTable()
        MyBase.Tables.Add(Me.tableΣυναλλασσόμενοι)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeΕίδη() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeΕίδηΚατηγορίες() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeΕίδηBarCodes() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeΕίδηΚλάσηΦΠΑ() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeΕίδηΕναλλΜΜ() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeΕίδηΜονΜέτρ() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeΕίδηΚίνηση() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeΕίδηΠρομηθευτές() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeΣυναλλασσόμενοι() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub SchemaChanged(sender As Object, e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Shared Function GetTypedDataSetSchema(xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As Evteno2DataSet = New Evteno2DataSet()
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
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
End Class
