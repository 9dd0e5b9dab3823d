Partial Public Class Evteno2DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΕίδηΚίνησηDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΕίδηΚίνησηRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddΕίδηΚίνησηRow(ByVal ΠαραστατικούGUID As System.Guid, ByVal ΕίδουςGUID As System.Guid, ByVal ΚωδικόςΕίδους As String, ByVal ΠεριγραφήΕίδους As String, ByVal ΗμερομηνίαΠαραστατικού As Date, ByVal ΚωδικόςΠαραστατικού As String, ByVal Περιγραφή As String, ByVal Παραστατικό As String, ByVal Αριθμός As Long, ByVal Επωνυμία As String, ByVal ΕπιρεάζειΚτήσεις As Boolean, ByVal Παραλήπτης As String, ByVal Παρτίδα As String, ByVal ΛήξηΠαρτίδας As Date, ByVal Τιμή As Decimal, ByVal ΓραμμήςΠοσότητα As Decimal, ByVal ΓραμμήςΑξία As Decimal, ByVal ΑΦΜ As String, ByVal ΑΦΜΠαραλήπτη As String, ByVal ΧρέωσηΠοσότητα As Decimal, ByVal ΠίστωσηΠοσότητα As Decimal, ByVal id As System.Guid, ByVal ΠοοδευτικόΥπόλοιπο As Decimal) As ΕίδηΚίνησηRow
            Dim rowΕίδηΚίνησηRow As ΕίδηΚίνησηRow = CType(Me.NewRow,ΕίδηΚίνησηRow)
            Dim columnValuesArray() As Object = New Object() {ΠαραστατικούGUID, ΕίδουςGUID, ΚωδικόςΕίδους, ΠεριγραφήΕίδους, ΗμερομηνίαΠαραστατικού, ΚωδικόςΠαραστατικού, Περιγραφή, Παραστατικό, Αριθμός, Επωνυμία, ΕπιρεάζειΚτήσεις, Παραλήπτης, Παρτίδα, ΛήξηΠαρτίδας, Τιμή, ΓραμμήςΠοσότητα, ΓραμμήςΑξία, ΑΦΜ, ΑΦΜΠαραλήπτη, ΧρέωσηΠοσότητα, ΠίστωσηΠοσότητα, id, ΠοοδευτικόΥπόλοιπο}
            rowΕίδηΚίνησηRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΕίδηΚίνησηRow)
            Return rowΕίδηΚίνησηRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As System.Guid) As ΕίδηΚίνησηRow
            Return CType(Me.Rows.Find(New Object() {id}),ΕίδηΚίνησηRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΕίδηΚίνησηDataTable = CType(MyBase.Clone,ΕίδηΚίνησηDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΕίδηΚίνησηDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnΠαραστατικούGUID = MyBase.Columns("ΠαραστατικούGUID")
            Me.columnΕίδουςGUID = MyBase.Columns("ΕίδουςGUID")
            Me.columnΚωδικόςΕίδους = MyBase.Columns("ΚωδικόςΕίδους")
            Me.columnΠεριγραφήΕίδους = MyBase.Columns("ΠεριγραφήΕίδους")
            Me.columnΗμερομηνίαΠαραστατικού = MyBase.Columns("ΗμερομηνίαΠαραστατικού")
            Me.columnΚωδικόςΠαραστατικού = MyBase.Columns("ΚωδικόςΠαραστατικού")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnΠαραστατικό = MyBase.Columns("Παραστατικό")
            Me.columnΑριθμός = MyBase.Columns("Αριθμός")
            Me.columnΕπωνυμία = MyBase.Columns("Επωνυμία")
            Me.columnΕπιρεάζειΚτήσεις = MyBase.Columns("ΕπιρεάζειΚτήσεις")
            Me.columnΠαραλήπτης = MyBase.Columns("Παραλήπτης")
            Me.columnΠαρτίδα = MyBase.Columns("Παρτίδα")
            Me.columnΛήξηΠαρτίδας = MyBase.Columns("ΛήξηΠαρτίδας")
            Me.columnΤιμή = MyBase.Columns("Τιμή")
            Me.columnΓραμμήςΠοσότητα = MyBase.Columns("ΓραμμήςΠοσότητα")
            Me.columnΓραμμήςΑξία = MyBase.Columns("ΓραμμήςΑξία")
            Me.columnΑΦΜ = MyBase.Columns("ΑΦΜ")
            Me.columnΑΦΜΠαραλήπτη = MyBase.Columns("ΑΦΜΠαραλήπτη")
            Me.columnΧρέωσηΠοσότητα = MyBase.Columns("ΧρέωσηΠοσότητα")
            Me.columnΠίστωσηΠοσότητα = MyBase.Columns("ΠίστωσηΠοσότητα")
            Me.columnid = MyBase.Columns("id")
            Me.columnΠοοδευτικόΥπόλοιπο = MyBase.Columns("ΠοοδευτικόΥπόλοιπο")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnΠαραστατικούGUID = New Global.System.Data.DataColumn("ΠαραστατικούGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικούGUID)
            Me.columnΕίδουςGUID = New Global.System.Data.DataColumn("ΕίδουςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕίδουςGUID)
            Me.columnΚωδικόςΕίδους = New Global.System.Data.DataColumn("ΚωδικόςΕίδους", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςΕίδους)
            Me.columnΠεριγραφήΕίδους = New Global.System.Data.DataColumn("ΠεριγραφήΕίδους", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφήΕίδους)
            Me.columnΗμερομηνίαΠαραστατικού = New Global.System.Data.DataColumn("ΗμερομηνίαΠαραστατικού", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΠαραστατικού)
            Me.columnΚωδικόςΠαραστατικού = New Global.System.Data.DataColumn("ΚωδικόςΠαραστατικού", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςΠαραστατικού)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.columnΠαραστατικό = New Global.System.Data.DataColumn("Παραστατικό", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικό)
            Me.columnΑριθμός = New Global.System.Data.DataColumn("Αριθμός", GetType(Global.System.Int64), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός)
            Me.columnΕπωνυμία = New Global.System.Data.DataColumn("Επωνυμία", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπωνυμία)
            Me.columnΕπιρεάζειΚτήσεις = New Global.System.Data.DataColumn("ΕπιρεάζειΚτήσεις", GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπιρεάζειΚτήσεις)
            Me.columnΠαραλήπτης = New Global.System.Data.DataColumn("Παραλήπτης", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραλήπτης)
            Me.columnΠαρτίδα = New Global.System.Data.DataColumn("Παρτίδα", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαρτίδα)
            Me.columnΛήξηΠαρτίδας = New Global.System.Data.DataColumn("ΛήξηΠαρτίδας", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΛήξηΠαρτίδας)
            Me.columnΤιμή = New Global.System.Data.DataColumn("Τιμή", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤιμή)
            Me.columnΓραμμήςΠοσότητα = New Global.System.Data.DataColumn("ΓραμμήςΠοσότητα", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΓραμμήςΠοσότητα)
            Me.columnΓραμμήςΑξία = New Global.System.Data.DataColumn("ΓραμμήςΑξία", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΓραμμήςΑξία)
            Me.columnΑΦΜ = New Global.System.Data.DataColumn("ΑΦΜ", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΦΜ)
            Me.columnΑΦΜΠαραλήπτη = New Global.System.Data.DataColumn("ΑΦΜΠαραλήπτη", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΦΜΠαραλήπτη)
            Me.columnΧρέωσηΠοσότητα = New Global.System.Data.DataColumn("ΧρέωσηΠοσότητα", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρέωσηΠοσότητα)
            Me.columnΠίστωσηΠοσότητα = New Global.System.Data.DataColumn("ΠίστωσηΠοσότητα", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠίστωσηΠοσότητα)
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠοοδευτικόΥπόλοιπο = New Global.System.Data.DataColumn("ΠοοδευτικόΥπόλοιπο", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠοοδευτικόΥπόλοιπο)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnΚωδικόςΕίδους.MaxLength = 20
            Me.columnΠεριγραφήΕίδους.MaxLength = 2147483647
            Me.columnΚωδικόςΠαραστατικού.MaxLength = 20
            Me.columnΠεριγραφή.MaxLength = 50
            Me.columnΠαραστατικό.MaxLength = 20
            Me.columnΑριθμός.AllowDBNull = false
            Me.columnΑριθμός.ReadOnly = true
            Me.columnΕπωνυμία.MaxLength = 50
            Me.columnΠαραλήπτης.ReadOnly = true
            Me.columnΠαραλήπτης.MaxLength = 50
            Me.columnΠαρτίδα.MaxLength = 100
            Me.columnΤιμή.ReadOnly = true
            Me.columnΓραμμήςΠοσότητα.AllowDBNull = false
            Me.columnΓραμμήςΠοσότητα.ReadOnly = true
            Me.columnΓραμμήςΑξία.AllowDBNull = false
            Me.columnΓραμμήςΑξία.ReadOnly = true
            Me.columnΑΦΜ.MaxLength = 50
            Me.columnΑΦΜΠαραλήπτη.MaxLength = 50
            Me.columnΧρέωσηΠοσότητα.ReadOnly = true
            Me.columnΠίστωσηΠοσότητα.ReadOnly = true
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΕίδηΚίνησηRow() As ΕίδηΚίνησηRow
            Return CType(Me.NewRow,ΕίδηΚίνησηRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΕίδηΚίνησηRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΕίδηΚίνησηRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ΕίδηΚίνησηRowChangedEvent) Is Nothing) Then
                RaiseEvent ΕίδηΚίνησηRowChanged(Me, New ΕίδηΚίνησηRowChangeEvent(CType(e.Row,ΕίδηΚίνησηRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ΕίδηΚίνησηRowChangingEvent) Is Nothing) Then
                RaiseEvent ΕίδηΚίνησηRowChanging(Me, New ΕίδηΚίνησηRowChangeEvent(CType(e.Row,ΕίδηΚίνησηRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ΕίδηΚίνησηRowDeletedEvent) Is Nothing) Then
                RaiseEvent ΕίδηΚίνησηRowDeleted(Me, New ΕίδηΚίνησηRowChangeEvent(CType(e.Row,ΕίδηΚίνησηRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ΕίδηΚίνησηRowDeletingEvent) Is Nothing) Then
                RaiseEvent ΕίδηΚίνησηRowDeleting(Me, New ΕίδηΚίνησηRowChangeEvent(CType(e.Row,ΕίδηΚίνησηRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveΕίδηΚίνησηRow(ByVal row As ΕίδηΚίνησηRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Evteno2DataSet = New Evteno2DataSet()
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
            attribute2.FixedValue = "ΕίδηΚίνησηDataTable"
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
    Partial Public Class ΕίδηΠρομηθευτέςDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΕίδηΠρομηθευτέςRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnΚωδικοποίσήΤου As Global.System.Data.DataColumn
        
        Private columnΠρομηθευτήςGUID As Global.System.Data.DataColumn
        
        Private columnΒασικός As Global.System.Data.DataColumn
        
        Private columnidΕίδους As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ΕίδηΠρομηθευτές"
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
        Public ReadOnly Property ΚωδικοποίσήΤουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικοποίσήΤου
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΠρομηθευτήςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠρομηθευτήςGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΒασικόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΒασικός
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property idΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidΕίδους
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ΕίδηΠρομηθευτέςRow
            Get
                Return CType(Me.Rows(index),ΕίδηΠρομηθευτέςRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΕίδηΠρομηθευτέςRowChanging As ΕίδηΠρομηθευτέςRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΕίδηΠρομηθευτέςRowChanged As ΕίδηΠρομηθευτέςRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΕίδηΠρομηθευτέςRowDeleting As ΕίδηΠρομηθευτέςRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΕίδηΠρομηθευτέςRowDeleted As ΕίδηΠρομηθευτέςRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddΕίδηΠρομηθευτέςRow(ByVal row As ΕίδηΠρομηθευτέςRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddΕίδηΠρομηθευτέςRow(ByVal id As System.Guid, ByVal ΚωδικοποίσήΤου As String, ByVal ΠρομηθευτήςGUID As System.Guid, ByVal Βασικός As Boolean, ByVal idΕίδους As System.Guid) As ΕίδηΠρομηθευτέςRow
            Dim rowΕίδηΠρομηθευτέςRow As ΕίδηΠρομηθευτέςRow = CType(Me.NewRow,ΕίδηΠρομηθευτέςRow)
            Dim columnValuesArray() As Object = New Object() {id, ΚωδικοποίσήΤου, ΠρομηθευτήςGUID, Βασικός, idΕίδους}
            rowΕίδηΠρομηθευτέςRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΕίδηΠρομηθευτέςRow)
            Return rowΕίδηΠρομηθευτέςRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As System.Guid) As ΕίδηΠρομηθευτέςRow
            Return CType(Me.Rows.Find(New Object() {id}),ΕίδηΠρομηθευτέςRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΕίδηΠρομηθευτέςDataTable = CType(MyBase.Clone,ΕίδηΠρομηθευτέςDataTable)
            cln.InitVars
            Return cln
        End Function
        
    End Class
    
End Class
