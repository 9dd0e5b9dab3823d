Option Strict Off
Option Explicit On

Partial Public Class ΑΑΔΕ_πινακεςDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΚρατήσειςDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΚρατήσειςRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The DataSet refers to this table by this name.
            Me.TableName = "Κρατήσεις"
            ' BeginInit and EndInit bracket the column and constraint setup so that it is applied
            ' as a single initialization.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' This needs a table that belongs to a DataSet, because table.DataSet is read here.
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the
            ' DataSet's values, so otherwise the table keeps following its DataSet.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string form rather than by reference.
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
            ' The base constructor restores the columns from the serialized data, so InitClass is
            ' not run. InitVars only rebinds the typed fields to those columns.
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
        Public ReadOnly Property ΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφή
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΠοσοστόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠοσοστό
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑΑΔΕΚωδικόςΚρατήσεωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΚωδικόςΚρατήσεων
            End Get
        End Property
        
        ''' <summary>
        ''' Browsable(False) hides Count from designer property grids.
        ''' </summary>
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ΚρατήσειςRow
            Get
                ' An index outside 0 to Count - 1 throws. A row that is not a ΚρατήσειςRow fails
                ' the cast.
                Return CType(Me.Rows(index),ΚρατήσειςRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddΚρατήσειςRow(ByVal row As ΚρατήσειςRow)
            ' The row must come from NewΚρατήσειςRow of this table, and its id must be set and
            ' unique. Otherwise Rows.Add throws.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddΚρατήσειςRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String, ByVal Ποσοστό As Single, ByVal ΑΑΔΕΚωδικόςΚρατήσεων As String) As ΚρατήσειςRow
            Dim rowΚρατήσειςRow As ΚρατήσειςRow = CType(Me.NewRow,ΚρατήσειςRow)
            ' The values must follow the column order set up in InitClass. A duplicate or empty id
            ' makes Rows.Add throw, and then no row is added.
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή, Ποσοστό, ΑΑΔΕΚωδικόςΚρατήσεων}
            rowΚρατήσειςRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΚρατήσειςRow)
            Return rowΚρατήσειςRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As Global.System.Guid) As ΚρατήσειςRow
            ' This returns Nothing when no row has the given id.
            Return CType(Me.Rows.Find(New Object() {id}),ΚρατήσειςRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base clone creates its instance through CreateInstance. InitVars then points the
            ' typed column fields at the clone's own columns, so the accessors stop referring to
            ' this table's columns.
            Dim cln As ΚρατήσειςDataTable = CType(MyBase.Clone,ΚρατήσειςDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Clone and other base operations use this to create an empty ΚρατήσειςDataTable with
            ' the same column layout.
            Return New ΚρατήσειςDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Columns are looked up by name, so these strings must match the names given in
            ' InitClass exactly.
            Me.columnid = MyBase.Columns("id")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnΠοσοστό = MyBase.Columns("Ποσοστό")
            Me.columnΑΑΔΕΚωδικόςΚρατήσεων = MyBase.Columns("ΑΑΔΕΚωδικόςΚρατήσεων")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Columns are added in the order id, Περιγραφή, Ποσοστό, ΑΑΔΕΚωδικόςΚρατήσεων. The
            ' ItemArray built in AddΚρατήσειςRow relies on this order.
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            ' Ποσοστό is stored as Single. Decimal percentages can therefore come back with small
            ' rounding differences, for example 20.1 is not exact.
            Me.columnΠοσοστό = New Global.System.Data.DataColumn("Ποσοστό", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠοσοστό)
            Me.columnΑΑΔΕΚωδικόςΚρατήσεων = New Global.System.Data.DataColumn("ΑΑΔΕΚωδικόςΚρατήσεων", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΚωδικόςΚρατήσεων)
            ' The final argument, true, makes id the primary key. Rows.Find in FindByid depends on
            ' this.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            ' A row without an id, or with an id already in the table, is rejected when it is
            ' added.
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            ' Values longer than 100 characters are rejected when they are set.
            Me.columnΠεριγραφή.MaxLength = 100
            ' 2147483647 is Int32.MaxValue, so this column has no practical length limit.
            Me.columnΑΑΔΕΚωδικόςΚρατήσεων.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΚρατήσειςRow() As ΚρατήσειςRow
            ' The new row is detached. It joins the table only when it is passed to
            ' AddΚρατήσειςRow.
            Return CType(Me.NewRow,ΚρατήσειςRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΚρατήσειςRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΚρατήσειςRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The base handler runs before the typed event, so subscribers see the row after the
            ' base processing.
            RaiseEvent ΚρατήσειςRowChanged(Me, New ΚρατήσειςRowChangeEvent(CType(e.Row,ΚρατήσειςRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' An exception thrown by a handler of this event stops the pending change.
            RaiseEvent ΚρατήσειςRowChanging(Me, New ΚρατήσειςRowChangeEvent(CType(e.Row,ΚρατήσειςRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΚρατήσειςRowDeleted(Me, New ΚρατήσειςRowChangeEvent(CType(e.Row,ΚρατήσειςRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΚρατήσειςRowDeleting(Me, New ΚρατήσειςRowChangeEvent(CType(e.Row,ΚρατήσειςRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveΚρατήσειςRow(ByVal row As ΚρατήσειςRow)
            ' Remove detaches the row at once instead of marking it Deleted, so no delete of this
            ' row is left pending for a later save.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ΑΑΔΕ_πινακεςDataSet = New ΑΑΔΕ_πινακεςDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The sequence accepts any number of XML Schema elements, followed by at least one
            ' diffgram element, and both are processed laxly.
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
            ' The fixed attribute values tie this complex type to the DataSet's namespace and to
            ' the table type name below.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' This string must stay equal to the class name if the class is renamed.
            attribute2.FixedValue = "ΚρατήσειςDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' If an identical schema is already registered under this target namespace, the type
            ' is returned without adding the schema again. Otherwise the schema is added at the
            ' end, so repeated calls register it only once.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is truncated before each schema is written so that one stream can be
                        ' reused for every candidate.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' The lengths are compared first so that the byte-by-byte pass runs only
                        ' for candidates of equal size.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' This stops at the first byte that differs or at the end of s1.
                            ' Reaching the end means every byte matched.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed on every path, including the early return inside the
                    ' loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This point is reached either when no schema was registered for the target namespace
            ' or when none of the registered schemas matched byte for byte.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΠαραστατικάΠαράμετροιRow
        Inherits Global.System.Data.DataRow
        
        Private tableΠαραστατικάΠαράμετροι As ΠαραστατικάΠαράμετροιDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The typed table is cached once, so every property below reads its columns through
            ' this reference.
            Me.tableΠαραστατικάΠαράμετροι = CType(Me.Table,ΠαραστατικάΠαράμετροιDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Global.System.Guid
            Get
                ' id has no DBNull guard. A null id surfaces as an InvalidCastException instead of
                ' a StrongTypingException.
                Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κωδικός() As String
            Get
                Try 
                    ' A DBNull value fails the cast and is rethrown as a StrongTypingException
                    ' that names the column. The original exception is kept as the inner
                    ' exception.
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕναλΠεριγραφή() As String
            Get
                Try 
                    ' ΕναλΠεριγραφή follows the same rule: a DBNull value throws a
                    ' StrongTypingException on read.
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕναλΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕναλΠεριγραφή' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕναλΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ανενεργό() As Boolean
            Get
                Try 
                    ' Ανενεργό has no default when it is empty. Reading a DBNull value throws
                    ' instead of returning False.
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑνενεργόColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ανενεργό' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑνενεργόColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Εκτύπωση() As Boolean
            Get
                Try 
                    ' Like Ανενεργό, an empty Εκτύπωση throws on read instead of returning False.
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εκτύπωση' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΓΓΠΣΣειράΘεώρησης() As String
            Get
                Try 
                    ' The message text is split across two string literals, but it reads as a
                    ' single column name.
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΓΓΠΣΣειράΘεώρησης' in table 'ΠαραστατικάΠαράμετροι' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΟμάδαΠαραστατικώνGUID() As Global.System.Guid
            Get
                Try 
                    ' An empty group reference throws on read instead of returning Guid.Empty.
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΟμάδαΠαραστατικώνGUID' in table 'ΠαραστατικάΠαράμετροι' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                ' The value is stored as given. Nothing in this setter checks that the group
                ' exists.
                Me(Me.tableΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΑΔΕΣκοπόςΔιακίνησης() As String
            Get
                Try 
                    ' A DBNull value here throws a StrongTypingException in the same way as the
                    ' other string columns.
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΣκοπόςΔιακίνησηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΣκοπόςΔιακίνησης' in table 'ΠαραστατικάΠαράμετροι' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΣκοπόςΔιακίνησηςColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
