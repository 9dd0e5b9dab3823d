Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSetΕπιταγές
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΧρήματαDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΧρήματαRow)
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ΧρήματαRow
            Get
                Return CType(Me.Rows(index),ΧρήματαRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddΧρήματαRow(ByVal row As ΧρήματαRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddΧρήματαRow(ByVal id As System.Guid, ByVal ΣτοιχείαΕκδότη As String, ByVal ΗμερομηνίαΕκδοσης As Date, ByVal ΗμερομηνίαΛήξης As Date, ByVal Αριθμός As String, ByVal Αξία As Single, ByVal parentΕκδότεςRowByΣυναλλασσόμενοιΜεΚατηγορίες_Χρήματα As ΕκδότεςRow, ByVal parentΧρήματαΚαταστάσειςRowByΧρήματαΚαταστάσεις_Χρήματα As ΧρήματαΚαταστάσειςRow, ByVal parentΧρήματαΕίδηRowByΧρήματαΕίδη_Χρήματα As ΧρήματαΕίδηRow, ByVal parentΤράπεζεςRowByΤράπεζες_Χρήματα As ΤράπεζεςRow, ByVal ΤίποταΕίσπραξηΠληρωμή As Integer, ByVal ΔικήΜας As Boolean, ByVal Εξοφλημένο As Boolean, ByVal Ακυρωμένο As Boolean, ByVal ψηφιοποιημένοΑρχείο As String) As ΧρήματαRow
            Dim rowΧρήματαRow As ΧρήματαRow = CType(Me.NewRow,ΧρήματαRow)
            Dim columnValuesArray() As Object = New Object() {id, ΣτοιχείαΕκδότη, ΗμερομηνίαΕκδοσης, ΗμερομηνίαΛήξης, Αριθμός, Αξία, Nothing, Nothing, Nothing, Nothing, ΤίποταΕίσπραξηΠληρωμή, ΔικήΜας, Εξοφλημένο, Ακυρωμένο, ψηφιοποιημένοΑρχείο}
            If (Not (parentΕκδότεςRowByΣυναλλασσόμενοιΜεΚατηγορίες_Χρήματα) Is Nothing) Then
                columnValuesArray(6) = parentΕκδότεςRowByΣυναλλασσόμενοιΜεΚατηγορίες_Χρήματα(0)
            End If
            If (Not (parentΧρήματαΚαταστάσειςRowByΧρήματαΚαταστάσεις_Χρήματα) Is Nothing) Then
                columnValuesArray(7) = parentΧρήματαΚαταστάσειςRowByΧρήματαΚαταστάσεις_Χρήματα(0)
            End If
            If (Not (parentΧρήματαΕίδηRowByΧρήματαΕίδη_Χρήματα) Is Nothing) Then
                columnValuesArray(8) = parentΧρήματαΕίδηRowByΧρήματαΕίδη_Χρήματα(0)
            End If
            If (Not (parentΤράπεζεςRowByΤράπεζες_Χρήματα) Is Nothing) Then
                columnValuesArray(9) = parentΤράπεζεςRowByΤράπεζες_Χρήματα(0)
            End If
            rowΧρήματαRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΧρήματαRow)
            Return rowΧρήματαRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As System.Guid) As ΧρήματαRow
            Return CType(Me.Rows.Find(New Object() {id}),ΧρήματαRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΧρήματαDataTable = CType(MyBase.Clone,ΧρήματαDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΧρήματαDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΣτοιχείαΕκδότη = MyBase.Columns("ΣτοιχείαΕκδότη")
            Me.columnΗμερομηνίαΕκδοσης = MyBase.Columns("ΗμερομηνίαΕκδοσης")
            Me.columnΗμερομηνίαΛήξης = MyBase.Columns("ΗμερομηνίαΛήξης")
            Me.columnΑριθμός = MyBase.Columns("Αριθμός")
            Me.columnΑξία = MyBase.Columns("Αξία")
            Me.columnΕκδότηςGUID = MyBase.Columns("ΕκδότηςGUID")
            Me.columnΚατάστασηGUID = MyBase.Columns("ΚατάστασηGUID")
            Me.columnΧρήματαΕίδοςGUID = MyBase.Columns("ΧρήματαΕίδοςGUID")
            Me.columnΤράπεζαςGUID = MyBase.Columns("ΤράπεζαςGUID")
            Me.columnΤίποταΕίσπραξηΠληρωμή = MyBase.Columns("ΤίποταΕίσπραξηΠληρωμή")
            Me.columnΔικήΜας = MyBase.Columns("ΔικήΜας")
            Me.columnΕξοφλημένο = MyBase.Columns("Εξοφλημένο")
            Me.columnΑκυρωμένο = MyBase.Columns("Ακυρωμένο")
            Me.columnψηφιοποιημένοΑρχείο = MyBase.Columns("ψηφιοποιημένοΑρχείο")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΣτοιχείαΕκδότη = New Global.System.Data.DataColumn("ΣτοιχείαΕκδότη", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣτοιχείαΕκδότη)
            Me.columnΗμερομηνίαΕκδοσης = New Global.System.Data.DataColumn("ΗμερομηνίαΕκδοσης", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΕκδοσης)
            Me.columnΗμερομηνίαΛήξης = New Global.System.Data.DataColumn("ΗμερομηνίαΛήξης", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΛήξης)
            Me.columnΑριθμός = New Global.System.Data.DataColumn("Αριθμός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός)
            Me.columnΑξία = New Global.System.Data.DataColumn("Αξία", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξία)
            Me.columnΕκδότηςGUID = New Global.System.Data.DataColumn("ΕκδότηςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκδότηςGUID)
            Me.columnΚατάστασηGUID = New Global.System.Data.DataColumn("ΚατάστασηGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚατάστασηGUID)
            Me.columnΧρήματαΕίδοςGUID = New Global.System.Data.DataColumn("ΧρήματαΕίδοςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήματαΕίδοςGUID)
            Me.columnΤράπεζαςGUID = New Global.System.Data.DataColumn("ΤράπεζαςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤράπεζαςGUID)
            Me.columnΤίποταΕίσπραξηΠληρωμή = New Global.System.Data.DataColumn("ΤίποταΕίσπραξηΠληρωμή", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤίποταΕίσπραξηΠληρωμή)
            Me.columnΔικήΜας = New Global.System.Data.DataColumn("ΔικήΜας", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔικήΜας)
            Me.columnΕξοφλημένο = New Global.System.Data.DataColumn("Εξοφλημένο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕξοφλημένο)
            Me.columnΑκυρωμένο = New Global.System.Data.DataColumn("Ακυρωμένο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑκυρωμένο)
            Me.columnψηφιοποιημένοΑρχείο = New Global.System.Data.DataColumn("ψηφιοποιημένοΑρχείο", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnψηφιοποιημένοΑρχείο)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnΣτοιχείαΕκδότη.MaxLength = 2147483647
            Me.columnΑριθμός.MaxLength = 50
            Me.columnψηφιοποιημένοΑρχείο.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΧρήματαRow() As ΧρήματαRow
            Return CType(Me.NewRow,ΧρήματαRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΧρήματαRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΧρήματαRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ΧρήματαRowChangedEvent) Is Nothing) Then
                RaiseEvent ΧρήματαRowChanged(Me, New ΧρήματαRowChangeEvent(CType(e.Row,ΧρήματαRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ΧρήματαRowChangingEvent) Is Nothing) Then
                RaiseEvent ΧρήματαRowChanging(Me, New ΧρήματαRowChangeEvent(CType(e.Row,ΧρήματαRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ΧρήματαRowDeletedEvent) Is Nothing) Then
                RaiseEvent ΧρήματαRowDeleted(Me, New ΧρήματαRowChangeEvent(CType(e.Row,ΧρήματαRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ΧρήματαRowDeletingEvent) Is Nothing) Then
                RaiseEvent ΧρήματαRowDeleting(Me, New ΧρήματαRowChangeEvent(CType(e.Row,ΧρήματαRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveΧρήματαRow(ByVal row As ΧρήματαRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As evteno2DataSetΕπιταγές = New evteno2DataSetΕπιταγές()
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
            attribute2.FixedValue = "ΧρήματαDataTable"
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
    Partial Public Class ΕκδότεςDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΕκδότεςRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnΚωδικός As Global.System.Data.DataColumn
        
        Private columnΑΦΜ As Global.System.Data.DataColumn
        
        Private columnΕπωνυμία As Global.System.Data.DataColumn
        
        Private columnΣυναλΚατηγορία As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Εκδότες"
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
        Public ReadOnly Property ΑΦΜColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΦΜ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΕπωνυμίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπωνυμία
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣυναλΚατηγορίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλΚατηγορία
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ΕκδότεςRow
            Get
                Return CType(Me.Rows(index),ΕκδότεςRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΕκδότεςRowChanging As ΕκδότεςRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΕκδότεςRowChanged As ΕκδότεςRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΕκδότεςRowDeleting As ΕκδότεςRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΕκδότεςRowDeleted As ΕκδότεςRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddΕκδότεςRow(ByVal row As ΕκδότεςRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddΕκδότεςRow(ByVal id As System.Guid, ByVal Κωδικός As String, ByVal ΑΦΜ As String, ByVal Επωνυμία As String, ByVal ΣυναλΚατηγορία As String) As ΕκδότεςRow
            Dim rowΕκδότεςRow As ΕκδότεςRow = CType(Me.NewRow,ΕκδότεςRow)
            Dim columnValuesArray() As Object = New Object() {id, Κωδικός, ΑΦΜ, Επωνυμία, ΣυναλΚατηγορία}
            rowΕκδότεςRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΕκδότεςRow)
            Return rowΕκδότεςRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As System.Guid) As ΕκδότεςRow
            Return CType(Me.Rows.Find(New Object() {id}),ΕκδότεςRow)
        End Function
        
    End Class
    
End Class
