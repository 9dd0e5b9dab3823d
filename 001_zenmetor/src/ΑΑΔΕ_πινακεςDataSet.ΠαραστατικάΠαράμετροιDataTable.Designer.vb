Partial Public Class ΑΑΔΕ_πινακεςDataSet
    Inherits Global.System.Data.DataSet
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΚατηγορίαΛοιπώνΦόρων() As Boolean
        Return false
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων() As Boolean
        Return false
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου() As Boolean
        Return false
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΑΑΔΕΚατηγορίαΤελών() As Boolean
        Return false
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeΚρατήσεις() As Boolean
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
        Dim ds As ΑΑΔΕ_πινακεςDataSet = New ΑΑΔΕ_πινακεςDataSet()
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
    Partial Public Class ΠαραστατικάΠαράμετροιDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΠαραστατικάΠαράμετροιRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnΚωδικός As Global.System.Data.DataColumn
        
        Private columnΠεριγραφή As Global.System.Data.DataColumn
        
        Private columnΕναλΠεριγραφή As Global.System.Data.DataColumn
        
        Private columnΑνενεργό As Global.System.Data.DataColumn
        
        Private columnΕκτύπωση As Global.System.Data.DataColumn
        
        Private columnΓΓΠΣΣειράΘεώρησης As Global.System.Data.DataColumn
        
        Private columnΟμάδαΠαραστατικώνGUID As Global.System.Data.DataColumn
        
        Private columnΑΑΔΕΣκοπόςΔιακίνησης As Global.System.Data.DataColumn
        
        Private columnΑΑΔΕΚωδικόςΥποκαταστήματος As Global.System.Data.DataColumn
        
        Private columnΑΑΔΕκωδικόςΕίδουςΠαραστατικού As Global.System.Data.DataColumn
        
        Private columnΑΑΔΕΕνέργεια As Global.System.Data.DataColumn
        
        Private columnΑΑΔΕΑυτοπαράδοση As Global.System.Data.DataColumn
        
        Private columnΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Data.DataColumn
        
        Private columnΑΑΔΕΑυτοτιμολόγιση As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ΠαραστατικάΠαράμετροι"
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
        Public ReadOnly Property ΚωδικόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικός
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
        Public ReadOnly Property ΕναλΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕναλΠεριγραφή
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑνενεργόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑνενεργό
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΕκτύπωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκτύπωση
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΓΓΠΣΣειράΘεώρησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΓΓΠΣΣειράΘεώρησης
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΟμάδαΠαραστατικώνGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΟμάδαΠαραστατικώνGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑΑΔΕΣκοπόςΔιακίνησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΣκοπόςΔιακίνησης
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑΑΔΕΚωδικόςΥποκαταστήματοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΚωδικόςΥποκαταστήματος
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑΑΔΕκωδικόςΕίδουςΠαραστατικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕκωδικόςΕίδουςΠαραστατικού
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑΑΔΕΕνέργειαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΕνέργεια
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑΑΔΕΑυτοπαράδοσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΑυτοπαράδοση
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΜοντέλοΣύνδεσηςΓΛGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜοντέλοΣύνδεσηςΓΛGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑΑΔΕΑυτοτιμολόγισηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΑυτοτιμολόγιση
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ΠαραστατικάΠαράμετροιRow
            Get
                Return CType(Me.Rows(index),ΠαραστατικάΠαράμετροιRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΠαραστατικάΠαράμετροιRowChanging As ΠαραστατικάΠαράμετροιRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΠαραστατικάΠαράμετροιRowChanged As ΠαραστατικάΠαράμετροιRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΠαραστατικάΠαράμετροιRowDeleting As ΠαραστατικάΠαράμετροιRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΠαραστατικάΠαράμετροιRowDeleted As ΠαραστατικάΠαράμετροιRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddΠαραστατικάΠαράμετροιRow(ByVal row As ΠαραστατικάΠαράμετροιRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddΠαραστατικάΠαράμετροιRow(ByVal id As System.Guid, ByVal Κωδικός As String, ByVal Περιγραφή As String, ByVal ΕναλΠεριγραφή As String, ByVal Ανενεργό As Boolean, ByVal Εκτύπωση As Boolean, ByVal ΓΓΠΣΣειράΘεώρησης As String, ByVal ΟμάδαΠαραστατικώνGUID As System.Guid, ByVal ΑΑΔΕΣκοπόςΔιακίνησης As String, ByVal ΑΑΔΕΚωδικόςΥποκαταστήματος As String, ByVal ΑΑΔΕκωδικόςΕίδουςΠαραστατικού As String, ByVal ΑΑΔΕΕνέργεια As String, ByVal ΑΑΔΕΑυτοπαράδοση As Boolean, ByVal ΜοντέλοΣύνδεσηςΓΛGUID As System.Guid, ByVal ΑΑΔΕΑυτοτιμολόγιση As Boolean) As ΠαραστατικάΠαράμετροιRow
            Dim rowΠαραστατικάΠαράμετροιRow As ΠαραστατικάΠαράμετροιRow = CType(Me.NewRow,ΠαραστατικάΠαράμετροιRow)
            Dim columnValuesArray() As Object = New Object() {id, Κωδικός, Περιγραφή, ΕναλΠεριγραφή, Ανενεργό, Εκτύπωση, ΓΓΠΣΣειράΘεώρησης, ΟμάδαΠαραστατικώνGUID, ΑΑΔΕΣκοπόςΔιακίνησης, ΑΑΔΕΚωδικόςΥποκαταστήματος, ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, ΑΑΔΕΕνέργεια, ΑΑΔΕΑυτοπαράδοση, ΜοντέλοΣύνδεσηςΓΛGUID, ΑΑΔΕΑυτοτιμολόγιση}
            rowΠαραστατικάΠαράμετροιRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΠαραστατικάΠαράμετροιRow)
            Return rowΠαραστατικάΠαράμετροιRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As System.Guid) As ΠαραστατικάΠαράμετροιRow
            Return CType(Me.Rows.Find(New Object() {id}),ΠαραστατικάΠαράμετροιRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΠαραστατικάΠαράμετροιDataTable = CType(MyBase.Clone,ΠαραστατικάΠαράμετροιDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΠαραστατικάΠαράμετροιDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΚωδικός = MyBase.Columns("Κωδικός")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnΕναλΠεριγραφή = MyBase.Columns("ΕναλΠεριγραφή")
            Me.columnΑνενεργό = MyBase.Columns("Ανενεργό")
            Me.columnΕκτύπωση = MyBase.Columns("Εκτύπωση")
            Me.columnΓΓΠΣΣειράΘεώρησης = MyBase.Columns("ΓΓΠΣΣειράΘεώρησης")
            Me.columnΟμάδαΠαραστατικώνGUID = MyBase.Columns("ΟμάδαΠαραστατικώνGUID")
            Me.columnΑΑΔΕΣκοπόςΔιακίνησης = MyBase.Columns("ΑΑΔΕΣκοπόςΔιακίνησης")
            Me.columnΑΑΔΕΚωδικόςΥποκαταστήματος = MyBase.Columns("ΑΑΔΕΚωδικόςΥποκαταστήματος")
            Me.columnΑΑΔΕκωδικόςΕίδουςΠαραστατικού = MyBase.Columns("ΑΑΔΕκωδικόςΕίδουςΠαραστατικού")
            Me.columnΑΑΔΕΕνέργεια = MyBase.Columns("ΑΑΔΕΕνέργεια")
            Me.columnΑΑΔΕΑυτοπαράδοση = MyBase.Columns("ΑΑΔΕΑυτοπαράδοση")
            Me.columnΜοντέλοΣύνδεσηςΓΛGUID = MyBase.Columns("ΜοντέλοΣύνδεσηςΓΛGUID")
            Me.columnΑΑΔΕΑυτοτιμολόγιση = MyBase.Columns("ΑΑΔΕΑυτοτιμολόγιση")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΚωδικός = New Global.System.Data.DataColumn("Κωδικός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικός)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.columnΕναλΠεριγραφή = New Global.System.Data.DataColumn("ΕναλΠεριγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕναλΠεριγραφή)
            Me.columnΑνενεργό = New Global.System.Data.DataColumn("Ανενεργό", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑνενεργό)
            Me.columnΕκτύπωση = New Global.System.Data.DataColumn("Εκτύπωση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκτύπωση)
            Me.columnΓΓΠΣΣειράΘεώρησης = New Global.System.Data.DataColumn("ΓΓΠΣΣειράΘεώρησης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΓΓΠΣΣειράΘεώρησης)
            Me.columnΟμάδαΠαραστατικώνGUID = New Global.System.Data.DataColumn("ΟμάδαΠαραστατικώνGUID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΟμάδαΠαραστατικώνGUID)
            Me.columnΑΑΔΕΣκοπόςΔιακίνησης = New Global.System.Data.DataColumn("ΑΑΔΕΣκοπόςΔιακίνησης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΣκοπόςΔιακίνησης)
            Me.columnΑΑΔΕΚωδικόςΥποκαταστήματος = New Global.System.Data.DataColumn("ΑΑΔΕΚωδικόςΥποκαταστήματος", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΚωδικόςΥποκαταστήματος)
            Me.columnΑΑΔΕκωδικόςΕίδουςΠαραστατικού = New Global.System.Data.DataColumn("ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕκωδικόςΕίδουςΠαραστατικού)
            Me.columnΑΑΔΕΕνέργεια = New Global.System.Data.DataColumn("ΑΑΔΕΕνέργεια", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΕνέργεια)
            Me.columnΑΑΔΕΑυτοπαράδοση = New Global.System.Data.DataColumn("ΑΑΔΕΑυτοπαράδοση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΑυτοπαράδοση)
            Me.columnΜοντέλοΣύνδεσηςΓΛGUID = New Global.System.Data.DataColumn("ΜοντέλοΣύνδεσηςΓΛGUID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜοντέλοΣύνδεσηςΓΛGUID)
            Me.columnΑΑΔΕΑυτοτιμολόγιση = New Global.System.Data.DataColumn("ΑΑΔΕΑυτοτιμολόγιση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΑυτοτιμολόγιση)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnΚωδικός.MaxLength = 20
            Me.columnΠεριγραφή.MaxLength = 50
            Me.columnΕναλΠεριγραφή.MaxLength = 2147483647
            Me.columnΓΓΠΣΣειράΘεώρησης.MaxLength = 2147483647
            Me.columnΑΑΔΕΣκοπόςΔιακίνησης.MaxLength = 2147483647
            Me.columnΑΑΔΕΚωδικόςΥποκαταστήματος.MaxLength = 2147483647
            Me.columnΑΑΔΕκωδικόςΕίδουςΠαραστατικού.MaxLength = 2147483647
            Me.columnΑΑΔΕΕνέργεια.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΠαραστατικάΠαράμετροιRow() As ΠαραστατικάΠαράμετροιRow
            Return CType(Me.NewRow,ΠαραστατικάΠαράμετροιRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΠαραστατικάΠαράμετροιRow(builder)
        End Function
        
    End Class
    
End Class
