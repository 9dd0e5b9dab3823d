Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSetΕπιταγές
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΧρήματαΕίδηDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΧρήματαΕίδηRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnΠεριγραφή As Global.System.Data.DataColumn
        
        Private columnΛογαριασμόςΧρέωσης As Global.System.Data.DataColumn
        
        Private columnΛογαριασμόςΠίστωσης As Global.System.Data.DataColumn
        
        Private columnΕιδώνΛογιστικήΟμάδαGUID As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΧρήματαΕίδηRowChanging As ΧρήματαΕίδηRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΧρήματαΕίδηRowChanged As ΧρήματαΕίδηRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΧρήματαΕίδηRowDeleting As ΧρήματαΕίδηRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΧρήματαΕίδηRowDeleted As ΧρήματαΕίδηRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnΛογαριασμόςΧρέωσης = MyBase.Columns("ΛογαριασμόςΧρέωσης")
            Me.columnΛογαριασμόςΠίστωσης = MyBase.Columns("ΛογαριασμόςΠίστωσης")
            Me.columnΕιδώνΛογιστικήΟμάδαGUID = MyBase.Columns("ΕιδώνΛογιστικήΟμάδαGUID")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.columnΛογαριασμόςΧρέωσης = New Global.System.Data.DataColumn("ΛογαριασμόςΧρέωσης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΛογαριασμόςΧρέωσης)
            Me.columnΛογαριασμόςΠίστωσης = New Global.System.Data.DataColumn("ΛογαριασμόςΠίστωσης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΛογαριασμόςΠίστωσης)
            Me.columnΕιδώνΛογιστικήΟμάδαGUID = New Global.System.Data.DataColumn("ΕιδώνΛογιστικήΟμάδαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδώνΛογιστικήΟμάδαGUID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnΠεριγραφή.MaxLength = 50
            Me.columnΛογαριασμόςΧρέωσης.MaxLength = 50
            Me.columnΛογαριασμόςΠίστωσης.MaxLength = 50
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΧρήματαΕίδηRow() As ΧρήματαΕίδηRow
            Return CType(Me.NewRow,ΧρήματαΕίδηRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΧρήματαΕίδηRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΧρήματαΕίδηRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ΧρήματαΕίδηRowChangedEvent) Is Nothing) Then
                RaiseEvent ΧρήματαΕίδηRowChanged(Me, New ΧρήματαΕίδηRowChangeEvent(CType(e.Row,ΧρήματαΕίδηRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ΧρήματαΕίδηRowChangingEvent) Is Nothing) Then
                RaiseEvent ΧρήματαΕίδηRowChanging(Me, New ΧρήματαΕίδηRowChangeEvent(CType(e.Row,ΧρήματαΕίδηRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ΧρήματαΕίδηRowDeletedEvent) Is Nothing) Then
                RaiseEvent ΧρήματαΕίδηRowDeleted(Me, New ΧρήματαΕίδηRowChangeEvent(CType(e.Row,ΧρήματαΕίδηRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ΧρήματαΕίδηRowDeletingEvent) Is Nothing) Then
                RaiseEvent ΧρήματαΕίδηRowDeleting(Me, New ΧρήματαΕίδηRowChangeEvent(CType(e.Row,ΧρήματαΕίδηRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveΧρήματαΕίδηRow(ByVal row As ΧρήματαΕίδηRow)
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
            attribute2.FixedValue = "ΧρήματαΕίδηDataTable"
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
    Partial Public Class ΧρήματαRow
        Inherits Global.System.Data.DataRow
        
        Private tableΧρήματα As ΧρήματαDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΧρήματα = CType(Me.Table,ΧρήματαDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΧρήματα.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΧρήματα.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣτοιχείαΕκδότη() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΣτοιχείαΕκδότηColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣτοιχείαΕκδότη' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΣτοιχείαΕκδότηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΗμερομηνίαΕκδοσης() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΗμερομηνίαΕκδοσηςColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΕκδοσης' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΗμερομηνίαΕκδοσηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΗμερομηνίαΛήξης() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΗμερομηνίαΛήξηςColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΛήξης' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΗμερομηνίαΛήξηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΑριθμόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΑριθμόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αξία() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΑξίαColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αξία' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΑξίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕκδότηςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΕκδότηςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕκδότηςGUID' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΕκδότηςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚατάστασηGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΚατάστασηGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚατάστασηGUID' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΚατάστασηGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήματαΕίδοςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΧρήματαΕίδοςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήματαΕίδοςGUID' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΧρήματαΕίδοςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤράπεζαςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΤράπεζαςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤράπεζαςGUID' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΤράπεζαςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤίποταΕίσπραξηΠληρωμή() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΤίποταΕίσπραξηΠληρωμήColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤίποταΕίσπραξηΠληρωμή' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΤίποταΕίσπραξηΠληρωμήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΔικήΜας() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΔικήΜαςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔικήΜας' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΔικήΜαςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Εξοφλημένο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΕξοφλημένοColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εξοφλημένο' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΕξοφλημένοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ακυρωμένο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ΑκυρωμένοColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ακυρωμένο' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ΑκυρωμένοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ψηφιοποιημένοΑρχείο() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματα.ψηφιοποιημένοΑρχείοColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ψηφιοποιημένοΑρχείο' in table 'Χρήματα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματα.ψηφιοποιημένοΑρχείοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕκδότεςRow() As ΕκδότεςRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ΣυναλλασσόμενοιΜεΚατηγορίες_Χρήματα")),ΕκδότεςRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ΣυναλλασσόμενοιΜεΚατηγορίες_Χρήματα"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤράπεζεςRow() As ΤράπεζεςRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Τράπεζες_Χρήματα")),ΤράπεζεςRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Τράπεζες_Χρήματα"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήματαΚαταστάσειςRow() As ΧρήματαΚαταστάσειςRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ΧρήματαΚαταστάσεις_Χρήματα")),ΧρήματαΚαταστάσειςRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ΧρήματαΚαταστάσεις_Χρήματα"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήματαΕίδηRow() As ΧρήματαΕίδηRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ΧρήματαΕίδη_Χρήματα")),ΧρήματαΕίδηRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ΧρήματαΕίδη_Χρήματα"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΣτοιχείαΕκδότηNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΣτοιχείαΕκδότηColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΣτοιχείαΕκδότηNull()
            Me(Me.tableΧρήματα.ΣτοιχείαΕκδότηColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΗμερομηνίαΕκδοσηςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΗμερομηνίαΕκδοσηςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΗμερομηνίαΕκδοσηςNull()
            Me(Me.tableΧρήματα.ΗμερομηνίαΕκδοσηςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΗμερομηνίαΛήξηςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΗμερομηνίαΛήξηςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΗμερομηνίαΛήξηςNull()
            Me(Me.tableΧρήματα.ΗμερομηνίαΛήξηςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑριθμόςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΑριθμόςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑριθμόςNull()
            Me(Me.tableΧρήματα.ΑριθμόςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΑξίαColumn)
        End Function
        
    End Class
    
End Class
