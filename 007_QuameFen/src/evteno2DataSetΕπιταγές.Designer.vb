Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("evteno2DataSetΕπιταγές"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class evteno2DataSetΕπιταγές
    Inherits Global.System.Data.DataSet
    
    Private tableΧρήματα As ΧρήματαDataTable
    
    Private tableΕκδότες As ΕκδότεςDataTable
    
    Private tableΤράπεζες As ΤράπεζεςDataTable
    
    Private tableΧρήματαΚαταστάσεις As ΧρήματαΚαταστάσειςDataTable
    
    Private tableΧρήματαΕίδη As ΧρήματαΕίδηDataTable
    
    Private relationΣυναλλασσόμενοιΜεΚατηγορίες_Χρήματα As Global.System.Data.DataRelation
    
    Private relationΤράπεζες_Χρήματα As Global.System.Data.DataRelation
    
    Private relationΧρήματαΚαταστάσεις_Χρήματα As Global.System.Data.DataRelation
    
    Private relationΧρήματαΕίδη_Χρήματα As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("Χρήματα")) Is Nothing) Then
                MyBase.Tables.Add(New ΧρήματαDataTable(ds.Tables("Χρήματα")))
            End If
            If (Not (ds.Tables("Εκδότες")) Is Nothing) Then
                MyBase.Tables.Add(New ΕκδότεςDataTable(ds.Tables("Εκδότες")))
            End If
            If (Not (ds.Tables("Τράπεζες")) Is Nothing) Then
                MyBase.Tables.Add(New ΤράπεζεςDataTable(ds.Tables("Τράπεζες")))
            End If
            If (Not (ds.Tables("ΧρήματαΚαταστάσεις")) Is Nothing) Then
                MyBase.Tables.Add(New ΧρήματαΚαταστάσειςDataTable(ds.Tables("ΧρήματαΚαταστάσεις")))
            End If
            If (Not (ds.Tables("ΧρήματαΕίδη")) Is Nothing) Then
                MyBase.Tables.Add(New ΧρήματαΕίδηDataTable(ds.Tables("ΧρήματαΕίδη")))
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
    Public ReadOnly Property Χρήματα() As ΧρήματαDataTable
        Get
            Return Me.tableΧρήματα
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Εκδότες() As ΕκδότεςDataTable
        Get
            Return Me.tableΕκδότες
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Τράπεζες() As ΤράπεζεςDataTable
        Get
            Return Me.tableΤράπεζες
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΧρήματαΚαταστάσεις() As ΧρήματαΚαταστάσειςDataTable
        Get
            Return Me.tableΧρήματαΚαταστάσεις
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΧρήματαΕίδη() As ΧρήματαΕίδηDataTable
        Get
            Return Me.tableΧρήματαΕίδη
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
        Dim cln As evteno2DataSetΕπιταγές = CType(MyBase.Clone,evteno2DataSetΕπιταγές)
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
            If (Not (ds.Tables("Χρήματα")) Is Nothing) Then
                MyBase.Tables.Add(New ΧρήματαDataTable(ds.Tables("Χρήματα")))
            End If
            If (Not (ds.Tables("Εκδότες")) Is Nothing) Then
                MyBase.Tables.Add(New ΕκδότεςDataTable(ds.Tables("Εκδότες")))
            End If
            If (Not (ds.Tables("Τράπεζες")) Is Nothing) Then
                MyBase.Tables.Add(New ΤράπεζεςDataTable(ds.Tables("Τράπεζες")))
            End If
            If (Not (ds.Tables("ΧρήματαΚαταστάσεις")) Is Nothing) Then
                MyBase.Tables.Add(New ΧρήματαΚαταστάσειςDataTable(ds.Tables("ΧρήματαΚαταστάσεις")))
            End If
            If (Not (ds.Tables("ΧρήματαΕίδη")) Is Nothing) Then
                MyBase.Tables.Add(New ΧρήματαΕίδηDataTable(ds.Tables("ΧρήματαΕίδη")))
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
        Me.tableΧρήματα = CType(MyBase.Tables("Χρήματα"),ΧρήματαDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΧρήματα) Is Nothing) Then
                Me.tableΧρήματα.InitVars
            End If
        End If
        Me.tableΕκδότες = CType(MyBase.Tables("Εκδότες"),ΕκδότεςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΕκδότες) Is Nothing) Then
                Me.tableΕκδότες.InitVars
            End If
        End If
        Me.tableΤράπεζες = CType(MyBase.Tables("Τράπεζες"),ΤράπεζεςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΤράπεζες) Is Nothing) Then
                Me.tableΤράπεζες.InitVars
            End If
        End If
        Me.tableΧρήματαΚαταστάσεις = CType(MyBase.Tables("ΧρήματαΚαταστάσεις"),ΧρήματαΚαταστάσειςDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΧρήματαΚαταστάσεις) Is Nothing) Then
                Me.tableΧρήματαΚαταστάσεις.InitVars
            End If
        End If
        Me.tableΧρήματαΕίδη = CType(MyBase.Tables("ΧρήματαΕίδη"),ΧρήματαΕίδηDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΧρήματαΕίδη) Is Nothing) Then
                Me.tableΧρήματαΕίδη.InitVars
            End If
        End If
        Me.relationΣυναλλασσόμενοιΜεΚατηγορίες_Χρήματα = Me.Relations("ΣυναλλασσόμενοιΜεΚατηγορίες_Χρήματα")
        Me.relationΤράπεζες_Χρήματα = Me.Relations("Τράπεζες_Χρήματα")
        Me.relationΧρήματαΚαταστάσεις_Χρήματα = Me.Relations("ΧρήματαΚαταστάσεις_Χρήματα")
        Me.relationΧρήματαΕίδη_Χρήματα = Me.Relations("ΧρήματαΕίδη_Χρήματα")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "evteno2DataSetΕπιταγές"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/evteno2DataSetΕπιταγές.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableΧρήματα = New ΧρήματαDataTable()
        MyBase.Tables.Add(Me.tableΧρήματα)
        Me.tableΕκδότες = New ΕκδότεςDataTable()
        MyBase.Tables.Add(Me.tableΕκδότες)
        Me.tableΤράπεζες = New ΤράπεζεςDataTable()
        MyBase.Tables.Add(Me.tableΤράπεζες)
        Me.tableΧρήματαΚαταστάσεις = New ΧρήματαΚαταστάσειςDataTable()
        MyBase.Tables.Add(Me.tableΧρήματαΚαταστάσεις)
        Me.tableΧρήματαΕίδη = New ΧρήματαΕίδηDataTable()
        MyBase.Tables.Add(Me.tableΧρήματαΕίδη)
        Me.relationΣυναλλασσόμενοιΜεΚατηγορίες_Χρήματα = New Global.System.Data.DataRelation("ΣυναλλασσόμενοιΜεΚατηγορίες_Χρήματα", New Global.System.Data.DataColumn() {Me.tableΕκδότες.idColumn}, New Global.System.Data.DataColumn() {Me.tableΧρήματα.ΕκδότηςGUIDColumn}, false)
        Me.relationΣυναλλασσόμενοιΜεΚατηγορίες_Χρήματα.Nested = true
        Me.Relations.Add(Me.relationΣυναλλασσόμενοιΜεΚατηγορίες_Χρήματα)
        Me.relationΤράπεζες_Χρήματα = New Global.System.Data.DataRelation("Τράπεζες_Χρήματα", New Global.System.Data.DataColumn() {Me.tableΤράπεζες.idColumn}, New Global.System.Data.DataColumn() {Me.tableΧρήματα.ΤράπεζαςGUIDColumn}, false)
        Me.Relations.Add(Me.relationΤράπεζες_Χρήματα)
        Me.relationΧρήματαΚαταστάσεις_Χρήματα = New Global.System.Data.DataRelation("ΧρήματαΚαταστάσεις_Χρήματα", New Global.System.Data.DataColumn() {Me.tableΧρήματαΚαταστάσεις.idColumn}, New Global.System.Data.DataColumn() {Me.tableΧρήματα.ΚατάστασηGUIDColumn}, false)
        Me.Relations.Add(Me.relationΧρήματαΚαταστάσεις_Χρήματα)
        Me.relationΧρήματαΕίδη_Χρήματα = New Global.System.Data.DataRelation("ΧρήματαΕίδη_Χρήματα", New Global.System.Data.DataColumn() {Me.tableΧρήματαΕίδη.idColumn}, New Global.System.Data.DataColumn() {Me.tableΧρήματα.ΧρήματαΕίδοςGUIDColumn}, false)
        Me.Relations.Add(Me.relationΧρήματαΕίδη_Χρήματα)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΧρήματα() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΕκδότες() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΤράπεζες() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΧρήματαΚαταστάσεις() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΧρήματαΕίδη() As Boolean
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
        Dim ds As evteno2DataSetΕπιταγές = New evteno2DataSetΕπιταγές()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ΧρήματαDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΧρήματαRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnΣτοιχείαΕκδότη As Global.System.Data.DataColumn
        
        Private columnΗμερομηνίαΕκδοσης As Global.System.Data.DataColumn
        
        Private columnΗμερομηνίαΛήξης As Global.System.Data.DataColumn
        
        Private columnΑριθμός As Global.System.Data.DataColumn
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Χρήματα"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣτοιχείαΕκδότηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣτοιχείαΕκδότη
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΗμερομηνίαΕκδοσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΕκδοσης
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΗμερομηνίαΛήξηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΛήξης
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑριθμόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξία
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΕκδότηςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκδότηςGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΚατάστασηGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚατάστασηGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΧρήματαΕίδοςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήματαΕίδοςGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΤράπεζαςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤράπεζαςGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΤίποταΕίσπραξηΠληρωμήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤίποταΕίσπραξηΠληρωμή
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΔικήΜαςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔικήΜας
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΕξοφλημένοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕξοφλημένο
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑκυρωμένοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑκυρωμένο
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ψηφιοποιημένοΑρχείοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnψηφιοποιημένοΑρχείο
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΧρήματαRowChanging As ΧρήματαRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΧρήματαRowChanged As ΧρήματαRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΧρήματαRowDeleting As ΧρήματαRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΧρήματαRowDeleted As ΧρήματαRowChangeEventHandler
        
    End Class
    
End Class
