Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ΛισταΠαραστατικώνDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ΛισταΠαραστατικώνDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableΛισταΠαραστατικων As ΛισταΠαραστατικωνDataTable
    
    Private tableΕίδηΠαραστατικού As ΕίδηΠαραστατικούDataTable
    
    Private tableΛαθηΠαραμετροποιησης As ΛαθηΠαραμετροποιησηςDataTable
    
    Private tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable
    
    Private tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3 As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3DataTable
    
    Private relationΛισταΠαραστατικων_ΕίδηΠαραστατικού As Global.System.Data.DataRelation
    
    Private relationΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί_ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3 As Global.System.Data.DataRelation
    
    Private relationΛισταΠαραστατικων_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί As Global.System.Data.DataRelation
    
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
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = True) Then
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
            If (Not (ds.Tables("ΛισταΠαραστατικων")) Is Nothing) Then
                MyBase.Tables.Add(New ΛισταΠαραστατικωνDataTable(ds.Tables("ΛισταΠαραστατικων")))
            End If
            If (Not (ds.Tables("ΕίδηΠαραστατικού")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΠαραστατικούDataTable(ds.Tables("ΕίδηΠαραστατικού")))
            End If
            If (Not (ds.Tables("ΛαθηΠαραμετροποιησης")) Is Nothing) Then
                MyBase.Tables.Add(New ΛαθηΠαραμετροποιησηςDataTable(ds.Tables("ΛαθηΠαραμετροποιησης")))
            End If
            If (Not (ds.Tables("ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable(ds.Tables("ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3DataTable(ds.Tables("ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3")))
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
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ΛισταΠαραστατικων() As ΛισταΠαραστατικωνDataTable
        Get
            Return Me.tableΛισταΠαραστατικων
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ΕίδηΠαραστατικού() As ΕίδηΠαραστατικούDataTable
        Get
            Return Me.tableΕίδηΠαραστατικού
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ΛαθηΠαραμετροποιησης() As ΛαθηΠαραμετροποιησηςDataTable
        Get
            Return Me.tableΛαθηΠαραμετροποιησης
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί() As ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable
        Get
            Return Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3() As ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3DataTable
        Get
            Return Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.BrowsableAttribute(true), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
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
        Dim cln As ΛισταΠαραστατικώνDataSet = (CType(MyBase.Clone,ΛισταΠαραστατικώνDataSet))
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("ΛισταΠαραστατικων")) Is Nothing) Then
                MyBase.Tables.Add(New ΛισταΠαραστατικωνDataTable(ds.Tables("ΛισταΠαραστατικων")))
            End If
            If (Not (ds.Tables("ΕίδηΠαραστατικού")) Is Nothing) Then
                MyBase.Tables.Add(New ΕίδηΠαραστατικούDataTable(ds.Tables("ΕίδηΠαραστατικού")))
            End If
            If (Not (ds.Tables("ΛαθηΠαραμετροποιησης")) Is Nothing) Then
                MyBase.Tables.Add(New ΛαθηΠαραμετροποιησηςDataTable(ds.Tables("ΛαθηΠαραμετροποιησης")))
            End If
            If (Not (ds.Tables("ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable(ds.Tables("ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί")))
            End If
            If (Not (ds.Tables("ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3")) Is Nothing) Then
                MyBase.Tables.Add(New ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3DataTable(ds.Tables("ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3")))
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
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableΛισταΠαραστατικων = (CType(MyBase.Tables("ΛισταΠαραστατικων"),ΛισταΠαραστατικωνDataTable))
        If (initTable = true) Then
            If (Not (Me.tableΛισταΠαραστατικων) Is Nothing) Then
                Me.tableΛισταΠαραστατικων.InitVars
            End If
        End If
        Me.tableΕίδηΠαραστατικού = (CType(MyBase.Tables("ΕίδηΠαραστατικού"),ΕίδηΠαραστατικούDataTable))
        If (initTable = true) Then
            If (Not (Me.tableΕίδηΠαραστατικού) Is Nothing) Then
                Me.tableΕίδηΠαραστατικού.InitVars
            End If
        End If
        Me.tableΛαθηΠαραμετροποιησης = (CType(MyBase.Tables("ΛαθηΠαραμετροποιησης"),ΛαθηΠαραμετροποιησηςDataTable))
        If (initTable = true) Then
            If (Not (Me.tableΛαθηΠαραμετροποιησης) Is Nothing) Then
                Me.tableΛαθηΠαραμετροποιησης.InitVars
            End If
        End If
        Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί = (CType(MyBase.Tables("ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί"),ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable))
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί) Is Nothing) Then
                Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.InitVars
            End If
        End If
        Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3 = (CType(MyBase.Tables("ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3"),ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3DataTable))
        If (initTable = true) Then
            If (Not (Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3) Is Nothing) Then
                Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.InitVars
            End If
        End If
        Me.relationΛισταΠαραστατικων_ΕίδηΠαραστατικού = Me.Relations("ΛισταΠαραστατικων_ΕίδηΠαραστατικού")
        Me.relationΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί_ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3 = Me.Relations("ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί_ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3")
        Me.relationΛισταΠαραστατικων_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί = Me.Relations("ΛισταΠαραστατικων_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitClass()
        Me.DataSetName = "ΛισταΠαραστατικώνDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ΛισταΠαραστατικώνDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableΛισταΠαραστατικων = New ΛισταΠαραστατικωνDataTable()
        MyBase.Tables.Add(Me.tableΛισταΠαραστατικων)
        Me.tableΕίδηΠαραστατικού = New ΕίδηΠαραστατικούDataTable()
        MyBase.Tables.Add(Me.tableΕίδηΠαραστατικού)
        Me.tableΛαθηΠαραμετροποιησης = New ΛαθηΠαραμετροποιησηςDataTable()
        MyBase.Tables.Add(Me.tableΛαθηΠαραμετροποιησης)
        Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί = New ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοίDataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί)
        Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3 = New ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3DataTable()
        MyBase.Tables.Add(Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3)
        Me.relationΛισταΠαραστατικων_ΕίδηΠαραστατικού = New Global.System.Data.DataRelation("ΛισταΠαραστατικων_ΕίδηΠαραστατικού", New Global.System.Data.DataColumn() {Me.tableΛισταΠαραστατικων.παραστατικούGUIDColumn}, New Global.System.Data.DataColumn() {Me.tableΕίδηΠαραστατικού.ΠαραστατικόGUIDColumn}, false)
        Me.relationΛισταΠαραστατικων_ΕίδηΠαραστατικού.Nested = true
        Me.Relations.Add(Me.relationΛισταΠαραστατικων_ΕίδηΠαραστατικού)
        Me.relationΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί_ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3 = New Global.System.Data.DataRelation("ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί_ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3", New Global.System.Data.DataColumn() {Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΑΑΔΕΚωδικόςΕίδουςΠαραστατικούColumn}, New Global.System.Data.DataColumn() {Me.tableΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.ΑΑΔΕκωδικόςΕίδουςΠαραστατικούColumn}, false)
        Me.relationΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί_ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3.Nested = true
        Me.Relations.Add(Me.relationΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί_ΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3)
        Me.relationΛισταΠαραστατικων_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί = New Global.System.Data.DataRelation("ΛισταΠαραστατικων_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί", New Global.System.Data.DataColumn() {Me.tableΛισταΠαραστατικων.παραστατικούGUIDColumn}, New Global.System.Data.DataColumn() {Me.tableΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.ΠαραστατικόGUIDColumn}, false)
        Me.relationΛισταΠαραστατικων_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί.Nested = true
        Me.Relations.Add(Me.relationΛισταΠαραστατικων_ΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeΛισταΠαραστατικων() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeΕίδηΠαραστατικού() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeΛαθηΠαραμετροποιησης() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeΑΑΔΕ_ΠαραστατικώνΧαρακτηρισμοί() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeΑΑΔΕΕλεγχοιΧαρακτηρισμώνΕ3() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As ΛισταΠαραστατικώνDataSet = New ΛισταΠαραστατικώνDataSet()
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
