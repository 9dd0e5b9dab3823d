Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΠοσότητα = MyBase.Columns("Ποσότητα")
            Me.columnΠαραστατικόGUID = MyBase.Columns("ΠαραστατικόGUID")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnΑποθήκηςΑγορώνΚαθαρήΑξία = MyBase.Columns("ΑποθήκηςΑγορώνΚαθαρήΑξία")
            Me.columnΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών = MyBase.Columns("ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών")
            Me.columnΑποθήκηςΑγορώνΠοσότητα = MyBase.Columns("ΑποθήκηςΑγορώνΠοσότητα")
            Me.columnΑποθήκηςΑγορώνΠοσότηταΕπιστροφών = MyBase.Columns("ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών")
            Me.columnΑποθήκηςΚαθαρήΑξία = MyBase.Columns("ΑποθήκηςΚαθαρήΑξία")
            Me.columnΑποθήκηςΠίστωσηΑξία = MyBase.Columns("ΑποθήκηςΠίστωσηΑξία")
            Me.columnΑποθήκηςΠίστωσηΠοσότητα = MyBase.Columns("ΑποθήκηςΠίστωσηΠοσότητα")
            Me.columnΑποθήκηςΠοσότητα = MyBase.Columns("ΑποθήκηςΠοσότητα")
            Me.columnΑποθήκηςΠωλήσεωνΚαθαρήΑξία = MyBase.Columns("ΑποθήκηςΠωλήσεωνΚαθαρήΑξία")
            Me.columnΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών = MyBase.Columns("ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών")
            Me.columnΑποθήκηςΠωλήσεωνΠοσότητα = MyBase.Columns("ΑποθήκηςΠωλήσεωνΠοσότητα")
            Me.columnΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών = MyBase.Columns("ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών")
            Me.columnΑποθήκηςΧρέωσηΑξία = MyBase.Columns("ΑποθήκηςΧρέωσηΑξία")
            Me.columnΑποθήκηςΧρέωσηΠοσότητα = MyBase.Columns("ΑποθήκηςΧρέωσηΠοσότητα")
            Me.columnΣυναλλασΑγορώνΚαθαρήΑξία = MyBase.Columns("ΣυναλλασΑγορώνΚαθαρήΑξία")
            Me.columnΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών = MyBase.Columns("ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών")
            Me.columnΣυναλλασΑγορώνΤελικήΑξία = MyBase.Columns("ΣυναλλασΑγορώνΤελικήΑξία")
            Me.columnΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών = MyBase.Columns("ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών")
            Me.columnΣυναλλασΠίστωση = MyBase.Columns("ΣυναλλασΠίστωση")
            Me.columnΣυναλλασΠωλήσεωνΚαθαρήΑξία = MyBase.Columns("ΣυναλλασΠωλήσεωνΚαθαρήΑξία")
            Me.columnΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών = MyBase.Columns("ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών")
            Me.columnΣυναλλασΠωλήσεωνΤελικήΑξία = MyBase.Columns("ΣυναλλασΠωλήσεωνΤελικήΑξία")
            Me.columnΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών = MyBase.Columns("ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών")
            Me.columnΣυναλλασΧρέωση = MyBase.Columns("ΣυναλλασΧρέωση")
            Me.columnΣυναλλασΛοιπέςΠιστώσεις = MyBase.Columns("ΣυναλλασΛοιπέςΠιστώσεις")
            Me.columnΣυναλλασΛοιπέςΧρεώσεις = MyBase.Columns("ΣυναλλασΛοιπέςΧρεώσεις")
            Me.columnΕπιρεάζειΚτήσεις = MyBase.Columns("ΕπιρεάζειΚτήσεις")
            Me.columnΕπιρεάζειΑναλώσεις = MyBase.Columns("ΕπιρεάζειΑναλώσεις")
            Me.columnΑφοράΕκπτωση = MyBase.Columns("ΑφοράΕκπτωση")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠοσότητα = New Global.System.Data.DataColumn("Ποσότητα", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠοσότητα)
            Me.columnΠαραστατικόGUID = New Global.System.Data.DataColumn("ΠαραστατικόGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικόGUID)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.columnΑποθήκηςΑγορώνΚαθαρήΑξία = New Global.System.Data.DataColumn("ΑποθήκηςΑγορώνΚαθαρήΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΑγορώνΚαθαρήΑξία)
            Me.columnΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών = New Global.System.Data.DataColumn("ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών)
            Me.columnΑποθήκηςΑγορώνΠοσότητα = New Global.System.Data.DataColumn("ΑποθήκηςΑγορώνΠοσότητα", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΑγορώνΠοσότητα)
            Me.columnΑποθήκηςΑγορώνΠοσότηταΕπιστροφών = New Global.System.Data.DataColumn("ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΑγορώνΠοσότηταΕπιστροφών)
            Me.columnΑποθήκηςΚαθαρήΑξία = New Global.System.Data.DataColumn("ΑποθήκηςΚαθαρήΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΚαθαρήΑξία)
            Me.columnΑποθήκηςΠίστωσηΑξία = New Global.System.Data.DataColumn("ΑποθήκηςΠίστωσηΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΠίστωσηΑξία)
            Me.columnΑποθήκηςΠίστωσηΠοσότητα = New Global.System.Data.DataColumn("ΑποθήκηςΠίστωσηΠοσότητα", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΠίστωσηΠοσότητα)
            Me.columnΑποθήκηςΠοσότητα = New Global.System.Data.DataColumn("ΑποθήκηςΠοσότητα", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΠοσότητα)
            Me.columnΑποθήκηςΠωλήσεωνΚαθαρήΑξία = New Global.System.Data.DataColumn("ΑποθήκηςΠωλήσεωνΚαθαρήΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΠωλήσεωνΚαθαρήΑξία)
            Me.columnΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών = New Global.System.Data.DataColumn("ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών)
            Me.columnΑποθήκηςΠωλήσεωνΠοσότητα = New Global.System.Data.DataColumn("ΑποθήκηςΠωλήσεωνΠοσότητα", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΠωλήσεωνΠοσότητα)
            Me.columnΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών = New Global.System.Data.DataColumn("ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών)
            Me.columnΑποθήκηςΧρέωσηΑξία = New Global.System.Data.DataColumn("ΑποθήκηςΧρέωσηΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΧρέωσηΑξία)
            Me.columnΑποθήκηςΧρέωσηΠοσότητα = New Global.System.Data.DataColumn("ΑποθήκηςΧρέωσηΠοσότητα", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποθήκηςΧρέωσηΠοσότητα)
            Me.columnΣυναλλασΑγορώνΚαθαρήΑξία = New Global.System.Data.DataColumn("ΣυναλλασΑγορώνΚαθαρήΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΑγορώνΚαθαρήΑξία)
            Me.columnΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών = New Global.System.Data.DataColumn("ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών)
            Me.columnΣυναλλασΑγορώνΤελικήΑξία = New Global.System.Data.DataColumn("ΣυναλλασΑγορώνΤελικήΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΑγορώνΤελικήΑξία)
            Me.columnΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών = New Global.System.Data.DataColumn("ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών)
            Me.columnΣυναλλασΠίστωση = New Global.System.Data.DataColumn("ΣυναλλασΠίστωση", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΠίστωση)
            Me.columnΣυναλλασΠωλήσεωνΚαθαρήΑξία = New Global.System.Data.DataColumn("ΣυναλλασΠωλήσεωνΚαθαρήΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΠωλήσεωνΚαθαρήΑξία)
            Me.columnΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών = New Global.System.Data.DataColumn("ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών)
            Me.columnΣυναλλασΠωλήσεωνΤελικήΑξία = New Global.System.Data.DataColumn("ΣυναλλασΠωλήσεωνΤελικήΑξία", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΠωλήσεωνΤελικήΑξία)
            Me.columnΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών = New Global.System.Data.DataColumn("ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών)
            Me.columnΣυναλλασΧρέωση = New Global.System.Data.DataColumn("ΣυναλλασΧρέωση", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΧρέωση)
            Me.columnΣυναλλασΛοιπέςΠιστώσεις = New Global.System.Data.DataColumn("ΣυναλλασΛοιπέςΠιστώσεις", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΛοιπέςΠιστώσεις)
            Me.columnΣυναλλασΛοιπέςΧρεώσεις = New Global.System.Data.DataColumn("ΣυναλλασΛοιπέςΧρεώσεις", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασΛοιπέςΧρεώσεις)
            Me.columnΕπιρεάζειΚτήσεις = New Global.System.Data.DataColumn("ΕπιρεάζειΚτήσεις", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπιρεάζειΚτήσεις)
            Me.columnΕπιρεάζειΑναλώσεις = New Global.System.Data.DataColumn("ΕπιρεάζειΑναλώσεις", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπιρεάζειΑναλώσεις)
            Me.columnΑφοράΕκπτωση = New Global.System.Data.DataColumn("ΑφοράΕκπτωση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑφοράΕκπτωση)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnΠεριγραφή.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΠαραστατικάΠαράμετροιΕπιρεάζουνRow() As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow
            Return CType(Me.NewRow,ΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΠαραστατικάΠαράμετροιΕπιρεάζουνRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangedEvent) Is Nothing) Then
                RaiseEvent ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChanged(Me, New ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιΕπιρεάζουνRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangingEvent) Is Nothing) Then
                RaiseEvent ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChanging(Me, New ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιΕπιρεάζουνRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ΠαραστατικάΠαράμετροιΕπιρεάζουνRowDeletedEvent) Is Nothing) Then
                RaiseEvent ΠαραστατικάΠαράμετροιΕπιρεάζουνRowDeleted(Me, New ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιΕπιρεάζουνRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ΠαραστατικάΠαράμετροιΕπιρεάζουνRowDeletingEvent) Is Nothing) Then
                RaiseEvent ΠαραστατικάΠαράμετροιΕπιρεάζουνRowDeleting(Me, New ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιΕπιρεάζουνRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveΠαραστατικάΠαράμετροιΕπιρεάζουνRow(ByVal row As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As evteno2DataSetΠαραστ = New evteno2DataSetΠαραστ()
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
            attribute2.FixedValue = "ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable"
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
    Partial Public Class ΚινήσειςΕιδώνRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΚινήσειςΕιδών = CType(Me.Table,ΚινήσειςΕιδώνDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΚινήσειςΕιδών.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠαραστατικόGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΠαραστατικόGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικόGUID' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΠαραστατικόGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕίδουςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΕίδουςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕίδουςGUID' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΕίδουςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ποσότητα() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΠοσότηταColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ποσότητα' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΠοσότηταColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Τιμή() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΤιμήColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τιμή' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΤιμήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑξίαΕκπτωσης() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚινήσειςΕιδών.ΑξίαΕκπτωσηςColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑξίαΕκπτωσης' in table 'ΚινήσειςΕιδών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚινήσειςΕιδών.ΑξίαΕκπτωσηςColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
