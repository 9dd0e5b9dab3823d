'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("evteno2DataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class evteno2DataSet
    Inherits Global.System.Data.DataSet
    
    Private tableΠαραστατικάΠαράμετροιΛεπτΕκτ As ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable
    
    Private tableΠαρΠαρΛεπτΕκτ As ΠαρΠαρΛεπτΕκτDataTable
    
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
            If (Not (ds.Tables("ΠαραστατικάΠαράμετροιΛεπτΕκτ")) Is Nothing) Then
                MyBase.Tables.Add(New ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable(ds.Tables("ΠαραστατικάΠαράμετροιΛεπτΕκτ")))
            End If
            If (Not (ds.Tables("ΠαρΠαρΛεπτΕκτ")) Is Nothing) Then
                MyBase.Tables.Add(New ΠαρΠαρΛεπτΕκτDataTable(ds.Tables("ΠαρΠαρΛεπτΕκτ")))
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
    Public ReadOnly Property ΠαραστατικάΠαράμετροιΛεπτΕκτ() As ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable
        Get
            Return Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ΠαρΠαρΛεπτΕκτ() As ΠαρΠαρΛεπτΕκτDataTable
        Get
            Return Me.tableΠαρΠαρΛεπτΕκτ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
            If (Not (ds.Tables("ΠαραστατικάΠαράμετροιΛεπτΕκτ")) Is Nothing) Then
                MyBase.Tables.Add(New ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable(ds.Tables("ΠαραστατικάΠαράμετροιΛεπτΕκτ")))
            End If
            If (Not (ds.Tables("ΠαρΠαρΛεπτΕκτ")) Is Nothing) Then
                MyBase.Tables.Add(New ΠαρΠαρΛεπτΕκτDataTable(ds.Tables("ΠαρΠαρΛεπτΕκτ")))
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
        Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ = CType(MyBase.Tables("ΠαραστατικάΠαράμετροιΛεπτΕκτ"),ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ) Is Nothing) Then
                Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.InitVars
            End If
        End If
        Me.tableΠαρΠαρΛεπτΕκτ = CType(MyBase.Tables("ΠαρΠαρΛεπτΕκτ"),ΠαρΠαρΛεπτΕκτDataTable)
        If (initTable = true) Then
            If (Not (Me.tableΠαρΠαρΛεπτΕκτ) Is Nothing) Then
                Me.tableΠαρΠαρΛεπτΕκτ.InitVars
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
        Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ = New ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable()
        MyBase.Tables.Add(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ)
        Me.tableΠαρΠαρΛεπτΕκτ = New ΠαρΠαρΛεπτΕκτDataTable()
        MyBase.Tables.Add(Me.tableΠαρΠαρΛεπτΕκτ)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΠαραστατικάΠαράμετροιΛεπτΕκτ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΠαρΠαρΛεπτΕκτ() As Boolean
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEventHandler(ByVal sender As Object, ByVal e As ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ΠαρΠαρΛεπτΕκτRowChangeEventHandler(ByVal sender As Object, ByVal e As ΠαρΠαρΛεπτΕκτRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΠαραστατικάΠαράμετροιΛεπτΕκτRow)
        
        Private columnτίτλοςΑντιγράφου As Global.System.Data.DataColumn
        
        Private columnΑντίγραφοΛεκτικό As Global.System.Data.DataColumn
        
        Private columnΦόρμαΕκτύπωσης As Global.System.Data.DataColumn
        
        Private columnΕκτυπωτής As Global.System.Data.DataColumn
        
        Private columnΕξοδος As Global.System.Data.DataColumn
        
        Private columnΝαΕκτυπωθεί As Global.System.Data.DataColumn
        
        Private columnΣεΕκτυπωτή As Global.System.Data.DataColumn
        
        Private columnΣεEmail As Global.System.Data.DataColumn
        
        Private columnΣεPdf As Global.System.Data.DataColumn
        
        Private columnpdf_Φάκελος As Global.System.Data.DataColumn
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnΠαραστατικάΠαράμετροιGUID As Global.System.Data.DataColumn
        
        Private columnΣειρά As Global.System.Data.DataColumn
        
        Private columnΠεριγραφήΕντύπου As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ΠαραστατικάΠαράμετροιΛεπτΕκτ"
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
        Public ReadOnly Property τίτλοςΑντιγράφουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnτίτλοςΑντιγράφου
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑντίγραφοΛεκτικόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑντίγραφοΛεκτικό
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΦόρμαΕκτύπωσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΦόρμαΕκτύπωσης
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΕκτυπωτήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκτυπωτής
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΕξοδοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕξοδος
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΝαΕκτυπωθείColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΝαΕκτυπωθεί
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣεΕκτυπωτήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣεΕκτυπωτή
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣεEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣεEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣεPdfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣεPdf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pdf_ΦάκελοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpdf_Φάκελος
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΠαραστατικάΠαράμετροιGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικάΠαράμετροιGUID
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΠεριγραφήΕντύπουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφήΕντύπου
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ΠαραστατικάΠαράμετροιΛεπτΕκτRow
            Get
                Return CType(Me.Rows(index),ΠαραστατικάΠαράμετροιΛεπτΕκτRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΠαραστατικάΠαράμετροιΛεπτΕκτRowChanging As ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΠαραστατικάΠαράμετροιΛεπτΕκτRowChanged As ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΠαραστατικάΠαράμετροιΛεπτΕκτRowDeleting As ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΠαραστατικάΠαράμετροιΛεπτΕκτRowDeleted As ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddΠαραστατικάΠαράμετροιΛεπτΕκτRow(ByVal row As ΠαραστατικάΠαράμετροιΛεπτΕκτRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddΠαραστατικάΠαράμετροιΛεπτΕκτRow(ByVal τίτλοςΑντιγράφου As String, ByVal ΑντίγραφοΛεκτικό As String, ByVal ΦόρμαΕκτύπωσης As String, ByVal Εκτυπωτής As String, ByVal Εξοδος As String, ByVal ΝαΕκτυπωθεί As Boolean, ByVal ΣεΕκτυπωτή As Boolean, ByVal ΣεEmail As Boolean, ByVal ΣεPdf As Boolean, ByVal pdf_Φάκελος As String, ByVal id As Global.System.Guid, ByVal ΠαραστατικάΠαράμετροιGUID As Global.System.Guid, ByVal Σειρά As Integer, ByVal ΠεριγραφήΕντύπου As String) As ΠαραστατικάΠαράμετροιΛεπτΕκτRow
            Dim rowΠαραστατικάΠαράμετροιΛεπτΕκτRow As ΠαραστατικάΠαράμετροιΛεπτΕκτRow = CType(Me.NewRow,ΠαραστατικάΠαράμετροιΛεπτΕκτRow)
            Dim columnValuesArray() As Object = New Object() {τίτλοςΑντιγράφου, ΑντίγραφοΛεκτικό, ΦόρμαΕκτύπωσης, Εκτυπωτής, Εξοδος, ΝαΕκτυπωθεί, ΣεΕκτυπωτή, ΣεEmail, ΣεPdf, pdf_Φάκελος, id, ΠαραστατικάΠαράμετροιGUID, Σειρά, ΠεριγραφήΕντύπου}
            rowΠαραστατικάΠαράμετροιΛεπτΕκτRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΠαραστατικάΠαράμετροιΛεπτΕκτRow)
            Return rowΠαραστατικάΠαράμετροιΛεπτΕκτRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As Global.System.Guid) As ΠαραστατικάΠαράμετροιΛεπτΕκτRow
            Return CType(Me.Rows.Find(New Object() {id}),ΠαραστατικάΠαράμετροιΛεπτΕκτRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable = CType(MyBase.Clone,ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnτίτλοςΑντιγράφου = MyBase.Columns("τίτλοςΑντιγράφου")
            Me.columnΑντίγραφοΛεκτικό = MyBase.Columns("ΑντίγραφοΛεκτικό")
            Me.columnΦόρμαΕκτύπωσης = MyBase.Columns("ΦόρμαΕκτύπωσης")
            Me.columnΕκτυπωτής = MyBase.Columns("Εκτυπωτής")
            Me.columnΕξοδος = MyBase.Columns("Εξοδος")
            Me.columnΝαΕκτυπωθεί = MyBase.Columns("ΝαΕκτυπωθεί")
            Me.columnΣεΕκτυπωτή = MyBase.Columns("ΣεΕκτυπωτή")
            Me.columnΣεEmail = MyBase.Columns("ΣεEmail")
            Me.columnΣεPdf = MyBase.Columns("ΣεPdf")
            Me.columnpdf_Φάκελος = MyBase.Columns("pdf_Φάκελος")
            Me.columnid = MyBase.Columns("id")
            Me.columnΠαραστατικάΠαράμετροιGUID = MyBase.Columns("ΠαραστατικάΠαράμετροιGUID")
            Me.columnΣειρά = MyBase.Columns("Σειρά")
            Me.columnΠεριγραφήΕντύπου = MyBase.Columns("ΠεριγραφήΕντύπου")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnτίτλοςΑντιγράφου = New Global.System.Data.DataColumn("τίτλοςΑντιγράφου", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnτίτλοςΑντιγράφου)
            Me.columnΑντίγραφοΛεκτικό = New Global.System.Data.DataColumn("ΑντίγραφοΛεκτικό", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑντίγραφοΛεκτικό)
            Me.columnΦόρμαΕκτύπωσης = New Global.System.Data.DataColumn("ΦόρμαΕκτύπωσης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦόρμαΕκτύπωσης)
            Me.columnΕκτυπωτής = New Global.System.Data.DataColumn("Εκτυπωτής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκτυπωτής)
            Me.columnΕξοδος = New Global.System.Data.DataColumn("Εξοδος", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕξοδος)
            Me.columnΝαΕκτυπωθεί = New Global.System.Data.DataColumn("ΝαΕκτυπωθεί", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΝαΕκτυπωθεί)
            Me.columnΣεΕκτυπωτή = New Global.System.Data.DataColumn("ΣεΕκτυπωτή", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣεΕκτυπωτή)
            Me.columnΣεEmail = New Global.System.Data.DataColumn("ΣεEmail", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣεEmail)
            Me.columnΣεPdf = New Global.System.Data.DataColumn("ΣεPdf", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣεPdf)
            Me.columnpdf_Φάκελος = New Global.System.Data.DataColumn("pdf_Φάκελος", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpdf_Φάκελος)
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠαραστατικάΠαράμετροιGUID = New Global.System.Data.DataColumn("ΠαραστατικάΠαράμετροιGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικάΠαράμετροιGUID)
            Me.columnΣειρά = New Global.System.Data.DataColumn("Σειρά", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣειρά)
            Me.columnΠεριγραφήΕντύπου = New Global.System.Data.DataColumn("ΠεριγραφήΕντύπου", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφήΕντύπου)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnτίτλοςΑντιγράφου.MaxLength = 2147483647
            Me.columnΑντίγραφοΛεκτικό.MaxLength = 2147483647
            Me.columnΦόρμαΕκτύπωσης.MaxLength = 2147483647
            Me.columnΕκτυπωτής.MaxLength = 2147483647
            Me.columnΕξοδος.ReadOnly = true
            Me.columnΕξοδος.MaxLength = 2147483647
            Me.columnΝαΕκτυπωθεί.ReadOnly = true
            Me.columnpdf_Φάκελος.MaxLength = 2147483647
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnΠεριγραφήΕντύπου.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΠαραστατικάΠαράμετροιΛεπτΕκτRow() As ΠαραστατικάΠαράμετροιΛεπτΕκτRow
            Return CType(Me.NewRow,ΠαραστατικάΠαράμετροιΛεπτΕκτRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΠαραστατικάΠαράμετροιΛεπτΕκτRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΠαραστατικάΠαράμετροιΛεπτΕκτRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΠαραστατικάΠαράμετροιΛεπτΕκτRowChanged(Me, New ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιΛεπτΕκτRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΠαραστατικάΠαράμετροιΛεπτΕκτRowChanging(Me, New ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιΛεπτΕκτRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΠαραστατικάΠαράμετροιΛεπτΕκτRowDeleted(Me, New ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιΛεπτΕκτRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΠαραστατικάΠαράμετροιΛεπτΕκτRowDeleting(Me, New ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιΛεπτΕκτRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveΠαραστατικάΠαράμετροιΛεπτΕκτRow(ByVal row As ΠαραστατικάΠαράμετροιΛεπτΕκτRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As evteno2DataSet = New evteno2DataSet()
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
            attribute2.FixedValue = "ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable"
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
    Public Class ΠαρΠαρΛεπτΕκτDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΠαρΠαρΛεπτΕκτRow)
        
        Private columnτίτλοςΑντιγράφου As Global.System.Data.DataColumn
        
        Private columnΑντίγραφοΛεκτικό As Global.System.Data.DataColumn
        
        Private columnΦόρμαΕκτύπωσης As Global.System.Data.DataColumn
        
        Private columnΕκτυπωτής As Global.System.Data.DataColumn
        
        Private columnΝαΕκτυπωθεί As Global.System.Data.DataColumn
        
        Private columnΣεΕκτυπωτή As Global.System.Data.DataColumn
        
        Private columnΣεEmail As Global.System.Data.DataColumn
        
        Private columnΣεPdf As Global.System.Data.DataColumn
        
        Private columnpdf_Φάκελος As Global.System.Data.DataColumn
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnΠαραστατικάΠαράμετροιGUID As Global.System.Data.DataColumn
        
        Private columnΣειρά As Global.System.Data.DataColumn
        
        Private columnΠεριγραφήΕντύπου As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ΠαρΠαρΛεπτΕκτ"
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
        Public ReadOnly Property τίτλοςΑντιγράφουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnτίτλοςΑντιγράφου
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑντίγραφοΛεκτικόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑντίγραφοΛεκτικό
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΦόρμαΕκτύπωσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΦόρμαΕκτύπωσης
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΕκτυπωτήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκτυπωτής
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΝαΕκτυπωθείColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΝαΕκτυπωθεί
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣεΕκτυπωτήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣεΕκτυπωτή
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣεEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣεEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣεPdfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣεPdf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pdf_ΦάκελοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpdf_Φάκελος
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΠαραστατικάΠαράμετροιGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικάΠαράμετροιGUID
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΠεριγραφήΕντύπουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφήΕντύπου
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ΠαρΠαρΛεπτΕκτRow
            Get
                Return CType(Me.Rows(index),ΠαρΠαρΛεπτΕκτRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΠαρΠαρΛεπτΕκτRowChanging As ΠαρΠαρΛεπτΕκτRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΠαρΠαρΛεπτΕκτRowChanged As ΠαρΠαρΛεπτΕκτRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΠαρΠαρΛεπτΕκτRowDeleting As ΠαρΠαρΛεπτΕκτRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΠαρΠαρΛεπτΕκτRowDeleted As ΠαρΠαρΛεπτΕκτRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddΠαρΠαρΛεπτΕκτRow(ByVal row As ΠαρΠαρΛεπτΕκτRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddΠαρΠαρΛεπτΕκτRow(ByVal τίτλοςΑντιγράφου As String, ByVal ΑντίγραφοΛεκτικό As String, ByVal ΦόρμαΕκτύπωσης As String, ByVal Εκτυπωτής As String, ByVal ΝαΕκτυπωθεί As Boolean, ByVal ΣεΕκτυπωτή As Boolean, ByVal ΣεEmail As Boolean, ByVal ΣεPdf As Boolean, ByVal pdf_Φάκελος As String, ByVal id As Global.System.Guid, ByVal ΠαραστατικάΠαράμετροιGUID As Global.System.Guid, ByVal Σειρά As Integer, ByVal ΠεριγραφήΕντύπου As String) As ΠαρΠαρΛεπτΕκτRow
            Dim rowΠαρΠαρΛεπτΕκτRow As ΠαρΠαρΛεπτΕκτRow = CType(Me.NewRow,ΠαρΠαρΛεπτΕκτRow)
            Dim columnValuesArray() As Object = New Object() {τίτλοςΑντιγράφου, ΑντίγραφοΛεκτικό, ΦόρμαΕκτύπωσης, Εκτυπωτής, ΝαΕκτυπωθεί, ΣεΕκτυπωτή, ΣεEmail, ΣεPdf, pdf_Φάκελος, id, ΠαραστατικάΠαράμετροιGUID, Σειρά, ΠεριγραφήΕντύπου}
            rowΠαρΠαρΛεπτΕκτRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΠαρΠαρΛεπτΕκτRow)
            Return rowΠαρΠαρΛεπτΕκτRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As Global.System.Guid) As ΠαρΠαρΛεπτΕκτRow
            Return CType(Me.Rows.Find(New Object() {id}),ΠαρΠαρΛεπτΕκτRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΠαρΠαρΛεπτΕκτDataTable = CType(MyBase.Clone,ΠαρΠαρΛεπτΕκτDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΠαρΠαρΛεπτΕκτDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnτίτλοςΑντιγράφου = MyBase.Columns("τίτλοςΑντιγράφου")
            Me.columnΑντίγραφοΛεκτικό = MyBase.Columns("ΑντίγραφοΛεκτικό")
            Me.columnΦόρμαΕκτύπωσης = MyBase.Columns("ΦόρμαΕκτύπωσης")
            Me.columnΕκτυπωτής = MyBase.Columns("Εκτυπωτής")
            Me.columnΝαΕκτυπωθεί = MyBase.Columns("ΝαΕκτυπωθεί")
            Me.columnΣεΕκτυπωτή = MyBase.Columns("ΣεΕκτυπωτή")
            Me.columnΣεEmail = MyBase.Columns("ΣεEmail")
            Me.columnΣεPdf = MyBase.Columns("ΣεPdf")
            Me.columnpdf_Φάκελος = MyBase.Columns("pdf_Φάκελος")
            Me.columnid = MyBase.Columns("id")
            Me.columnΠαραστατικάΠαράμετροιGUID = MyBase.Columns("ΠαραστατικάΠαράμετροιGUID")
            Me.columnΣειρά = MyBase.Columns("Σειρά")
            Me.columnΠεριγραφήΕντύπου = MyBase.Columns("ΠεριγραφήΕντύπου")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnτίτλοςΑντιγράφου = New Global.System.Data.DataColumn("τίτλοςΑντιγράφου", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnτίτλοςΑντιγράφου)
            Me.columnΑντίγραφοΛεκτικό = New Global.System.Data.DataColumn("ΑντίγραφοΛεκτικό", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑντίγραφοΛεκτικό)
            Me.columnΦόρμαΕκτύπωσης = New Global.System.Data.DataColumn("ΦόρμαΕκτύπωσης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦόρμαΕκτύπωσης)
            Me.columnΕκτυπωτής = New Global.System.Data.DataColumn("Εκτυπωτής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκτυπωτής)
            Me.columnΝαΕκτυπωθεί = New Global.System.Data.DataColumn("ΝαΕκτυπωθεί", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΝαΕκτυπωθεί)
            Me.columnΣεΕκτυπωτή = New Global.System.Data.DataColumn("ΣεΕκτυπωτή", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣεΕκτυπωτή)
            Me.columnΣεEmail = New Global.System.Data.DataColumn("ΣεEmail", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣεEmail)
            Me.columnΣεPdf = New Global.System.Data.DataColumn("ΣεPdf", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣεPdf)
            Me.columnpdf_Φάκελος = New Global.System.Data.DataColumn("pdf_Φάκελος", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpdf_Φάκελος)
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠαραστατικάΠαράμετροιGUID = New Global.System.Data.DataColumn("ΠαραστατικάΠαράμετροιGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικάΠαράμετροιGUID)
            Me.columnΣειρά = New Global.System.Data.DataColumn("Σειρά", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣειρά)
            Me.columnΠεριγραφήΕντύπου = New Global.System.Data.DataColumn("ΠεριγραφήΕντύπου", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφήΕντύπου)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnΝαΕκτυπωθεί.DefaultValue = CType(false,Boolean)
            Me.columnΣεΕκτυπωτή.DefaultValue = CType(false,Boolean)
            Me.columnΣεEmail.DefaultValue = CType(false,Boolean)
            Me.columnΣεPdf.DefaultValue = CType(false,Boolean)
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΠαρΠαρΛεπτΕκτRow() As ΠαρΠαρΛεπτΕκτRow
            Return CType(Me.NewRow,ΠαρΠαρΛεπτΕκτRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΠαρΠαρΛεπτΕκτRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΠαρΠαρΛεπτΕκτRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΠαρΠαρΛεπτΕκτRowChanged(Me, New ΠαρΠαρΛεπτΕκτRowChangeEvent(CType(e.Row,ΠαρΠαρΛεπτΕκτRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΠαρΠαρΛεπτΕκτRowChanging(Me, New ΠαρΠαρΛεπτΕκτRowChangeEvent(CType(e.Row,ΠαρΠαρΛεπτΕκτRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΠαρΠαρΛεπτΕκτRowDeleted(Me, New ΠαρΠαρΛεπτΕκτRowChangeEvent(CType(e.Row,ΠαρΠαρΛεπτΕκτRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΠαρΠαρΛεπτΕκτRowDeleting(Me, New ΠαρΠαρΛεπτΕκτRowChangeEvent(CType(e.Row,ΠαρΠαρΛεπτΕκτRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveΠαρΠαρΛεπτΕκτRow(ByVal row As ΠαρΠαρΛεπτΕκτRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As evteno2DataSet = New evteno2DataSet()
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
            attribute2.FixedValue = "ΠαρΠαρΛεπτΕκτDataTable"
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
    Public Class ΠαραστατικάΠαράμετροιΛεπτΕκτRow
        Inherits Global.System.Data.DataRow
        
        Private tableΠαραστατικάΠαράμετροιΛεπτΕκτ As ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ = CType(Me.Table,ΠαραστατικάΠαράμετροιΛεπτΕκτDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property τίτλοςΑντιγράφου() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.τίτλοςΑντιγράφουColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'τίτλοςΑντιγράφου' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.τίτλοςΑντιγράφουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑντίγραφοΛεκτικό() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΑντίγραφοΛεκτικόColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑντίγραφοΛεκτικό' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΑντίγραφοΛεκτικόColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΦόρμαΕκτύπωσης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΦόρμαΕκτύπωσηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΦόρμαΕκτύπωσης' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΦόρμαΕκτύπωσηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Εκτυπωτής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΕκτυπωτήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εκτυπωτής' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΕκτυπωτήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Εξοδος() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΕξοδοςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εξοδος' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΕξοδοςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΝαΕκτυπωθεί() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΝαΕκτυπωθείColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΝαΕκτυπωθεί' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΝαΕκτυπωθείColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣεΕκτυπωτή() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεΕκτυπωτήColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣεΕκτυπωτή' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεΕκτυπωτήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣεEmail() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεEmailColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣεEmail' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pdf_Φάκελος() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.pdf_ΦάκελοςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pdf_Φάκελος' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.pdf_ΦάκελοςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠαραστατικάΠαράμετροιGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠαραστατικάΠαράμετροιGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικάΠαράμετροιGUID' in table 'ΠαραστατικάΠαράμετροιΛ"& _ 
                            "επτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠαραστατικάΠαράμετροιGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριγραφήΕντύπου() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠεριγραφήΕντύπουColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΕντύπου' in table 'ΠαραστατικάΠαράμετροιΛεπτΕκτ' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠεριγραφήΕντύπουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsτίτλοςΑντιγράφουNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.τίτλοςΑντιγράφουColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetτίτλοςΑντιγράφουNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.τίτλοςΑντιγράφουColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑντίγραφοΛεκτικόNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΑντίγραφοΛεκτικόColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑντίγραφοΛεκτικόNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΑντίγραφοΛεκτικόColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΦόρμαΕκτύπωσηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΦόρμαΕκτύπωσηςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΦόρμαΕκτύπωσηςNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΦόρμαΕκτύπωσηςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΕκτυπωτήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΕκτυπωτήςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΕκτυπωτήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΕκτυπωτήςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΕξοδοςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΕξοδοςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΕξοδοςNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΕξοδοςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΝαΕκτυπωθείNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΝαΕκτυπωθείColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΝαΕκτυπωθείNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΝαΕκτυπωθείColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΣεΕκτυπωτήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεΕκτυπωτήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΣεΕκτυπωτήNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεΕκτυπωτήColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΣεEmailNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεEmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΣεEmailNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεEmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΣεPdfNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεPdfColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΣεPdfNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣεPdfColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispdf_ΦάκελοςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.pdf_ΦάκελοςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpdf_ΦάκελοςNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.pdf_ΦάκελοςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠαραστατικάΠαράμετροιGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠαραστατικάΠαράμετροιGUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠαραστατικάΠαράμετροιGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠαραστατικάΠαράμετροιGUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΣειράNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣειράColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΣειράNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΣειράColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήΕντύπουNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠεριγραφήΕντύπουColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήΕντύπουNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΛεπτΕκτ.ΠεριγραφήΕντύπουColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ΠαρΠαρΛεπτΕκτRow
        Inherits Global.System.Data.DataRow
        
        Private tableΠαρΠαρΛεπτΕκτ As ΠαρΠαρΛεπτΕκτDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΠαρΠαρΛεπτΕκτ = CType(Me.Table,ΠαρΠαρΛεπτΕκτDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property τίτλοςΑντιγράφου() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαρΠαρΛεπτΕκτ.τίτλοςΑντιγράφουColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'τίτλοςΑντιγράφου' in table 'ΠαρΠαρΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαρΠαρΛεπτΕκτ.τίτλοςΑντιγράφουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑντίγραφοΛεκτικό() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαρΠαρΛεπτΕκτ.ΑντίγραφοΛεκτικόColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑντίγραφοΛεκτικό' in table 'ΠαρΠαρΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαρΠαρΛεπτΕκτ.ΑντίγραφοΛεκτικόColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΦόρμαΕκτύπωσης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαρΠαρΛεπτΕκτ.ΦόρμαΕκτύπωσηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΦόρμαΕκτύπωσης' in table 'ΠαρΠαρΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαρΠαρΛεπτΕκτ.ΦόρμαΕκτύπωσηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Εκτυπωτής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαρΠαρΛεπτΕκτ.ΕκτυπωτήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εκτυπωτής' in table 'ΠαρΠαρΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαρΠαρΛεπτΕκτ.ΕκτυπωτήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΝαΕκτυπωθεί() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαρΠαρΛεπτΕκτ.ΝαΕκτυπωθείColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΝαΕκτυπωθεί' in table 'ΠαρΠαρΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαρΠαρΛεπτΕκτ.ΝαΕκτυπωθείColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣεΕκτυπωτή() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαρΠαρΛεπτΕκτ.ΣεΕκτυπωτήColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣεΕκτυπωτή' in table 'ΠαρΠαρΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαρΠαρΛεπτΕκτ.ΣεΕκτυπωτήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣεEmail() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαρΠαρΛεπτΕκτ.ΣεEmailColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣεEmail' in table 'ΠαρΠαρΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαρΠαρΛεπτΕκτ.ΣεEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣεPdf() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαρΠαρΛεπτΕκτ.ΣεPdfColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣεPdf' in table 'ΠαρΠαρΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαρΠαρΛεπτΕκτ.ΣεPdfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pdf_Φάκελος() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαρΠαρΛεπτΕκτ.pdf_ΦάκελοςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pdf_Φάκελος' in table 'ΠαρΠαρΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαρΠαρΛεπτΕκτ.pdf_ΦάκελοςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΠαρΠαρΛεπτΕκτ.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΠαρΠαρΛεπτΕκτ.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠαραστατικάΠαράμετροιGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαρΠαρΛεπτΕκτ.ΠαραστατικάΠαράμετροιGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικάΠαράμετροιGUID' in table 'ΠαρΠαρΛεπτΕκτ' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαρΠαρΛεπτΕκτ.ΠαραστατικάΠαράμετροιGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Σειρά() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαρΠαρΛεπτΕκτ.ΣειράColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Σειρά' in table 'ΠαρΠαρΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαρΠαρΛεπτΕκτ.ΣειράColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριγραφήΕντύπου() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαρΠαρΛεπτΕκτ.ΠεριγραφήΕντύπουColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΕντύπου' in table 'ΠαρΠαρΛεπτΕκτ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαρΠαρΛεπτΕκτ.ΠεριγραφήΕντύπουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsτίτλοςΑντιγράφουNull() As Boolean
            Return Me.IsNull(Me.tableΠαρΠαρΛεπτΕκτ.τίτλοςΑντιγράφουColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetτίτλοςΑντιγράφουNull()
            Me(Me.tableΠαρΠαρΛεπτΕκτ.τίτλοςΑντιγράφουColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑντίγραφοΛεκτικόNull() As Boolean
            Return Me.IsNull(Me.tableΠαρΠαρΛεπτΕκτ.ΑντίγραφοΛεκτικόColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑντίγραφοΛεκτικόNull()
            Me(Me.tableΠαρΠαρΛεπτΕκτ.ΑντίγραφοΛεκτικόColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΦόρμαΕκτύπωσηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαρΠαρΛεπτΕκτ.ΦόρμαΕκτύπωσηςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΦόρμαΕκτύπωσηςNull()
            Me(Me.tableΠαρΠαρΛεπτΕκτ.ΦόρμαΕκτύπωσηςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΕκτυπωτήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαρΠαρΛεπτΕκτ.ΕκτυπωτήςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΕκτυπωτήςNull()
            Me(Me.tableΠαρΠαρΛεπτΕκτ.ΕκτυπωτήςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΝαΕκτυπωθείNull() As Boolean
            Return Me.IsNull(Me.tableΠαρΠαρΛεπτΕκτ.ΝαΕκτυπωθείColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΝαΕκτυπωθείNull()
            Me(Me.tableΠαρΠαρΛεπτΕκτ.ΝαΕκτυπωθείColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΣεΕκτυπωτήNull() As Boolean
            Return Me.IsNull(Me.tableΠαρΠαρΛεπτΕκτ.ΣεΕκτυπωτήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΣεΕκτυπωτήNull()
            Me(Me.tableΠαρΠαρΛεπτΕκτ.ΣεΕκτυπωτήColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΣεEmailNull() As Boolean
            Return Me.IsNull(Me.tableΠαρΠαρΛεπτΕκτ.ΣεEmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΣεEmailNull()
            Me(Me.tableΠαρΠαρΛεπτΕκτ.ΣεEmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΣεPdfNull() As Boolean
            Return Me.IsNull(Me.tableΠαρΠαρΛεπτΕκτ.ΣεPdfColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΣεPdfNull()
            Me(Me.tableΠαρΠαρΛεπτΕκτ.ΣεPdfColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispdf_ΦάκελοςNull() As Boolean
            Return Me.IsNull(Me.tableΠαρΠαρΛεπτΕκτ.pdf_ΦάκελοςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpdf_ΦάκελοςNull()
            Me(Me.tableΠαρΠαρΛεπτΕκτ.pdf_ΦάκελοςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠαραστατικάΠαράμετροιGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαρΠαρΛεπτΕκτ.ΠαραστατικάΠαράμετροιGUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠαραστατικάΠαράμετροιGUIDNull()
            Me(Me.tableΠαρΠαρΛεπτΕκτ.ΠαραστατικάΠαράμετροιGUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΣειράNull() As Boolean
            Return Me.IsNull(Me.tableΠαρΠαρΛεπτΕκτ.ΣειράColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΣειράNull()
            Me(Me.tableΠαρΠαρΛεπτΕκτ.ΣειράColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήΕντύπουNull() As Boolean
            Return Me.IsNull(Me.tableΠαρΠαρΛεπτΕκτ.ΠεριγραφήΕντύπουColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήΕντύπουNull()
            Me(Me.tableΠαρΠαρΛεπτΕκτ.ΠεριγραφήΕντύπουColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class ΠαραστατικάΠαράμετροιΛεπτΕκτRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ΠαραστατικάΠαράμετροιΛεπτΕκτRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ΠαραστατικάΠαράμετροιΛεπτΕκτRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ΠαραστατικάΠαράμετροιΛεπτΕκτRow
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
    Public Class ΠαρΠαρΛεπτΕκτRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ΠαρΠαρΛεπτΕκτRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ΠαρΠαρΛεπτΕκτRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ΠαρΠαρΛεπτΕκτRow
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
End Class
