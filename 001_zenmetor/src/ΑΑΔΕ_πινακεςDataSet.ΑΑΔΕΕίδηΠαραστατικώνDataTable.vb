' Defines a typed DataTable nested in ΑΑΔΕ_πινακεςDataSet that holds rows of four string columns,
' hands them out as ΑΑΔΕΕίδηΠαραστατικώνRow objects, and begins a second typed table,
' ΤρόποιΠληρωμήςDataTable, built the same way. The public constructor creates the columns in
' InitClass, while deserialization and Clone rebind the cached column fields by name in InitVars,
' so the column names in InitClass and InitVars must stay identical. Overridden row-event hooks
' call the base DataTable first and then raise typed events. GetTypedTableSchema supplies the XML
' schema used for serialization and adds the dataset schema to the caller's set unless a
' byte-identical copy is already there.
Option Strict Off
Option Explicit On

Partial Public Class ΑΑΔΕ_πινακεςDataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' XmlSchemaProviderAttribute names the shared GetTypedTableSchema method, which the XML
    ''' serializer calls for this type's schema instead of reflecting over its members; Serializable
    ''' pairs with the protected SerializationInfo constructor below.
    ''' </summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ΑΑΔΕΕίδηΠαραστατικώνDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΑΑΔΕΕίδηΠαραστατικώνRow)
        
        ''' <summary>
        ''' Cached column references returned by the *Column properties; they are Nothing until
        ''' InitClass or InitVars has run on this instance.
        ''' </summary>
        Private columnΚωδικός As Global.System.Data.DataColumn
        
        Private columnΟμάδαΠαραστατικών As Global.System.Data.DataColumn
        
        Private columnΣυνοπτικήΠεριγραφή As Global.System.Data.DataColumn
        
        Private columnΠεριγραφή As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ΑΑΔΕΕίδηΠαραστατικών"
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
            ' Locales are compared by their ToString culture name, so two separate CultureInfo
            ' objects for the same culture count as equal and Locale is left alone.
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
        
        ''' <summary>
        ''' Returns the column object itself, useful when a DataColumn rather than a value is
        ''' needed, such as for bindings or a DataView sort.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΚωδικόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικός
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΟμάδαΠαραστατικώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΟμάδαΠαραστατικών
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣυνοπτικήΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυνοπτικήΠεριγραφή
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ΑΑΔΕΕίδηΠαραστατικώνRow
            Get
                Return CType(Me.Rows(index),ΑΑΔΕΕίδηΠαραστατικώνRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These four events are raised only from the On* overrides below, each after the matching
        ''' base DataTable event has been raised.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΑΑΔΕΕίδηΠαραστατικώνRowChanging As ΑΑΔΕΕίδηΠαραστατικώνRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΑΑΔΕΕίδηΠαραστατικώνRowChanged As ΑΑΔΕΕίδηΠαραστατικώνRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΑΑΔΕΕίδηΠαραστατικώνRowDeleting As ΑΑΔΕΕίδηΠαραστατικώνRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΑΑΔΕΕίδηΠαραστατικώνRowDeleted As ΑΑΔΕΕίδηΠαραστατικώνRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddΑΑΔΕΕίδηΠαραστατικώνRow(ByVal row As ΑΑΔΕΕίδηΠαραστατικώνRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddΑΑΔΕΕίδηΠαραστατικώνRow(ByVal Κωδικός As String, ByVal ΟμάδαΠαραστατικών As String, ByVal ΣυνοπτικήΠεριγραφή As String, ByVal Περιγραφή As String) As ΑΑΔΕΕίδηΠαραστατικώνRow
            Dim rowΑΑΔΕΕίδηΠαραστατικώνRow As ΑΑΔΕΕίδηΠαραστατικώνRow = CType(Me.NewRow,ΑΑΔΕΕίδηΠαραστατικώνRow)
            Dim columnValuesArray() As Object = New Object() {Κωδικός, ΟμάδαΠαραστατικών, ΣυνοπτικήΠεριγραφή, Περιγραφή}
            ' Values go in before Rows.Add, so the RowChanging and RowChanged handlers fired by
            ' the add already see the complete row with action Add.
            rowΑΑΔΕΕίδηΠαραστατικώνRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΑΑΔΕΕίδηΠαραστατικώνRow)
            Return rowΑΑΔΕΕίδηΠαραστατικώνRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΑΑΔΕΕίδηΠαραστατικώνDataTable = CType(MyBase.Clone,ΑΑΔΕΕίδηΠαραστατικώνDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΑΑΔΕΕίδηΠαραστατικώνDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnΚωδικός = MyBase.Columns("Κωδικός")
            Me.columnΟμάδαΠαραστατικών = MyBase.Columns("ΟμάδαΠαραστατικών")
            Me.columnΣυνοπτικήΠεριγραφή = MyBase.Columns("ΣυνοπτικήΠεριγραφή")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnΚωδικός = New Global.System.Data.DataColumn("Κωδικός", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικός)
            Me.columnΟμάδαΠαραστατικών = New Global.System.Data.DataColumn("ΟμάδαΠαραστατικών", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΟμάδαΠαραστατικών)
            Me.columnΣυνοπτικήΠεριγραφή = New Global.System.Data.DataColumn("ΣυνοπτικήΠεριγραφή", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυνοπτικήΠεριγραφή)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            ' Integer.MaxValue as MaxLength means no practical length check is applied to values
            ' in these columns.
            Me.columnΚωδικός.MaxLength = 2147483647
            Me.columnΟμάδαΠαραστατικών.MaxLength = 2147483647
            Me.columnΣυνοπτικήΠεριγραφή.MaxLength = 2147483647
            Me.columnΠεριγραφή.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΑΑΔΕΕίδηΠαραστατικώνRow() As ΑΑΔΕΕίδηΠαραστατικώνRow
            Return CType(Me.NewRow,ΑΑΔΕΕίδηΠαραστατικώνRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΑΑΔΕΕίδηΠαραστατικώνRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΑΑΔΕΕίδηΠαραστατικώνRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ΑΑΔΕΕίδηΠαραστατικώνRowChangedEvent) Is Nothing) Then
                RaiseEvent ΑΑΔΕΕίδηΠαραστατικώνRowChanged(Me, New ΑΑΔΕΕίδηΠαραστατικώνRowChangeEvent(CType(e.Row,ΑΑΔΕΕίδηΠαραστατικώνRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ΑΑΔΕΕίδηΠαραστατικώνRowChangingEvent) Is Nothing) Then
                RaiseEvent ΑΑΔΕΕίδηΠαραστατικώνRowChanging(Me, New ΑΑΔΕΕίδηΠαραστατικώνRowChangeEvent(CType(e.Row,ΑΑΔΕΕίδηΠαραστατικώνRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ΑΑΔΕΕίδηΠαραστατικώνRowDeletedEvent) Is Nothing) Then
                RaiseEvent ΑΑΔΕΕίδηΠαραστατικώνRowDeleted(Me, New ΑΑΔΕΕίδηΠαραστατικώνRowChangeEvent(CType(e.Row,ΑΑΔΕΕίδηΠαραστατικώνRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ΑΑΔΕΕίδηΠαραστατικώνRowDeletingEvent) Is Nothing) Then
                RaiseEvent ΑΑΔΕΕίδηΠαραστατικώνRowDeleting(Me, New ΑΑΔΕΕίδηΠαραστατικώνRowChangeEvent(CType(e.Row,ΑΑΔΕΕίδηΠαραστατικώνRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveΑΑΔΕΕίδηΠαραστατικώνRow(ByVal row As ΑΑΔΕΕίδηΠαραστατικώνRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A throwaway dataset instance, used only to read its Namespace and its serializable
            ' schema.
            Dim ds As ΑΑΔΕ_πινακεςDataSet = New ΑΑΔΕ_πινακεςDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how XmlSchemaAny expresses an unbounded MaxOccurs.
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax means elements are validated when their schema is known and skipped otherwise.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MaxOccurs is left at its default of 1, so exactly one diffgram element is expected.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ΑΑΔΕΕίδηΠαραστατικώνDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When the set already has schemas for the same target namespace, each candidate is
            ' compared byte for byte with the serialized dataset schema. For example, if ours
            ' writes 480 bytes and a candidate 500, the lengths differ and that candidate is
            ' skipped at once; an identical candidate ends the method without adding a duplicate.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' The s2 buffer is reused for each candidate; truncating it to zero also
                        ' moves its position back, so the next Write starts from an empty stream.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop body is empty because the condition itself advances both
                            ' streams one byte per pass, and AndAlso stops at the end of s1 or at
                            ' the first differing byte.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched, since both streams
                            ' were already known to have the same length.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every path, including the early
                    ' Return on a match.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached only when no identical schema was found, either because the namespace was
            ' absent or because every candidate differed.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ΤρόποιΠληρωμήςDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΤρόποιΠληρωμήςRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ΤρόποιΠληρωμής"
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
            ' After the base restores columns and rows, InitVars rebinds columnid and the other
            ' cached fields to the restored columns by name.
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
        Public ReadOnly Property ΑΑΔΕκωδικόςΤρόπουΠληρωμήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕκωδικόςΤρόπουΠληρωμής
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Reads Rows.Count live, so rows added or removed through any path are reflected
                ' at once.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ΤρόποιΠληρωμήςRow
            Get
                ' The cast to ΤρόποιΠληρωμήςRow assumes every row in Rows is of that type, and an
                ' index outside 0 to Count - 1 throws from the row collection.
                Return CType(Me.Rows(index),ΤρόποιΠληρωμήςRow)
            End Get
        End Property
        
    End Class
    
End Class
