Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΚινήσειςΕιδώνDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΚινήσειςΕιδώνRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΠεριγραφήΜονΜέτρησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφήΜονΜέτρησης
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑναλογίαΜονΜέτρησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑναλογίαΜονΜέτρησης
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣυνδεδεμένοςΛογαριασμόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυνδεδεμένοςΛογαριασμός
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣυνΚαθαρόΒάροςΚιβωτίουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυνΚαθαρόΒάροςΚιβωτίου
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣυνΜικτόΒάροςΚιβωτίουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυνΜικτόΒάροςΚιβωτίου
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣχόλιαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣχόλια
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣυντΠοσότΠαραγγΠωλColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυντΠοσότΠαραγγΠωλ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣυντΠοσότΠαραγγΑγοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυντΠοσότΠαραγγΑγο
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΟξύτηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΟξύτητα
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ΚινήσειςΕιδώνRow
            Get
                Return CType(Me.Rows(index),ΚινήσειςΕιδώνRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΚινήσειςΕιδώνRowChanging As ΚινήσειςΕιδώνRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΚινήσειςΕιδώνRowChanged As ΚινήσειςΕιδώνRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΚινήσειςΕιδώνRowDeleting As ΚινήσειςΕιδώνRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΚινήσειςΕιδώνRowDeleted As ΚινήσειςΕιδώνRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddΚινήσειςΕιδώνRow(ByVal row As ΚινήσειςΕιδώνRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddΚινήσειςΕιδώνRow( _
                    ByVal id As System.Guid,  _
                    ByVal parentΠαραστατικάRowByΠαραστατικά_ΚινήσειςΕιδών As ΠαραστατικάRow,  _
                    ByVal ΕίδουςGUID As System.Guid,  _
                    ByVal Ποσότητα As Decimal,  _
                    ByVal Τιμή As Decimal,  _
                    ByVal ΑξίαΕκπτωσης As Decimal,  _
                    ByVal ΚατηγορίαΦΠΑΕιδώνGUID As System.Guid,  _
                    ByVal Αξία As Decimal,  _
                    ByVal ΑξίαΦΠΑ As Decimal,  _
                    ByVal ΤελικήΑξία As Decimal,  _
                    ByVal Σχόλιο As String,  _
                    ByVal ΠοσοστόΕκπτωσης As Decimal,  _
                    ByVal Σειρά As Integer,  _
                    ByVal ΧρώμαGUID As System.Guid,  _
                    ByVal ΜέγεθοςGUID As System.Guid,  _
                    ByVal ΠαρτίδαςGUID As System.Guid,  _
                    ByVal ΑυτόματοΣχόλιοΓραμμής As String,  _
                    ByVal ΑΠΧ_GUID As System.Guid,  _
                    ByVal ΜονάδαΜέτρησηςGUID As System.Guid,  _
                    ByVal ΠοσότηταΜονάδαΜέτρησης As Decimal,  _
                    ByVal ΠοσοστόΕκπτ1 As Decimal,  _
                    ByVal ΑξίαΕκπτ1 As Decimal,  _
                    ByVal ΕιδικόΚείμενο1 As String,  _
                    ByVal ΕιδικόΚείμενο2 As String,  _
                    ByVal ΠοσοστόΚρατήσεων As Decimal,  _
                    ByVal ΑξίαΚρατήσεων As Decimal,  _
                    ByVal ΕιδικήΑξία1 As Decimal,  _
                    ByVal ΕιδικήΑξία2 As Decimal,  _
                    ByVal ΕιδικήΑξία3 As Decimal,  _
                    ByVal Int1 As Integer,  _
                    ByVal ΣΝΕίδους As System.Guid,  _
                    ByVal ΤιμήΜονΜέτρησης As Decimal,  _
                    ByVal LastUpdate As Date,  _
                    ByVal Num1ForRecalc As Decimal,  _
                    ByVal ΣυντΧρεώσηςΠοσότητας As Integer,  _
                    ByVal ΣυντΠίστωσηςΠοσότητας As Integer,  _
                    ByVal ΣυντΧρεώσηςΑξίας As Integer,  _
                    ByVal ΣυντΠίστωσηςΑξίας As Integer,  _
                    ByVal Ακυρωμένο As Boolean,  _
                    ByVal Κείμενο1 As String,  _
                    ByVal Κείμενο2 As String,  _
                    ByVal Κείμενο3 As String,  _
                    ByVal Κείμενο4 As String,  _
                    ByVal Ημερομηνία1 As Date,  _
                    ByVal Ημερομηνία2 As Date,  _
                    ByVal Ημερομηνία3 As Date,  _
                    ByVal Ημερομηνία4 As Date,  _
                    ByVal Αριθμός1 As Decimal,  _
                    ByVal Αριθμός2 As Decimal,  _
                    ByVal Αριθμός3 As Decimal,  _
                    ByVal Αριθμός4 As Decimal,  _
                    ByVal ΚωδικόςΕίδους As String,  _
                    ByVal CE As Boolean,  _
                    ByVal Ελεγχος As Boolean,  _
                    ByVal ΕργουGUID As System.Guid,  _
                    ByVal ΣυνΚαθαρόΒάρος As Decimal,  _
                    ByVal ΣυνΜικτόΒάρος As Decimal,  _
                    ByVal Κόλα As Decimal,  _
                    ByVal ΕίδηΚλάσηΦΠΑ As System.Guid,  _
                    ByVal Δώρο As Boolean,  _
                    ByVal ΠεριγραφήΕίδους As String,  _
                    ByVal ΠεριγραφήΜονΜέτρησης As String,  _
                    ByVal ΑναλογίαΜονΜέτρησης As Decimal,  _
                    ByVal ΣυνδεδεμένοςΛογαριασμός As String,  _
                    ByVal ΣυνΚαθαρόΒάροςΚιβωτίου As Decimal,  _
                    ByVal ΣυνΜικτόΒάροςΚιβωτίου As Decimal,  _
                    ByVal Σχόλια As String,  _
                    ByVal ΣυντΠοσότΠαραγγΠωλ As Decimal,  _
                    ByVal ΣυντΠοσότΠαραγγΑγο As Decimal,  _
                    ByVal Οξύτητα As Decimal) As ΚινήσειςΕιδώνRow
            Dim rowΚινήσειςΕιδώνRow As ΚινήσειςΕιδώνRow = CType(Me.NewRow,ΚινήσειςΕιδώνRow)
            Dim columnValuesArray() As Object = New Object() {id, Nothing, ΕίδουςGUID, Ποσότητα, Τιμή, ΑξίαΕκπτωσης, ΚατηγορίαΦΠΑΕιδώνGUID, Αξία, ΑξίαΦΠΑ, ΤελικήΑξία, Σχόλιο, ΠοσοστόΕκπτωσης, Σειρά, ΧρώμαGUID, ΜέγεθοςGUID, ΠαρτίδαςGUID, ΑυτόματοΣχόλιοΓραμμής, ΑΠΧ_GUID, ΜονάδαΜέτρησηςGUID, ΠοσότηταΜονάδαΜέτρησης, ΠοσοστόΕκπτ1, ΑξίαΕκπτ1, ΕιδικόΚείμενο1, ΕιδικόΚείμενο2, ΠοσοστόΚρατήσεων, ΑξίαΚρατήσεων, ΕιδικήΑξία1, ΕιδικήΑξία2, ΕιδικήΑξία3, Int1, ΣΝΕίδους, ΤιμήΜονΜέτρησης, LastUpdate, Num1ForRecalc, ΣυντΧρεώσηςΠοσότητας, ΣυντΠίστωσηςΠοσότητας, ΣυντΧρεώσηςΑξίας, ΣυντΠίστωσηςΑξίας, Ακυρωμένο, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Ημερομηνία1, Ημερομηνία2, Ημερομηνία3, Ημερομηνία4, Αριθμός1, Αριθμός2, Αριθμός3, Αριθμός4, ΚωδικόςΕίδους, CE, Ελεγχος, ΕργουGUID, ΣυνΚαθαρόΒάρος, ΣυνΜικτόΒάρος, Κόλα, ΕίδηΚλάσηΦΠΑ, Δώρο, ΠεριγραφήΕίδους, ΠεριγραφήΜονΜέτρησης, ΑναλογίαΜονΜέτρησης, ΣυνδεδεμένοςΛογαριασμός, ΣυνΚαθαρόΒάροςΚιβωτίου, ΣυνΜικτόΒάροςΚιβωτίου, Σχόλια, ΣυντΠοσότΠαραγγΠωλ, ΣυντΠοσότΠαραγγΑγο, Οξύτητα}
            If (Not (parentΠαραστατικάRowByΠαραστατικά_ΚινήσειςΕιδών) Is Nothing) Then
                columnValuesArray(1) = parentΠαραστατικάRowByΠαραστατικά_ΚινήσειςΕιδών(0)
            End If
            rowΚινήσειςΕιδώνRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΚινήσειςΕιδώνRow)
            Return rowΚινήσειςΕιδώνRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As System.Guid) As ΚινήσειςΕιδώνRow
            Return CType(Me.Rows.Find(New Object() {id}),ΚινήσειςΕιδώνRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΚινήσειςΕιδώνDataTable = CType(MyBase.Clone,ΚινήσειςΕιδώνDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΚινήσειςΕιδώνDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΠαραστατικόGUID = MyBase.Columns("ΠαραστατικόGUID")
            Me.columnΕίδουςGUID = MyBase.Columns("ΕίδουςGUID")
            Me.columnΠοσότητα = MyBase.Columns("Ποσότητα")
            Me.columnΤιμή = MyBase.Columns("Τιμή")
            Me.columnΑξίαΕκπτωσης = MyBase.Columns("ΑξίαΕκπτωσης")
            Me.columnΚατηγορίαΦΠΑΕιδώνGUID = MyBase.Columns("ΚατηγορίαΦΠΑΕιδώνGUID")
            Me.columnΑξία = MyBase.Columns("Αξία")
            Me.columnΑξίαΦΠΑ = MyBase.Columns("ΑξίαΦΠΑ")
            Me.columnΤελικήΑξία = MyBase.Columns("ΤελικήΑξία")
            Me.columnΣχόλιο = MyBase.Columns("Σχόλιο")
            Me.columnΠοσοστόΕκπτωσης = MyBase.Columns("ΠοσοστόΕκπτωσης")
            Me.columnΣειρά = MyBase.Columns("Σειρά")
            Me.columnΧρώμαGUID = MyBase.Columns("ΧρώμαGUID")
            Me.columnΜέγεθοςGUID = MyBase.Columns("ΜέγεθοςGUID")
            Me.columnΠαρτίδαςGUID = MyBase.Columns("ΠαρτίδαςGUID")
            Me.columnΑυτόματοΣχόλιοΓραμμής = MyBase.Columns("ΑυτόματοΣχόλιοΓραμμής")
            Me.columnΑΠΧ_GUID = MyBase.Columns("ΑΠΧ_GUID")
            Me.columnΜονάδαΜέτρησηςGUID = MyBase.Columns("ΜονάδαΜέτρησηςGUID")
            Me.columnΠοσότηταΜονάδαΜέτρησης = MyBase.Columns("ΠοσότηταΜονάδαΜέτρησης")
            Me.columnΠοσοστόΕκπτ1 = MyBase.Columns("ΠοσοστόΕκπτ1")
            Me.columnΑξίαΕκπτ1 = MyBase.Columns("ΑξίαΕκπτ1")
            Me.columnΕιδικόΚείμενο1 = MyBase.Columns("ΕιδικόΚείμενο1")
            Me.columnΕιδικόΚείμενο2 = MyBase.Columns("ΕιδικόΚείμενο2")
            Me.columnΠοσοστόΚρατήσεων = MyBase.Columns("ΠοσοστόΚρατήσεων")
            Me.columnΑξίαΚρατήσεων = MyBase.Columns("ΑξίαΚρατήσεων")
            Me.columnΕιδικήΑξία1 = MyBase.Columns("ΕιδικήΑξία1")
            Me.columnΕιδικήΑξία2 = MyBase.Columns("ΕιδικήΑξία2")
            Me.columnΕιδικήΑξία3 = MyBase.Columns("ΕιδικήΑξία3")
            Me.columnInt1 = MyBase.Columns("Int1")
            Me.columnΣΝΕίδους = MyBase.Columns("ΣΝΕίδους")
            Me.columnΤιμήΜονΜέτρησης = MyBase.Columns("ΤιμήΜονΜέτρησης")
            Me.columnLastUpdate = MyBase.Columns("LastUpdate")
            Me.columnNum1ForRecalc = MyBase.Columns("Num1ForRecalc")
            Me.columnΣυντΧρεώσηςΠοσότητας = MyBase.Columns("ΣυντΧρεώσηςΠοσότητας")
            Me.columnΣυντΠίστωσηςΠοσότητας = MyBase.Columns("ΣυντΠίστωσηςΠοσότητας")
            Me.columnΣυντΧρεώσηςΑξίας = MyBase.Columns("ΣυντΧρεώσηςΑξίας")
            Me.columnΣυντΠίστωσηςΑξίας = MyBase.Columns("ΣυντΠίστωσηςΑξίας")
            Me.columnΑκυρωμένο = MyBase.Columns("Ακυρωμένο")
            Me.columnΚείμενο1 = MyBase.Columns("Κείμενο1")
            Me.columnΚείμενο2 = MyBase.Columns("Κείμενο2")
            Me.columnΚείμενο3 = MyBase.Columns("Κείμενο3")
            Me.columnΚείμενο4 = MyBase.Columns("Κείμενο4")
            Me.columnΗμερομηνία1 = MyBase.Columns("Ημερομηνία1")
            Me.columnΗμερομηνία2 = MyBase.Columns("Ημερομηνία2")
            Me.columnΗμερομηνία3 = MyBase.Columns("Ημερομηνία3")
            Me.columnΗμερομηνία4 = MyBase.Columns("Ημερομηνία4")
            Me.columnΑριθμός1 = MyBase.Columns("Αριθμός1")
            Me.columnΑριθμός2 = MyBase.Columns("Αριθμός2")
            Me.columnΑριθμός3 = MyBase.Columns("Αριθμός3")
            Me.columnΑριθμός4 = MyBase.Columns("Αριθμός4")
            Me.columnΚωδικόςΕίδους = MyBase.Columns("ΚωδικόςΕίδους")
            Me.columnCE = MyBase.Columns("CE")
            Me.columnΕλεγχος = MyBase.Columns("Ελεγχος")
            Me.columnΕργουGUID = MyBase.Columns("ΕργουGUID")
            Me.columnΣυνΚαθαρόΒάρος = MyBase.Columns("ΣυνΚαθαρόΒάρος")
            Me.columnΣυνΜικτόΒάρος = MyBase.Columns("ΣυνΜικτόΒάρος")
            Me.columnΚόλα = MyBase.Columns("Κόλα")
            Me.columnΕίδηΚλάσηΦΠΑ = MyBase.Columns("ΕίδηΚλάσηΦΠΑ")
            Me.columnΔώρο = MyBase.Columns("Δώρο")
            Me.columnΠεριγραφήΕίδους = MyBase.Columns("ΠεριγραφήΕίδους")
            Me.columnΠεριγραφήΜονΜέτρησης = MyBase.Columns("ΠεριγραφήΜονΜέτρησης")
            Me.columnΑναλογίαΜονΜέτρησης = MyBase.Columns("ΑναλογίαΜονΜέτρησης")
            Me.columnΣυνδεδεμένοςΛογαριασμός = MyBase.Columns("ΣυνδεδεμένοςΛογαριασμός")
            Me.columnΣυνΚαθαρόΒάροςΚιβωτίου = MyBase.Columns("ΣυνΚαθαρόΒάροςΚιβωτίου")
            Me.columnΣυνΜικτόΒάροςΚιβωτίου = MyBase.Columns("ΣυνΜικτόΒάροςΚιβωτίου")
            Me.columnΣχόλια = MyBase.Columns("Σχόλια")
            Me.columnΣυντΠοσότΠαραγγΠωλ = MyBase.Columns("ΣυντΠοσότΠαραγγΠωλ")
            Me.columnΣυντΠοσότΠαραγγΑγο = MyBase.Columns("ΣυντΠοσότΠαραγγΑγο")
            Me.columnΟξύτητα = MyBase.Columns("Οξύτητα")
        End Sub
        
    End Class
    
End Class
