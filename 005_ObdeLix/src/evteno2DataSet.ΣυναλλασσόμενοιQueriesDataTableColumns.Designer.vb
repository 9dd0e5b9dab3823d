Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΣυναλλασσόμενοιQueriesDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΣυναλλασσόμενοιQueriesRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Αριθμός17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Αριθμός18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Αριθμός19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΕχειΚάρταΜέλουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕχειΚάρταΜέλους
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΚωδικόςSearchAnyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςSearchAny
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΕπωνυμίαSearchAnyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπωνυμίαSearchAny
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΜόνοΓιαΔιακίνησηΕιδώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜόνοΓιαΔιακίνησηΕιδών
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΜόνοΤαΕίδηΤουΤιμοκαταλόγουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜόνοΤαΕίδηΤουΤιμοκαταλόγου
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΥπεύθυνοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΥπεύθυνος
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΕίδηΦασόνΕπικGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕίδηΦασόνΕπικGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΛογιστικήΟμάδαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΛογιστικήΟμάδαGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΊδιώτηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΊδιώτης
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΌριοΠόντωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΌριοΠόντων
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ΣυναλλασσόμενοιQueriesRow
            Get
                Return CType(Me.Rows(index),ΣυναλλασσόμενοιQueriesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΣυναλλασσόμενοιQueriesRowChanging As ΣυναλλασσόμενοιQueriesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΣυναλλασσόμενοιQueriesRowChanged As ΣυναλλασσόμενοιQueriesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΣυναλλασσόμενοιQueriesRowDeleting As ΣυναλλασσόμενοιQueriesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΣυναλλασσόμενοιQueriesRowDeleted As ΣυναλλασσόμενοιQueriesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddΣυναλλασσόμενοιQueriesRow(ByVal row As ΣυναλλασσόμενοιQueriesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddΣυναλλασσόμενοιQueriesRow( _
                    ByVal id As System.Guid,  _
                    ByVal Πόλη As String,  _
                    ByVal ΚατηγορίαΦΠΑGUID As System.Guid,  _
                    ByVal ΑΦΜ As String,  _
                    ByVal ΤΚ As String,  _
                    ByVal Κωδικός As String,  _
                    ByVal Ανενεργός As Boolean,  _
                    ByVal ΔΟΥGUID As System.Guid,  _
                    ByVal Επωνυμία As String,  _
                    ByVal ΚατηγορίαGUID As System.Guid,  _
                    ByVal WebSite As String,  _
                    ByVal Τηλέφωνα As String,  _
                    ByVal Τηλέφωνο As String,  _
                    ByVal ΕναλΚωδικός As String,  _
                    ByVal Fax As String,  _
                    ByVal Διεύθυνση As String,  _
                    ByVal Σχόλια As String,  _
                    ByVal ΤρόποςΠληρωμήςGUID As System.Guid,  _
                    ByVal Επάγγελμα As String,  _
                    ByVal ΔΟΥ As String,  _
                    ByVal Υπόλοιπο As Single,  _
                    ByVal ΠωλητήςID As System.Guid,  _
                    ByVal Ποσοστό As Decimal,  _
                    ByVal ΛογαριασμόςΓενΛογΩςΠελάτης As String,  _
                    ByVal ΛογαριασμόςΓενΛογΩςΠρομηθευτής As String,  _
                    ByVal ΗμερομηνίαΜεταβολής As Date,  _
                    ByVal ΤιμοκατάλογοςΠωλGUID As System.Guid,  _
                    ByVal ΤιμοκατάλογοςΑγοGUID As System.Guid,  _
                    ByVal ΕξαιρείταιΚΕΠΥΟ As Boolean,  _
                    ByVal ΚινητόΤηλ As String,  _
                    ByVal Ομάδα1 As System.Guid,  _
                    ByVal Νομός As String,  _
                    ByVal email As String,  _
                    ByVal ΕιδικόςΤιμοκατάλογος As System.Guid,  _
                    ByVal ΟριοΠίστωσης As Decimal,  _
                    ByVal ΕλεγχοςΠλαφόν As Integer,  _
                    ByVal ΣτοιχείαΤραπεζών As String,  _
                    ByVal Αριθμός1 As Decimal,  _
                    ByVal Αριθμός2 As Decimal,  _
                    ByVal Αριθμός3 As Decimal,  _
                    ByVal Αριθμός4 As Decimal,  _
                    ByVal Αριθμός5 As Decimal,  _
                    ByVal Κείμενο1 As String,  _
                    ByVal Κείμενο2 As String,  _
                    ByVal Κείμενο3 As String,  _
                    ByVal Κείμενο4 As String,  _
                    ByVal Κείμενο5 As String,  _
                    ByVal Πίνακας1 As String,  _
                    ByVal Πίνακας2 As String,  _
                    ByVal Πίνακας3 As String,  _
                    ByVal Πίνακας4 As String,  _
                    ByVal Πίνακας5 As String,  _
                    ByVal Ημερομηνία1 As Date,  _
                    ByVal Ημερομηνία2 As Date,  _
                    ByVal Ημερομηνία3 As Date,  _
                    ByVal Ημερομηνία4 As Date,  _
                    ByVal Ημερομηνία5 As Date,  _
                    ByVal Αριθμός6 As Decimal,  _
                    ByVal Αριθμός7 As Decimal,  _
                    ByVal Αριθμός8 As Decimal,  _
                    ByVal Αριθμός9 As Decimal,  _
                    ByVal Αριθμός10 As Decimal,  _
                    ByVal Κείμενο6 As String,  _
                    ByVal Κείμενο7 As String,  _
                    ByVal Κείμενο8 As String,  _
                    ByVal Κείμενο9 As String,  _
                    ByVal Κείμενο10 As String,  _
                    ByVal Πίνακας6 As String,  _
                    ByVal Πίνακας7 As String,  _
                    ByVal Πίνακας8 As String,  _
                    ByVal Πίνακας9 As String,  _
                    ByVal Πίνακας10 As String,  _
                    ByVal Ημερομηνία6 As Date,  _
                    ByVal Ημερομηνία7 As Date,  _
                    ByVal Ημερομηνία8 As Date,  _
                    ByVal Ημερομηνία9 As Date,  _
                    ByVal Ημερομηνία10 As Date,  _
                    ByVal ΚεντρικόGUID As System.Guid,  _
                    ByVal ΗμερομηνίαΑνοίγματος As Date,  _
                    ByVal ΓΓΠΣΑριθμόςΦοροκάρτας As String,  _
                    ByVal ΚλειδίΕπικοινωνίαςGUID As System.Guid,  _
                    ByVal Χώρα As String,  _
                    ByVal ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις As Integer,  _
                    ByVal ΣυναλλΟμάδαGUID As System.Guid,  _
                    ByVal ΣυναλλΚατηγορίαGUID As System.Guid,  _
                    ByVal ΣυναλλΥποκατηγορίαGUID As System.Guid,  _
                    ByVal LastUpdate As Date,  _
                    ByVal Αριθμός11 As Decimal,  _
                    ByVal Αριθμός12 As Decimal,  _
                    ByVal Αριθμός13 As Decimal,  _
                    ByVal Αριθμός14 As Decimal,  _
                    ByVal Αριθμός15 As Decimal,  _
                    ByVal Αριθμός16 As Decimal,  _
                    ByVal Αριθμός17 As Decimal,  _
                    ByVal Αριθμός18 As Decimal,  _
                    ByVal Αριθμός19 As Decimal,  _
                    ByVal ΕχειΚάρταΜέλους As Boolean,  _
                    ByVal ΚωδικόςSearchAny As String,  _
                    ByVal ΕπωνυμίαSearchAny As String,  _
                    ByVal ΜόνοΓιαΔιακίνησηΕιδών As Boolean,  _
                    ByVal ΜόνοΤαΕίδηΤουΤιμοκαταλόγου As Boolean,  _
                    ByVal Υπεύθυνος As String,  _
                    ByVal ΕίδηΦασόνΕπικGUID As System.Guid,  _
                    ByVal ΛογιστικήΟμάδαGUID As System.Guid,  _
                    ByVal Ίδιώτης As Boolean,  _
                    ByVal ΌριοΠόντων As Decimal) As ΣυναλλασσόμενοιQueriesRow
            Dim rowΣυναλλασσόμενοιQueriesRow As ΣυναλλασσόμενοιQueriesRow = CType(Me.NewRow,ΣυναλλασσόμενοιQueriesRow)
            Dim columnValuesArray() As Object = New Object() {id, Πόλη, ΚατηγορίαΦΠΑGUID, ΑΦΜ, ΤΚ, Κωδικός, Ανενεργός, ΔΟΥGUID, Επωνυμία, ΚατηγορίαGUID, WebSite, Τηλέφωνα, Τηλέφωνο, ΕναλΚωδικός, Fax, Διεύθυνση, Σχόλια, ΤρόποςΠληρωμήςGUID, Επάγγελμα, ΔΟΥ, Υπόλοιπο, ΠωλητήςID, Ποσοστό, ΛογαριασμόςΓενΛογΩςΠελάτης, ΛογαριασμόςΓενΛογΩςΠρομηθευτής, ΗμερομηνίαΜεταβολής, ΤιμοκατάλογοςΠωλGUID, ΤιμοκατάλογοςΑγοGUID, ΕξαιρείταιΚΕΠΥΟ, ΚινητόΤηλ, Ομάδα1, Νομός, email, ΕιδικόςΤιμοκατάλογος, ΟριοΠίστωσης, ΕλεγχοςΠλαφόν, ΣτοιχείαΤραπεζών, Αριθμός1, Αριθμός2, Αριθμός3, Αριθμός4, Αριθμός5, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Κείμενο5, Πίνακας1, Πίνακας2, Πίνακας3, Πίνακας4, Πίνακας5, Ημερομηνία1, Ημερομηνία2, Ημερομηνία3, Ημερομηνία4, Ημερομηνία5, Αριθμός6, Αριθμός7, Αριθμός8, Αριθμός9, Αριθμός10, Κείμενο6, Κείμενο7, Κείμενο8, Κείμενο9, Κείμενο10, Πίνακας6, Πίνακας7, Πίνακας8, Πίνακας9, Πίνακας10, Ημερομηνία6, Ημερομηνία7, Ημερομηνία8, Ημερομηνία9, Ημερομηνία10, ΚεντρικόGUID, ΗμερομηνίαΑνοίγματος, ΓΓΠΣΑριθμόςΦοροκάρτας, ΚλειδίΕπικοινωνίαςGUID, Χώρα, ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, ΣυναλλΟμάδαGUID, ΣυναλλΚατηγορίαGUID, ΣυναλλΥποκατηγορίαGUID, LastUpdate, Αριθμός11, Αριθμός12, Αριθμός13, Αριθμός14, Αριθμός15, Αριθμός16, Αριθμός17, Αριθμός18, Αριθμός19, ΕχειΚάρταΜέλους, ΚωδικόςSearchAny, ΕπωνυμίαSearchAny, ΜόνοΓιαΔιακίνησηΕιδών, ΜόνοΤαΕίδηΤουΤιμοκαταλόγου, Υπεύθυνος, ΕίδηΦασόνΕπικGUID, ΛογιστικήΟμάδαGUID, Ίδιώτης, ΌριοΠόντων}
            rowΣυναλλασσόμενοιQueriesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΣυναλλασσόμενοιQueriesRow)
            Return rowΣυναλλασσόμενοιQueriesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As System.Guid) As ΣυναλλασσόμενοιQueriesRow
            Return CType(Me.Rows.Find(New Object() {id}),ΣυναλλασσόμενοιQueriesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΣυναλλασσόμενοιQueriesDataTable = CType(MyBase.Clone,ΣυναλλασσόμενοιQueriesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΣυναλλασσόμενοιQueriesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΠόλη = MyBase.Columns("Πόλη")
            Me.columnΚατηγορίαΦΠΑGUID = MyBase.Columns("ΚατηγορίαΦΠΑGUID")
            Me.columnΑΦΜ = MyBase.Columns("ΑΦΜ")
            Me.columnΤΚ = MyBase.Columns("ΤΚ")
            Me.columnΚωδικός = MyBase.Columns("Κωδικός")
            Me.columnΑνενεργός = MyBase.Columns("Ανενεργός")
            Me.columnΔΟΥGUID = MyBase.Columns("ΔΟΥGUID")
            Me.columnΕπωνυμία = MyBase.Columns("Επωνυμία")
            Me.columnΚατηγορίαGUID = MyBase.Columns("ΚατηγορίαGUID")
            Me.columnWebSite = MyBase.Columns("WebSite")
            Me.columnΤηλέφωνα = MyBase.Columns("Τηλέφωνα")
            Me.columnΤηλέφωνο = MyBase.Columns("Τηλέφωνο")
            Me.columnΕναλΚωδικός = MyBase.Columns("ΕναλΚωδικός")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnΔιεύθυνση = MyBase.Columns("Διεύθυνση")
            Me.columnΣχόλια = MyBase.Columns("Σχόλια")
            Me.columnΤρόποςΠληρωμήςGUID = MyBase.Columns("ΤρόποςΠληρωμήςGUID")
            Me.columnΕπάγγελμα = MyBase.Columns("Επάγγελμα")
            Me.columnΔΟΥ = MyBase.Columns("ΔΟΥ")
            Me.columnΥπόλοιπο = MyBase.Columns("Υπόλοιπο")
            Me.columnΠωλητήςID = MyBase.Columns("ΠωλητήςID")
            Me.columnΠοσοστό = MyBase.Columns("Ποσοστό")
            Me.columnΛογαριασμόςΓενΛογΩςΠελάτης = MyBase.Columns("ΛογαριασμόςΓενΛογΩςΠελάτης")
            Me.columnΛογαριασμόςΓενΛογΩςΠρομηθευτής = MyBase.Columns("ΛογαριασμόςΓενΛογΩςΠρομηθευτής")
            Me.columnΗμερομηνίαΜεταβολής = MyBase.Columns("ΗμερομηνίαΜεταβολής")
            Me.columnΤιμοκατάλογοςΠωλGUID = MyBase.Columns("ΤιμοκατάλογοςΠωλGUID")
            Me.columnΤιμοκατάλογοςΑγοGUID = MyBase.Columns("ΤιμοκατάλογοςΑγοGUID")
            Me.columnΕξαιρείταιΚΕΠΥΟ = MyBase.Columns("ΕξαιρείταιΚΕΠΥΟ")
            Me.columnΚινητόΤηλ = MyBase.Columns("ΚινητόΤηλ")
            Me.columnΟμάδα1 = MyBase.Columns("Ομάδα1")
            Me.columnΝομός = MyBase.Columns("Νομός")
            Me.columnemail = MyBase.Columns("email")
            Me.columnΕιδικόςΤιμοκατάλογος = MyBase.Columns("ΕιδικόςΤιμοκατάλογος")
            Me.columnΟριοΠίστωσης = MyBase.Columns("ΟριοΠίστωσης")
            Me.columnΕλεγχοςΠλαφόν = MyBase.Columns("ΕλεγχοςΠλαφόν")
            Me.columnΣτοιχείαΤραπεζών = MyBase.Columns("ΣτοιχείαΤραπεζών")
            Me.columnΑριθμός1 = MyBase.Columns("Αριθμός1")
            Me.columnΑριθμός2 = MyBase.Columns("Αριθμός2")
            Me.columnΑριθμός3 = MyBase.Columns("Αριθμός3")
            Me.columnΑριθμός4 = MyBase.Columns("Αριθμός4")
            Me.columnΑριθμός5 = MyBase.Columns("Αριθμός5")
            Me.columnΚείμενο1 = MyBase.Columns("Κείμενο1")
            Me.columnΚείμενο2 = MyBase.Columns("Κείμενο2")
            Me.columnΚείμενο3 = MyBase.Columns("Κείμενο3")
            Me.columnΚείμενο4 = MyBase.Columns("Κείμενο4")
            Me.columnΚείμενο5 = MyBase.Columns("Κείμενο5")
            Me.columnΠίνακας1 = MyBase.Columns("Πίνακας1")
            Me.columnΠίνακας2 = MyBase.Columns("Πίνακας2")
            Me.columnΠίνακας3 = MyBase.Columns("Πίνακας3")
            Me.columnΠίνακας4 = MyBase.Columns("Πίνακας4")
            Me.columnΠίνακας5 = MyBase.Columns("Πίνακας5")
            Me.columnΗμερομηνία1 = MyBase.Columns("Ημερομηνία1")
            Me.columnΗμερομηνία2 = MyBase.Columns("Ημερομηνία2")
            Me.columnΗμερομηνία3 = MyBase.Columns("Ημερομηνία3")
            Me.columnΗμερομηνία4 = MyBase.Columns("Ημερομηνία4")
            Me.columnΗμερομηνία5 = MyBase.Columns("Ημερομηνία5")
            Me.columnΑριθμός6 = MyBase.Columns("Αριθμός6")
            Me.columnΑριθμός7 = MyBase.Columns("Αριθμός7")
            Me.columnΑριθμός8 = MyBase.Columns("Αριθμός8")
            Me.columnΑριθμός9 = MyBase.Columns("Αριθμός9")
            Me.columnΑριθμός10 = MyBase.Columns("Αριθμός10")
            Me.columnΚείμενο6 = MyBase.Columns("Κείμενο6")
            Me.columnΚείμενο7 = MyBase.Columns("Κείμενο7")
            Me.columnΚείμενο8 = MyBase.Columns("Κείμενο8")
            Me.columnΚείμενο9 = MyBase.Columns("Κείμενο9")
            Me.columnΚείμενο10 = MyBase.Columns("Κείμενο10")
            Me.columnΠίνακας6 = MyBase.Columns("Πίνακας6")
            Me.columnΠίνακας7 = MyBase.Columns("Πίνακας7")
            Me.columnΠίνακας8 = MyBase.Columns("Πίνακας8")
            Me.columnΠίνακας9 = MyBase.Columns("Πίνακας9")
            Me.columnΠίνακας10 = MyBase.Columns("Πίνακας10")
            Me.columnΗμερομηνία6 = MyBase.Columns("Ημερομηνία6")
            Me.columnΗμερομηνία7 = MyBase.Columns("Ημερομηνία7")
            Me.columnΗμερομηνία8 = MyBase.Columns("Ημερομηνία8")
            Me.columnΗμερομηνία9 = MyBase.Columns("Ημερομηνία9")
            Me.columnΗμερομηνία10 = MyBase.Columns("Ημερομηνία10")
            Me.columnΚεντρικόGUID = MyBase.Columns("ΚεντρικόGUID")
            Me.columnΗμερομηνίαΑνοίγματος = MyBase.Columns("ΗμερομηνίαΑνοίγματος")
            Me.columnΓΓΠΣΑριθμόςΦοροκάρτας = MyBase.Columns("ΓΓΠΣΑριθμόςΦοροκάρτας")
            Me.columnΚλειδίΕπικοινωνίαςGUID = MyBase.Columns("ΚλειδίΕπικοινωνίαςGUID")
            Me.columnΧώρα = MyBase.Columns("Χώρα")
            Me.columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις = MyBase.Columns("ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις")
            Me.columnΣυναλλΟμάδαGUID = MyBase.Columns("ΣυναλλΟμάδαGUID")
            Me.columnΣυναλλΚατηγορίαGUID = MyBase.Columns("ΣυναλλΚατηγορίαGUID")
            Me.columnΣυναλλΥποκατηγορίαGUID = MyBase.Columns("ΣυναλλΥποκατηγορίαGUID")
            Me.columnLastUpdate = MyBase.Columns("LastUpdate")
            Me.columnΑριθμός11 = MyBase.Columns("Αριθμός11")
            Me.columnΑριθμός12 = MyBase.Columns("Αριθμός12")
            Me.columnΑριθμός13 = MyBase.Columns("Αριθμός13")
            Me.columnΑριθμός14 = MyBase.Columns("Αριθμός14")
            Me.columnΑριθμός15 = MyBase.Columns("Αριθμός15")
            Me.columnΑριθμός16 = MyBase.Columns("Αριθμός16")
            Me.columnΑριθμός17 = MyBase.Columns("Αριθμός17")
            Me.columnΑριθμός18 = MyBase.Columns("Αριθμός18")
            Me.columnΑριθμός19 = MyBase.Columns("Αριθμός19")
            Me.columnΕχειΚάρταΜέλους = MyBase.Columns("ΕχειΚάρταΜέλους")
            Me.columnΚωδικόςSearchAny = MyBase.Columns("ΚωδικόςSearchAny")
            Me.columnΕπωνυμίαSearchAny = MyBase.Columns("ΕπωνυμίαSearchAny")
            Me.columnΜόνοΓιαΔιακίνησηΕιδών = MyBase.Columns("ΜόνοΓιαΔιακίνησηΕιδών")
            Me.columnΜόνοΤαΕίδηΤουΤιμοκαταλόγου = MyBase.Columns("ΜόνοΤαΕίδηΤουΤιμοκαταλόγου")
            Me.columnΥπεύθυνος = MyBase.Columns("Υπεύθυνος")
            Me.columnΕίδηΦασόνΕπικGUID = MyBase.Columns("ΕίδηΦασόνΕπικGUID")
            Me.columnΛογιστικήΟμάδαGUID = MyBase.Columns("ΛογιστικήΟμάδαGUID")
            Me.columnΊδιώτης = MyBase.Columns("Ίδιώτης")
            Me.columnΌριοΠόντων = MyBase.Columns("ΌριοΠόντων")
        End Sub
        
    End Class
    
End Class
