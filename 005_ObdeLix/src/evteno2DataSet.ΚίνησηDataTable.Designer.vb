Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΚίνησηDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΚίνησηRow)
        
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
        Public ReadOnly Property ΣυναλλασσόμενοςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασσόμενοςGUID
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
        Public ReadOnly Property Ημερομηνία_ΠαραστατικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία_Παραστατικού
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
        Public ReadOnly Property Περιγραφή_κίνησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφή_κίνησης
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΧρέωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρέωση
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΠίστωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠίστωση
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Προοδευτικό_υπόλοιποColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠροοδευτικό_υπόλοιπο
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑιτιολογίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑιτιολογία
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΔιεύθυνσηΠαράδοσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιεύθυνσηΠαράδοσης
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ΚίνησηRow
            Get
                Return CType(Me.Rows(index),ΚίνησηRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΚίνησηRowChanging As ΚίνησηRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΚίνησηRowChanged As ΚίνησηRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΚίνησηRowDeleting As ΚίνησηRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΚίνησηRowDeleted As ΚίνησηRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddΚίνησηRow(ByVal row As ΚίνησηRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddΚίνησηRow( _
                    ByVal id As System.Guid,  _
                    ByVal ΣυναλλασσόμενοςGUID As System.Guid,  _
                    ByVal Αριθμός As Long,  _
                    ByVal Ημερομηνία_Παραστατικού As Date,  _
                    ByVal Παραστατικό As String,  _
                    ByVal Περιγραφή_κίνησης As String,  _
                    ByVal Χρέωση As Decimal,  _
                    ByVal Πίστωση As Decimal,  _
                    ByVal Προοδευτικό_υπόλοιπο As Decimal,  _
                    ByVal Αιτιολογία As String,  _
                    ByVal ΔιεύθυνσηΠαράδοσης As String,  _
                    ByVal AA As Integer) As ΚίνησηRow
            Dim rowΚίνησηRow As ΚίνησηRow = CType(Me.NewRow,ΚίνησηRow)
            Dim columnValuesArray() As Object = New Object() {id, ΣυναλλασσόμενοςGUID, Αριθμός, Ημερομηνία_Παραστατικού, Παραστατικό, Περιγραφή_κίνησης, Χρέωση, Πίστωση, Προοδευτικό_υπόλοιπο, Αιτιολογία, ΔιεύθυνσηΠαράδοσης, AA}
            rowΚίνησηRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΚίνησηRow)
            Return rowΚίνησηRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As System.Guid) As ΚίνησηRow
            Return CType(Me.Rows.Find(New Object() {id}),ΚίνησηRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΚίνησηDataTable = CType(MyBase.Clone,ΚίνησηDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΚίνησηDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΣυναλλασσόμενοςGUID = MyBase.Columns("ΣυναλλασσόμενοςGUID")
            Me.columnΑριθμός = MyBase.Columns("Αριθμός")
            Me.columnΗμερομηνία_Παραστατικού = MyBase.Columns("Ημερομηνία Παραστατικού")
            Me.columnΠαραστατικό = MyBase.Columns("Παραστατικό")
            Me.columnΠεριγραφή_κίνησης = MyBase.Columns("Περιγραφή κίνησης")
            Me.columnΧρέωση = MyBase.Columns("Χρέωση")
            Me.columnΠίστωση = MyBase.Columns("Πίστωση")
            Me.columnΠροοδευτικό_υπόλοιπο = MyBase.Columns("Προοδευτικό υπόλοιπο")
            Me.columnΑιτιολογία = MyBase.Columns("Αιτιολογία")
            Me.columnΔιεύθυνσηΠαράδοσης = MyBase.Columns("ΔιεύθυνσηΠαράδοσης")
            Me.columnAA = MyBase.Columns("AA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΣυναλλασσόμενοςGUID = New Global.System.Data.DataColumn("ΣυναλλασσόμενοςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασσόμενοςGUID)
            Me.columnΑριθμός = New Global.System.Data.DataColumn("Αριθμός", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός)
            Me.columnΗμερομηνία_Παραστατικού = New Global.System.Data.DataColumn("Ημερομηνία Παραστατικού", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία_Παραστατικού)
            Me.columnΠαραστατικό = New Global.System.Data.DataColumn("Παραστατικό", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικό)
            Me.columnΠεριγραφή_κίνησης = New Global.System.Data.DataColumn("Περιγραφή κίνησης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή_κίνησης)
            Me.columnΧρέωση = New Global.System.Data.DataColumn("Χρέωση", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρέωση)
            Me.columnΠίστωση = New Global.System.Data.DataColumn("Πίστωση", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠίστωση)
            Me.columnΠροοδευτικό_υπόλοιπο = New Global.System.Data.DataColumn("Προοδευτικό υπόλοιπο", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠροοδευτικό_υπόλοιπο)
            Me.columnΑιτιολογία = New Global.System.Data.DataColumn("Αιτιολογία", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑιτιολογία)
            Me.columnΔιεύθυνσηΠαράδοσης = New Global.System.Data.DataColumn("ΔιεύθυνσηΠαράδοσης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔιεύθυνσηΠαράδοσης)
            Me.columnAA = New Global.System.Data.DataColumn("AA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAA)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnΠαραστατικό.MaxLength = 20
            Me.columnΠεριγραφή_κίνησης.MaxLength = 50
            Me.columnΠροοδευτικό_υπόλοιπο.AllowDBNull = false
            Me.columnΑιτιολογία.MaxLength = 2147483647
            Me.columnΔιεύθυνσηΠαράδοσης.MaxLength = 2147483647
            Me.columnAA.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΚίνησηRow() As ΚίνησηRow
            Return CType(Me.NewRow,ΚίνησηRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΚίνησηRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΚίνησηRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ΚίνησηRowChangedEvent) Is Nothing) Then
                RaiseEvent ΚίνησηRowChanged(Me, New ΚίνησηRowChangeEvent(CType(e.Row,ΚίνησηRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ΚίνησηRowChangingEvent) Is Nothing) Then
                RaiseEvent ΚίνησηRowChanging(Me, New ΚίνησηRowChangeEvent(CType(e.Row,ΚίνησηRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ΚίνησηRowDeletedEvent) Is Nothing) Then
                RaiseEvent ΚίνησηRowDeleted(Me, New ΚίνησηRowChangeEvent(CType(e.Row,ΚίνησηRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ΚίνησηRowDeletingEvent) Is Nothing) Then
                RaiseEvent ΚίνησηRowDeleting(Me, New ΚίνησηRowChangeEvent(CType(e.Row,ΚίνησηRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveΚίνησηRow(ByVal row As ΚίνησηRow)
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
            attribute2.FixedValue = "ΚίνησηDataTable"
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
    Partial Public Class ΣυναλλασσόμενοιQueriesDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΣυναλλασσόμενοιQueriesRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnΠόλη As Global.System.Data.DataColumn
        
        Private columnΚατηγορίαΦΠΑGUID As Global.System.Data.DataColumn
        
        Private columnΑΦΜ As Global.System.Data.DataColumn
        
        Private columnΤΚ As Global.System.Data.DataColumn
        
        Private columnΚωδικός As Global.System.Data.DataColumn
        
        Private columnΑνενεργός As Global.System.Data.DataColumn
        
        Private columnΔΟΥGUID As Global.System.Data.DataColumn
        
        Private columnΕπωνυμία As Global.System.Data.DataColumn
        
        Private columnΚατηγορίαGUID As Global.System.Data.DataColumn
        
        Private columnWebSite As Global.System.Data.DataColumn
        
        Private columnΤηλέφωνα As Global.System.Data.DataColumn
        
        Private columnΤηλέφωνο As Global.System.Data.DataColumn
        
        Private columnΕναλΚωδικός As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnΔιεύθυνση As Global.System.Data.DataColumn
        
        Private columnΣχόλια As Global.System.Data.DataColumn
        
        Private columnΤρόποςΠληρωμήςGUID As Global.System.Data.DataColumn
        
        Private columnΕπάγγελμα As Global.System.Data.DataColumn
        
        Private columnΔΟΥ As Global.System.Data.DataColumn
        
        Private columnΥπόλοιπο As Global.System.Data.DataColumn
        
        Private columnΠωλητήςID As Global.System.Data.DataColumn
        
        Private columnΠοσοστό As Global.System.Data.DataColumn
        
        Private columnΛογαριασμόςΓενΛογΩςΠελάτης As Global.System.Data.DataColumn
        
        Private columnΛογαριασμόςΓενΛογΩςΠρομηθευτής As Global.System.Data.DataColumn
        
        Private columnΗμερομηνίαΜεταβολής As Global.System.Data.DataColumn
        
        Private columnΤιμοκατάλογοςΠωλGUID As Global.System.Data.DataColumn
        
        Private columnΤιμοκατάλογοςΑγοGUID As Global.System.Data.DataColumn
        
        Private columnΕξαιρείταιΚΕΠΥΟ As Global.System.Data.DataColumn
        
        Private columnΚινητόΤηλ As Global.System.Data.DataColumn
        
        Private columnΟμάδα1 As Global.System.Data.DataColumn
        
        Private columnΝομός As Global.System.Data.DataColumn
        
        Private columnemail As Global.System.Data.DataColumn
        
        Private columnΕιδικόςΤιμοκατάλογος As Global.System.Data.DataColumn
        
        Private columnΟριοΠίστωσης As Global.System.Data.DataColumn
        
        Private columnΕλεγχοςΠλαφόν As Global.System.Data.DataColumn
        
        Private columnΣτοιχείαΤραπεζών As Global.System.Data.DataColumn
        
        Private columnΑριθμός1 As Global.System.Data.DataColumn
        
        Private columnΑριθμός2 As Global.System.Data.DataColumn
        
        Private columnΑριθμός3 As Global.System.Data.DataColumn
        
        Private columnΑριθμός4 As Global.System.Data.DataColumn
        
        Private columnΑριθμός5 As Global.System.Data.DataColumn
        
        Private columnΚείμενο1 As Global.System.Data.DataColumn
        
        Private columnΚείμενο2 As Global.System.Data.DataColumn
        
        Private columnΚείμενο3 As Global.System.Data.DataColumn
        
        Private columnΚείμενο4 As Global.System.Data.DataColumn
        
        Private columnΚείμενο5 As Global.System.Data.DataColumn
        
        Private columnΠίνακας1 As Global.System.Data.DataColumn
        
        Private columnΠίνακας2 As Global.System.Data.DataColumn
        
        Private columnΠίνακας3 As Global.System.Data.DataColumn
        
        Private columnΠίνακας4 As Global.System.Data.DataColumn
        
        Private columnΠίνακας5 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία1 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία2 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία3 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία4 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία5 As Global.System.Data.DataColumn
        
        Private columnΑριθμός6 As Global.System.Data.DataColumn
        
        Private columnΑριθμός7 As Global.System.Data.DataColumn
        
        Private columnΑριθμός8 As Global.System.Data.DataColumn
        
        Private columnΑριθμός9 As Global.System.Data.DataColumn
        
        Private columnΑριθμός10 As Global.System.Data.DataColumn
        
        Private columnΚείμενο6 As Global.System.Data.DataColumn
        
        Private columnΚείμενο7 As Global.System.Data.DataColumn
        
        Private columnΚείμενο8 As Global.System.Data.DataColumn
        
        Private columnΚείμενο9 As Global.System.Data.DataColumn
        
        Private columnΚείμενο10 As Global.System.Data.DataColumn
        
        Private columnΠίνακας6 As Global.System.Data.DataColumn
        
        Private columnΠίνακας7 As Global.System.Data.DataColumn
        
        Private columnΠίνακας8 As Global.System.Data.DataColumn
        
        Private columnΠίνακας9 As Global.System.Data.DataColumn
        
        Private columnΠίνακας10 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία6 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία7 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία8 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία9 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία10 As Global.System.Data.DataColumn
        
        Private columnΚεντρικόGUID As Global.System.Data.DataColumn
        
        Private columnΗμερομηνίαΑνοίγματος As Global.System.Data.DataColumn
        
        Private columnΓΓΠΣΑριθμόςΦοροκάρτας As Global.System.Data.DataColumn
        
        Private columnΚλειδίΕπικοινωνίαςGUID As Global.System.Data.DataColumn
        
        Private columnΧώρα As Global.System.Data.DataColumn
        
        Private columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις As Global.System.Data.DataColumn
        
        Private columnΣυναλλΟμάδαGUID As Global.System.Data.DataColumn
        
        Private columnΣυναλλΚατηγορίαGUID As Global.System.Data.DataColumn
        
        Private columnΣυναλλΥποκατηγορίαGUID As Global.System.Data.DataColumn
        
        Private columnLastUpdate As Global.System.Data.DataColumn
        
        Private columnΑριθμός11 As Global.System.Data.DataColumn
        
        Private columnΑριθμός12 As Global.System.Data.DataColumn
        
        Private columnΑριθμός13 As Global.System.Data.DataColumn
        
        Private columnΑριθμός14 As Global.System.Data.DataColumn
        
        Private columnΑριθμός15 As Global.System.Data.DataColumn
        
        Private columnΑριθμός16 As Global.System.Data.DataColumn
        
        Private columnΑριθμός17 As Global.System.Data.DataColumn
        
        Private columnΑριθμός18 As Global.System.Data.DataColumn
        
        Private columnΑριθμός19 As Global.System.Data.DataColumn
        
        Private columnΕχειΚάρταΜέλους As Global.System.Data.DataColumn
        
        Private columnΚωδικόςSearchAny As Global.System.Data.DataColumn
        
        Private columnΕπωνυμίαSearchAny As Global.System.Data.DataColumn
        
        Private columnΜόνοΓιαΔιακίνησηΕιδών As Global.System.Data.DataColumn
        
        Private columnΜόνοΤαΕίδηΤουΤιμοκαταλόγου As Global.System.Data.DataColumn
        
        Private columnΥπεύθυνος As Global.System.Data.DataColumn
        
        Private columnΕίδηΦασόνΕπικGUID As Global.System.Data.DataColumn
        
        Private columnΛογιστικήΟμάδαGUID As Global.System.Data.DataColumn
        
        Private columnΊδιώτης As Global.System.Data.DataColumn
        
        Private columnΌριοΠόντων As Global.System.Data.DataColumn
        
    End Class
    
End Class
