Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(True),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Evteno2DataSetΑπογραφέςΕιδών"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class Evteno2DataSetΑπογραφέςΕιδών
    Inherits Global.System.Data.DataSet
    
    Private tableΑπογραφέςΕιδώνΕπικεφ As ΑπογραφέςΕιδώνΕπικεφDataTable
    
    Private tableΑπογραφέςΕιδώνΛεπτ As ΑπογραφέςΕιδώνΛεπτDataTable
    
    Private relationΑπογραφέςΕιδώνΕπικεφ_ΑπογραφέςΕιδώνΛεπτ As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("ΑπογραφέςΕιδώνΕπικεφ")) Is Nothing) Then
                MyBase.Tables.Add(New ΑπογραφέςΕιδώνΕπικεφDataTable(ds.Tables("ΑπογραφέςΕιδώνΕπικεφ")))
            End If
            If (Not (ds.Tables("ΑπογραφέςΕιδώνΛεπτ")) Is Nothing) Then
                MyBase.Tables.Add(New ΑπογραφέςΕιδώνΛεπτDataTable(ds.Tables("ΑπογραφέςΕιδώνΛεπτ")))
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
    Public ReadOnly Property ΑπογραφέςΕιδώνΕπικεφ() As ΑπογραφέςΕιδώνΕπικεφDataTable
        Get
            Return Me.tableΑπογραφέςΕιδώνΕπικεφ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΑπογραφέςΕιδώνΛεπτ() As ΑπογραφέςΕιδώνΛεπτDataTable
        Get
            Return Me.tableΑπογραφέςΕιδώνΛεπτ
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
        Dim cln As Evteno2DataSetΑπογραφέςΕιδών = CType(MyBase.Clone,Evteno2DataSetΑπογραφέςΕιδών)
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
            If (Not (ds.Tables("ΑπογραφέςΕιδώνΕπικεφ")) Is Nothing) Then
                MyBase.Tables.Add(New ΑπογραφέςΕιδώνΕπικεφDataTable(ds.Tables("ΑπογραφέςΕιδώνΕπικεφ")))
            End If
            If (Not (ds.Tables("ΑπογραφέςΕιδώνΛεπτ")) Is Nothing) Then
                MyBase.Tables.Add(New ΑπογραφέςΕιδώνΛεπτDataTable(ds.Tables("ΑπογραφέςΕιδώνΛεπτ")))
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
        Me.tableΑπογραφέςΕιδώνΕπικεφ = CType(MyBase.Tables("ΑπογραφέςΕιδώνΕπικεφ"),ΑπογραφέςΕιδώνΕπικεφDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑπογραφέςΕιδώνΕπικεφ) Is Nothing) Then
                Me.tableΑπογραφέςΕιδώνΕπικεφ.InitVars
            End If
        End If
        Me.tableΑπογραφέςΕιδώνΛεπτ = CType(MyBase.Tables("ΑπογραφέςΕιδώνΛεπτ"),ΑπογραφέςΕιδώνΛεπτDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΑπογραφέςΕιδώνΛεπτ) Is Nothing) Then
                Me.tableΑπογραφέςΕιδώνΛεπτ.InitVars
            End If
        End If
        Me.relationΑπογραφέςΕιδώνΕπικεφ_ΑπογραφέςΕιδώνΛεπτ = Me.Relations("ΑπογραφέςΕιδώνΕπικεφ_ΑπογραφέςΕιδώνΛεπτ")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "Evteno2DataSetΑπογραφέςΕιδών"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Evteno2DataSetΑπογραφέςΕιδών.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableΑπογραφέςΕιδώνΕπικεφ = New ΑπογραφέςΕιδώνΕπικεφDataTable()
        MyBase.Tables.Add(Me.tableΑπογραφέςΕιδώνΕπικεφ)
        Me.tableΑπογραφέςΕιδώνΛεπτ = New ΑπογραφέςΕιδώνΛεπτDataTable()
        MyBase.Tables.Add(Me.tableΑπογραφέςΕιδώνΛεπτ)
        Me.relationΑπογραφέςΕιδώνΕπικεφ_ΑπογραφέςΕιδώνΛεπτ = New Global.System.Data.DataRelation("ΑπογραφέςΕιδώνΕπικεφ_ΑπογραφέςΕιδώνΛεπτ", New Global.System.Data.DataColumn() {Me.tableΑπογραφέςΕιδώνΕπικεφ.idColumn}, New Global.System.Data.DataColumn() {Me.tableΑπογραφέςΕιδώνΛεπτ.ΕπικεφGUIDColumn}, false)
        Me.relationΑπογραφέςΕιδώνΕπικεφ_ΑπογραφέςΕιδώνΛεπτ.Nested = true
        Me.Relations.Add(Me.relationΑπογραφέςΕιδώνΕπικεφ_ΑπογραφέςΕιδώνΛεπτ)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑπογραφέςΕιδώνΕπικεφ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑπογραφέςΕιδώνΛεπτ() As Boolean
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
        Dim ds As Evteno2DataSetΑπογραφέςΕιδών = New Evteno2DataSetΑπογραφέςΕιδών()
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
    Partial Public Class ΑπογραφέςΕιδώνΕπικεφDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΑπογραφέςΕιδώνΕπικεφRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία As Global.System.Data.DataColumn
        
        Private columnΠαραστατικό As Global.System.Data.DataColumn
        
        Private columnΠεριγραφή As Global.System.Data.DataColumn
        
        Private columnΚλείδωσε As Global.System.Data.DataColumn
        
        Private columnΑποτίμησηΒάσει As Global.System.Data.DataColumn
        
        Private columnΛογιστικήΑπογραφή As Global.System.Data.DataColumn
        
        Private columnΚωδΠαραστατικάΠαράμετροιGUID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ΑπογραφέςΕιδώνΕπικεφ"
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
        Public ReadOnly Property ΗμερομηνίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΠαραστατικόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικό
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφή
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΚλείδωσεColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚλείδωσε
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑποτίμησηΒάσειColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποτίμησηΒάσει
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΛογιστικήΑπογραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΛογιστικήΑπογραφή
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΚωδΠαραστατικάΠαράμετροιGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδΠαραστατικάΠαράμετροιGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ΑπογραφέςΕιδώνΕπικεφRow
            Get
                Return CType(Me.Rows(index),ΑπογραφέςΕιδώνΕπικεφRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΑπογραφέςΕιδώνΕπικεφRowChanging As ΑπογραφέςΕιδώνΕπικεφRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΑπογραφέςΕιδώνΕπικεφRowChanged As ΑπογραφέςΕιδώνΕπικεφRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΑπογραφέςΕιδώνΕπικεφRowDeleting As ΑπογραφέςΕιδώνΕπικεφRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΑπογραφέςΕιδώνΕπικεφRowDeleted As ΑπογραφέςΕιδώνΕπικεφRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddΑπογραφέςΕιδώνΕπικεφRow(ByVal row As ΑπογραφέςΕιδώνΕπικεφRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddΑπογραφέςΕιδώνΕπικεφRow(ByVal id As System.Guid, ByVal Ημερομηνία As Date, ByVal Παραστατικό As String, ByVal Περιγραφή As String, ByVal Κλείδωσε As Boolean, ByVal ΑποτίμησηΒάσει As Integer, ByVal ΛογιστικήΑπογραφή As Boolean, ByVal ΚωδΠαραστατικάΠαράμετροιGUID As System.Guid) As ΑπογραφέςΕιδώνΕπικεφRow
            Dim ΑπογραφέςΕιδώνΕπικεφRowObject As ΑπογραφέςΕιδώνΕπικεφRow = CType(Me.NewRow,ΑπογραφέςΕιδώνΕπικεφRow)
            Dim columnValuesArray() As Object = New Object() {id, Ημερομηνία, Παραστατικό, Περιγραφή, Κλείδωσε, ΑποτίμησηΒάσει, ΛογιστικήΑπογραφή, ΚωδΠαραστατικάΠαράμετροιGUID}
            ΑπογραφέςΕιδώνΕπικεφRowObject.ItemArray = columnValuesArray
            Me.Rows.Add(ΑπογραφέςΕιδώνΕπικεφRowObject)
            Return ΑπογραφέςΕιδώνΕπικεφRowObject
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As System.Guid) As ΑπογραφέςΕιδώνΕπικεφRow
            Return CType(Me.Rows.Find(New Object() {id}),ΑπογραφέςΕιδώνΕπικεφRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΑπογραφέςΕιδώνΕπικεφDataTable = CType(MyBase.Clone,ΑπογραφέςΕιδώνΕπικεφDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΑπογραφέςΕιδώνΕπικεφDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΗμερομηνία = MyBase.Columns("Ημερομηνία")
            Me.columnΠαραστατικό = MyBase.Columns("Παραστατικό")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnΚλείδωσε = MyBase.Columns("Κλείδωσε")
            Me.columnΑποτίμησηΒάσει = MyBase.Columns("ΑποτίμησηΒάσει")
            Me.columnΛογιστικήΑπογραφή = MyBase.Columns("ΛογιστικήΑπογραφή")
            Me.columnΚωδΠαραστατικάΠαράμετροιGUID = MyBase.Columns("ΚωδΠαραστατικάΠαράμετροιGUID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΗμερομηνία = New Global.System.Data.DataColumn("Ημερομηνία", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία)
            Me.columnΠαραστατικό = New Global.System.Data.DataColumn("Παραστατικό", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικό)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.columnΚλείδωσε = New Global.System.Data.DataColumn("Κλείδωσε", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚλείδωσε)
            Me.columnΑποτίμησηΒάσει = New Global.System.Data.DataColumn("ΑποτίμησηΒάσει", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποτίμησηΒάσει)
            Me.columnΛογιστικήΑπογραφή = New Global.System.Data.DataColumn("ΛογιστικήΑπογραφή", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΛογιστικήΑπογραφή)
            Me.columnΚωδΠαραστατικάΠαράμετροιGUID = New Global.System.Data.DataColumn("ΚωδΠαραστατικάΠαράμετροιGUID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδΠαραστατικάΠαράμετροιGUID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnΠαραστατικό.MaxLength = 20
            Me.columnΠεριγραφή.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΑπογραφέςΕιδώνΕπικεφRow() As ΑπογραφέςΕιδώνΕπικεφRow
            Return CType(Me.NewRow,ΑπογραφέςΕιδώνΕπικεφRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΑπογραφέςΕιδώνΕπικεφRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΑπογραφέςΕιδώνΕπικεφRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ΑπογραφέςΕιδώνΕπικεφRowChangedEvent) Is Nothing) Then
                RaiseEvent ΑπογραφέςΕιδώνΕπικεφRowChanged(Me, New ΑπογραφέςΕιδώνΕπικεφRowChangeEvent(CType(e.Row,ΑπογραφέςΕιδώνΕπικεφRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ΑπογραφέςΕιδώνΕπικεφRowChangingEvent) Is Nothing) Then
                RaiseEvent ΑπογραφέςΕιδώνΕπικεφRowChanging(Me, New ΑπογραφέςΕιδώνΕπικεφRowChangeEvent(CType(e.Row,ΑπογραφέςΕιδώνΕπικεφRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ΑπογραφέςΕιδώνΕπικεφRowDeletedEvent) Is Nothing) Then
                RaiseEvent ΑπογραφέςΕιδώνΕπικεφRowDeleted(Me, New ΑπογραφέςΕιδώνΕπικεφRowChangeEvent(CType(e.Row,ΑπογραφέςΕιδώνΕπικεφRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ΑπογραφέςΕιδώνΕπικεφRowDeletingEvent) Is Nothing) Then
                RaiseEvent ΑπογραφέςΕιδώνΕπικεφRowDeleting(Me, New ΑπογραφέςΕιδώνΕπικεφRowChangeEvent(CType(e.Row,ΑπογραφέςΕιδώνΕπικεφRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveΑπογραφέςΕιδώνΕπικεφRow(ByVal row As ΑπογραφέςΕιδώνΕπικεφRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Evteno2DataSetΑπογραφέςΕιδών = New Evteno2DataSetΑπογραφέςΕιδών()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ΑπογραφέςΕιδώνΕπικεφDataTable"
            type.Attributes.Add(attribute2)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ΑπογραφέςΕιδώνΛεπτDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΑπογραφέςΕιδώνΛεπτRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnΕπικεφGUID As Global.System.Data.DataColumn
        
        Private columnΕίδουςGUID As Global.System.Data.DataColumn
        
        Private columnΠοσότητα As Global.System.Data.DataColumn
        
        Private columnΤιμή As Global.System.Data.DataColumn
        
        Private columnΑξία As Global.System.Data.DataColumn
        
        Private columnΚωδικόςΕίδους As Global.System.Data.DataColumn
        
        Private columnΠεριγραφήΕίδους As Global.System.Data.DataColumn
        
        Private columnΜονάδαΜέτρησης As Global.System.Data.DataColumn
        
        Private columnΣειρά As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ΑπογραφέςΕιδώνΛεπτ"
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
        Public ReadOnly Property ΕπικεφGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπικεφGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΕίδουςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕίδουςGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠοσότητα
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΤιμήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤιμή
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
        Public ReadOnly Property ΚωδικόςΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςΕίδους
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΠεριγραφήΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφήΕίδους
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΜονάδαΜέτρησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜονάδαΜέτρησης
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣειράColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣειρά
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ΑπογραφέςΕιδώνΛεπτRow
            Get
                Return CType(Me.Rows(index),ΑπογραφέςΕιδώνΛεπτRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΑπογραφέςΕιδώνΛεπτRowChanging As ΑπογραφέςΕιδώνΛεπτRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΑπογραφέςΕιδώνΛεπτRowChanged As ΑπογραφέςΕιδώνΛεπτRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΑπογραφέςΕιδώνΛεπτRowDeleting As ΑπογραφέςΕιδώνΛεπτRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΑπογραφέςΕιδώνΛεπτRowDeleted As ΑπογραφέςΕιδώνΛεπτRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddΑπογραφέςΕιδώνΛεπτRow(ByVal row As ΑπογραφέςΕιδώνΛεπτRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddΑπογραφέςΕιδώνΛεπτRow(ByVal id As System.Guid, ByVal parentΑπογραφέςΕιδώνΕπικεφRowByΑπογραφέςΕιδώνΕπικεφ_ΑπογραφέςΕιδώνΛεπτ As ΑπογραφέςΕιδώνΕπικεφRow, ByVal ΕίδουςGUID As System.Guid, ByVal Ποσότητα As Single, ByVal Τιμή As Single, ByVal Αξία As Single, ByVal ΚωδικόςΕίδους As String, ByVal ΠεριγραφήΕίδους As String, ByVal ΜονάδαΜέτρησης As String, ByVal Σειρά As Integer) As ΑπογραφέςΕιδώνΛεπτRow
            Dim ΑπογραφέςΕιδώνΛεπτRowObject As ΑπογραφέςΕιδώνΛεπτRow = CType(Me.NewRow,ΑπογραφέςΕιδώνΛεπτRow)
            Dim columnValuesArray() As Object = New Object() {id, Nothing, ΕίδουςGUID, Ποσότητα, Τιμή, Αξία, ΚωδικόςΕίδους, ΠεριγραφήΕίδους, ΜονάδαΜέτρησης, Σειρά}
            If (Not (parentΑπογραφέςΕιδώνΕπικεφRowByΑπογραφέςΕιδώνΕπικεφ_ΑπογραφέςΕιδώνΛεπτ) Is Nothing) Then
                columnValuesArray(1) = parentΑπογραφέςΕιδώνΕπικεφRowByΑπογραφέςΕιδώνΕπικεφ_ΑπογραφέςΕιδώνΛεπτ(0)
            End If
            ΑπογραφέςΕιδώνΛεπτRowObject.ItemArray = columnValuesArray
            Me.Rows.Add(ΑπογραφέςΕιδώνΛεπτRowObject)
            Return ΑπογραφέςΕιδώνΛεπτRowObject
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As System.Guid) As ΑπογραφέςΕιδώνΛεπτRow
            Return CType(Me.Rows.Find(New Object() {id}),ΑπογραφέςΕιδώνΛεπτRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΑπογραφέςΕιδώνΛεπτDataTable = CType(MyBase.Clone,ΑπογραφέςΕιδώνΛεπτDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΑπογραφέςΕιδώνΛεπτDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΕπικεφGUID = MyBase.Columns("ΕπικεφGUID")
            Me.columnΕίδουςGUID = MyBase.Columns("ΕίδουςGUID")
            Me.columnΠοσότητα = MyBase.Columns("Ποσότητα")
            Me.columnΤιμή = MyBase.Columns("Τιμή")
            Me.columnΑξία = MyBase.Columns("Αξία")
            Me.columnΚωδικόςΕίδους = MyBase.Columns("ΚωδικόςΕίδους")
            Me.columnΠεριγραφήΕίδους = MyBase.Columns("ΠεριγραφήΕίδους")
            Me.columnΜονάδαΜέτρησης = MyBase.Columns("ΜονάδαΜέτρησης")
            Me.columnΣειρά = MyBase.Columns("Σειρά")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΕπικεφGUID = New Global.System.Data.DataColumn("ΕπικεφGUID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπικεφGUID)
            Me.columnΕίδουςGUID = New Global.System.Data.DataColumn("ΕίδουςGUID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕίδουςGUID)
            Me.columnΠοσότητα = New Global.System.Data.DataColumn("Ποσότητα", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠοσότητα)
            Me.columnΤιμή = New Global.System.Data.DataColumn("Τιμή", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤιμή)
            Me.columnΑξία = New Global.System.Data.DataColumn("Αξία", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξία)
            Me.columnΚωδικόςΕίδους = New Global.System.Data.DataColumn("ΚωδικόςΕίδους", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςΕίδους)
            Me.columnΠεριγραφήΕίδους = New Global.System.Data.DataColumn("ΠεριγραφήΕίδους", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφήΕίδους)
            Me.columnΜονάδαΜέτρησης = New Global.System.Data.DataColumn("ΜονάδαΜέτρησης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜονάδαΜέτρησης)
            Me.columnΣειρά = New Global.System.Data.DataColumn("Σειρά", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣειρά)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnΚωδικόςΕίδους.MaxLength = 2147483647
            Me.columnΠεριγραφήΕίδους.MaxLength = 2147483647
            Me.columnΜονάδαΜέτρησης.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΑπογραφέςΕιδώνΛεπτRow() As ΑπογραφέςΕιδώνΛεπτRow
            Return CType(Me.NewRow,ΑπογραφέςΕιδώνΛεπτRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΑπογραφέςΕιδώνΛεπτRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΑπογραφέςΕιδώνΛεπτRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ΑπογραφέςΕιδώνΛεπτRowChangedEvent) Is Nothing) Then
                RaiseEvent ΑπογραφέςΕιδώνΛεπτRowChanged(Me, New ΑπογραφέςΕιδώνΛεπτRowChangeEvent(CType(e.Row,ΑπογραφέςΕιδώνΛεπτRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ΑπογραφέςΕιδώνΛεπτRowChangingEvent) Is Nothing) Then
                RaiseEvent ΑπογραφέςΕιδώνΛεπτRowChanging(Me, New ΑπογραφέςΕιδώνΛεπτRowChangeEvent(CType(e.Row,ΑπογραφέςΕιδώνΛεπτRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ΑπογραφέςΕιδώνΛεπτRowDeletedEvent) Is Nothing) Then
                RaiseEvent ΑπογραφέςΕιδώνΛεπτRowDeleted(Me, New ΑπογραφέςΕιδώνΛεπτRowChangeEvent(CType(e.Row,ΑπογραφέςΕιδώνΛεπτRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ΑπογραφέςΕιδώνΛεπτRowDeletingEvent) Is Nothing) Then
                RaiseEvent ΑπογραφέςΕιδώνΛεπτRowDeleting(Me, New ΑπογραφέςΕιδώνΛεπτRowChangeEvent(CType(e.Row,ΑπογραφέςΕιδώνΛεπτRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveΑπογραφέςΕιδώνΛεπτRow(ByVal row As ΑπογραφέςΕιδώνΛεπτRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Evteno2DataSetΑπογραφέςΕιδών = New Evteno2DataSetΑπογραφέςΕιδών()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ΑπογραφέςΕιδώνΛεπτDataTable"
            type.Attributes.Add(attribute2)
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
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΑπογραφέςΕιδώνΕπικεφRow
        Inherits Global.System.Data.DataRow
        
        Private tableΑπογραφέςΕιδώνΕπικεφ As ΑπογραφέςΕιδώνΕπικεφDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑπογραφέςΕιδώνΕπικεφ = CType(Me.Table,ΑπογραφέςΕιδώνΕπικεφDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As System.Guid
            Get
                Return CType(Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.idColumn),System.Guid)
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ημερομηνία() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΗμερομηνίαColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία' in table 'ΑπογραφέςΕιδώνΕπικεφ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΗμερομηνίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Παραστατικό() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΠαραστατικόColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Παραστατικό' in table 'ΑπογραφέςΕιδώνΕπικεφ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΠαραστατικόColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΑπογραφέςΕιδώνΕπικεφ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κλείδωσε() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΚλείδωσεColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κλείδωσε' in table 'ΑπογραφέςΕιδώνΕπικεφ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΚλείδωσεColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποτίμησηΒάσει() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΑποτίμησηΒάσειColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποτίμησηΒάσει' in table 'ΑπογραφέςΕιδώνΕπικεφ' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΑποτίμησηΒάσειColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΛογιστικήΑπογραφή() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΛογιστικήΑπογραφήColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛογιστικήΑπογραφή' in table 'ΑπογραφέςΕιδώνΕπικεφ' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΛογιστικήΑπογραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚωδΠαραστατικάΠαράμετροιGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΚωδΠαραστατικάΠαράμετροιGUIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδΠαραστατικάΠαράμετροιGUID' in table 'ΑπογραφέςΕιδώνΕπικεφ'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΚωδΠαραστατικάΠαράμετροιGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΗμερομηνίαNull() As Boolean
            Return Me.IsNull(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΗμερομηνίαColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΗμερομηνίαNull()
            Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΗμερομηνίαColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠαραστατικόNull() As Boolean
            Return Me.IsNull(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΠαραστατικόColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠαραστατικόNull()
            Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΠαραστατικόColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΠεριγραφήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚλείδωσεNull() As Boolean
            Return Me.IsNull(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΚλείδωσεColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚλείδωσεNull()
            Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΚλείδωσεColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑποτίμησηΒάσειNull() As Boolean
            Return Me.IsNull(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΑποτίμησηΒάσειColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑποτίμησηΒάσειNull()
            Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΑποτίμησηΒάσειColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΛογιστικήΑπογραφήNull() As Boolean
            Return Me.IsNull(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΛογιστικήΑπογραφήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΛογιστικήΑπογραφήNull()
            Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΛογιστικήΑπογραφήColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚωδΠαραστατικάΠαράμετροιGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΚωδΠαραστατικάΠαράμετροιGUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚωδΠαραστατικάΠαράμετροιGUIDNull()
            Me(Me.tableΑπογραφέςΕιδώνΕπικεφ.ΚωδΠαραστατικάΠαράμετροιGUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetΑπογραφέςΕιδώνΛεπτRows() As ΑπογραφέςΕιδώνΛεπτRow()
            If (Me.Table.ChildRelations("ΑπογραφέςΕιδώνΕπικεφ_ΑπογραφέςΕιδώνΛεπτ") Is Nothing) Then
                Return New ΑπογραφέςΕιδώνΛεπτRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ΑπογραφέςΕιδώνΕπικεφ_ΑπογραφέςΕιδώνΛεπτ")),ΑπογραφέςΕιδώνΛεπτRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΑπογραφέςΕιδώνΛεπτRow
        Inherits Global.System.Data.DataRow
        
        Private tableΑπογραφέςΕιδώνΛεπτ As ΑπογραφέςΕιδώνΛεπτDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑπογραφέςΕιδώνΛεπτ = CType(Me.Table,ΑπογραφέςΕιδώνΛεπτDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As System.Guid
            Get
                Return CType(Me(Me.tableΑπογραφέςΕιδώνΛεπτ.idColumn),System.Guid)
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΛεπτ.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕπικεφGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΕπικεφGUIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕπικεφGUID' in table 'ΑπογραφέςΕιδώνΛεπτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΕπικεφGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕίδουςGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΕίδουςGUIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕίδουςGUID' in table 'ΑπογραφέςΕιδώνΛεπτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΕίδουςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ποσότητα() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΠοσότηταColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ποσότητα' in table 'ΑπογραφέςΕιδώνΛεπτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΠοσότηταColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Τιμή() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΤιμήColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τιμή' in table 'ΑπογραφέςΕιδώνΛεπτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΤιμήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αξία() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΑξίαColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αξία' in table 'ΑπογραφέςΕιδώνΛεπτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΑξίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚωδικόςΕίδους() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΚωδικόςΕίδουςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςΕίδους' in table 'ΑπογραφέςΕιδώνΛεπτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΚωδικόςΕίδουςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριγραφήΕίδους() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΠεριγραφήΕίδουςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΕίδους' in table 'ΑπογραφέςΕιδώνΛεπτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΠεριγραφήΕίδουςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜονάδαΜέτρησης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΜονάδαΜέτρησηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜονάδαΜέτρησης' in table 'ΑπογραφέςΕιδώνΛεπτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΜονάδαΜέτρησηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Σειρά() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΣειράColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Σειρά' in table 'ΑπογραφέςΕιδώνΛεπτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΣειράColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑπογραφέςΕιδώνΕπικεφRow() As ΑπογραφέςΕιδώνΕπικεφRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ΑπογραφέςΕιδώνΕπικεφ_ΑπογραφέςΕιδώνΛεπτ")),ΑπογραφέςΕιδώνΕπικεφRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ΑπογραφέςΕιδώνΕπικεφ_ΑπογραφέςΕιδώνΛεπτ"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΕπικεφGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΑπογραφέςΕιδώνΛεπτ.ΕπικεφGUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΕπικεφGUIDNull()
            Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΕπικεφGUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΕίδουςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΑπογραφέςΕιδώνΛεπτ.ΕίδουςGUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΕίδουςGUIDNull()
            Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΕίδουςGUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΑπογραφέςΕιδώνΛεπτ.ΠοσότηταColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠοσότηταNull()
            Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΤιμήNull() As Boolean
            Return Me.IsNull(Me.tableΑπογραφέςΕιδώνΛεπτ.ΤιμήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΤιμήNull()
            Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΤιμήColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΑπογραφέςΕιδώνΛεπτ.ΑξίαColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑξίαNull()
            Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΑξίαColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚωδικόςΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableΑπογραφέςΕιδώνΛεπτ.ΚωδικόςΕίδουςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚωδικόςΕίδουςNull()
            Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΚωδικόςΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableΑπογραφέςΕιδώνΛεπτ.ΠεριγραφήΕίδουςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήΕίδουςNull()
            Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΠεριγραφήΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΜονάδαΜέτρησηςNull() As Boolean
            Return Me.IsNull(Me.tableΑπογραφέςΕιδώνΛεπτ.ΜονάδαΜέτρησηςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΜονάδαΜέτρησηςNull()
            Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΜονάδαΜέτρησηςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΣειράNull() As Boolean
            Return Me.IsNull(Me.tableΑπογραφέςΕιδώνΛεπτ.ΣειράColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΣειράNull()
            Me(Me.tableΑπογραφέςΕιδώνΛεπτ.ΣειράColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class ΑπογραφέςΕιδώνΕπικεφRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ΑπογραφέςΕιδώνΕπικεφRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ΑπογραφέςΕιδώνΕπικεφRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ΑπογραφέςΕιδώνΕπικεφRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class ΑπογραφέςΕιδώνΛεπτRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ΑπογραφέςΕιδώνΛεπτRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ΑπογραφέςΕιδώνΛεπτRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ΑπογραφέςΕιδώνΛεπτRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that will handle the <see cref="ΑπογραφέςΕιδώνΕπικεφRowChanging"/> event.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ΑπογραφέςΕιδώνΕπικεφRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑπογραφέςΕιδώνΕπικεφRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="ΑπογραφέςΕιδώνΛεπτRowChanging"/> event.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ΑπογραφέςΕιδώνΛεπτRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑπογραφέςΕιδώνΛεπτRowChangeEvent)
    
End Class
