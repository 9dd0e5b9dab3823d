Option Strict Off
Option Explicit On

Partial Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΠαραστατικάDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΠαραστατικάRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ημερομηνία3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ημερομηνία4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Αριθμός1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Αριθμός2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Αριθμός3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Αριθμός4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣυσκευασίαKόλαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυσκευασίαKόλα
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣυσκευασίαΕίδοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυσκευασίαΕίδος
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣυσκευασίαΠεριεχόμενοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυσκευασίαΠεριεχόμενο
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣυσκευασίαPickingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυσκευασίαPicking
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑΠΧ_GUID_ΑπόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΠΧ_GUID_Από
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΓΓΠΣΑριθμόςΦοροκάρταςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΓΓΠΣΑριθμόςΦοροκάρτας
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑκυρωτικόGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑκυρωτικόGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΠαραλαβώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραλαβών
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΕκδότηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκδότης
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΑρΚυκλΣυναλλColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑρΚυκλΣυναλλ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΣυνολικήΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυνολικήΠοσότητα
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΕργουGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕργουGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΤιμοκατάλογοςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤιμοκατάλογοςGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ΠόντοιColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠόντοι
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(False)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ΠαραστατικάRow
            Get
                Return CType(Me.Rows(index),ΠαραστατικάRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΠαραστατικάRowChanging As ΠαραστατικάRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΠαραστατικάRowChanged As ΠαραστατικάRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΠαραστατικάRowDeleting As ΠαραστατικάRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ΠαραστατικάRowDeleted As ΠαραστατικάRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddΠαραστατικάRow(ByVal row As ΠαραστατικάRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddΠαραστατικάRow( _
                    ByVal id As System.Guid,  _
                    ByVal Αριθμός As Long,  _
                    ByVal ΣυναλλασσόμενοςGUID As System.Guid,  _
                    ByVal ΗμερομηνίαΔημιουργίας As Date,  _
                    ByVal ΗμερομηνίαΠαραστατικού As Date,  _
                    ByVal ΗμερομηνίαΕναρξηςΑποστολής As Date,  _
                    ByVal ΔιεύθυνσηΠαράδοσηςGUID As System.Guid,  _
                    ByVal ΔιεύθυνσηΠαράδοσης As String,  _
                    ByVal Παρατήρηση As String,  _
                    ByVal Παραστατικό As String,  _
                    ByVal ΚωδικόςΠαραστατικούGUID As System.Guid,  _
                    ByVal Εκτυπωμένο As Boolean,  _
                    ByVal Κλειδωμένο As Boolean,  _
                    ByVal Αριθμημένο As Boolean,  _
                    ByVal ΚατηγορίαΦΠΑGUID As System.Guid,  _
                    ByVal ΤρόποςΠληρωμήςGUID As System.Guid,  _
                    ByVal ΣκοπόςΔιακίνησης As String,  _
                    ByVal ΗμερομηνίαΕξόφλησης As Date,  _
                    ByVal ΣχετικήΕίσπραξηΠληρωμήΠαρGUID As System.Guid,  _
                    ByVal ΣεΕκκρεμότητα As Boolean,  _
                    ByVal ΠροσΜετασχ As System.Guid,  _
                    ByVal ΕίναιΑκυρωμένο As Boolean,  _
                    ByVal ΑριθμόςΑκυρωτικού As Long,  _
                    ByVal ΗμερομηνίαΑκυρωτικού As Date,  _
                    ByVal ΑκυρωτικόΠαραστατικό As String,  _
                    ByVal ΑξίαΚίνησηςΕιδών As Decimal,  _
                    ByVal ΑξίαΚίνησηςΧρηματ As Decimal,  _
                    ByVal ΑΠΧ_GUID As System.Guid,  _
                    ByVal ΠωλητήςID As System.Guid,  _
                    ByVal ΩραΑποστολής As Date,  _
                    ByVal ΑυτοκίνητοID As System.Guid,  _
                    ByVal ΕιδικόΚείμενο1 As String,  _
                    ByVal ΕιδικόΚείμενο2 As String,  _
                    ByVal Αιτιολογία As String,  _
                    ByVal ΚαθαρήΑξία As Decimal,  _
                    ByVal ΑξίαΦΠΑ As Decimal,  _
                    ByVal Κρατήσεις As Decimal,  _
                    ByVal Πληρωτέο As Decimal,  _
                    ByVal ΚρατήσειςGUID As System.Guid,  _
                    ByVal Flag1 As Boolean,  _
                    ByVal ΣΝGuid As System.Guid,  _
                    ByVal Συναλ1ΑποστολέαςGUID As System.Guid,  _
                    ByVal Συναλ2ΕντολέαςGUID As System.Guid,  _
                    ByVal Συναλ3ΠαραλήπτηςGUID As System.Guid,  _
                    ByVal Συναλ1ΑποστολέαςΧρέωση As Boolean,  _
                    ByVal Συναλ2ΕντολέαςΧρέωση As Boolean,  _
                    ByVal Συναλ3ΠαραλήπτηςΧρέωση As Boolean,  _
                    ByVal Flag2 As Boolean,  _
                    ByVal Αξία1 As Single,  _
                    ByVal ΑυτοκίνητοΣυναλλGUID As System.Guid,  _
                    ByVal Σχετικά As String,  _
                    ByVal ΑριθμητήςΗμερολογίουGUID As System.Guid,  _
                    ByVal ΑριθμόςΗμερολογίου As Integer,  _
                    ByVal ΠαραστατικόΗμερολογίου As String,  _
                    ByVal ΗμερομηνίαΗμερολογίου As Date,  _
                    ByVal flag3 As Boolean,  _
                    ByVal GuidForUpdate As System.Guid,  _
                    ByVal LastUpdate As Date,  _
                    ByVal ΣυντΧρεώσηςΣυναλ As Integer,  _
                    ByVal ΣυντΠίστωσηςΣυναλ As Integer,  _
                    ByVal ΣυνδεδεμένοΠαραστGUID As System.Guid,  _
                    ByVal Συναλ4ΤελικόςΑγοραστήςGUID As System.Guid,  _
                    ByVal Κείμενο1 As String,  _
                    ByVal Κείμενο2 As String,  _
                    ByVal Κείμενο3 As String,  _
                    ByVal Κείμενο4 As String,  _
                    ByVal Ημερομηνία1 As Date,  _
                    ByVal Ημερομηνία2 As Date,  _
                    ByVal Ημερομηνία3 As Date,  _
                    ByVal Ημερομηνία4 As Date,  _
                    ByVal Αριθμός1 As Single,  _
                    ByVal Αριθμός2 As Single,  _
                    ByVal Αριθμός3 As Single,  _
                    ByVal Αριθμός4 As Single,  _
                    ByVal ΣυσκευασίαKόλα As Single,  _
                    ByVal ΣυσκευασίαΕίδος As String,  _
                    ByVal ΣυσκευασίαΠεριεχόμενο As String,  _
                    ByVal ΣυσκευασίαPicking As String,  _
                    ByVal ΑΠΧ_GUID_Από As System.Guid,  _
                    ByVal ΓΓΠΣΑριθμόςΦοροκάρτας As String,  _
                    ByVal ΑκυρωτικόGUID As System.Guid,  _
                    ByVal Παραλαβών As String,  _
                    ByVal Εκδότης As String,  _
                    ByVal ΑρΚυκλΣυναλλ As String,  _
                    ByVal ΣυνολικήΠοσότητα As Decimal,  _
                    ByVal ΕργουGUID As System.Guid,  _
                    ByVal ΤιμοκατάλογοςGUID As System.Guid,  _
                    ByVal Πόντοι As Decimal) As ΠαραστατικάRow
            Dim rowΠαραστατικάRow As ΠαραστατικάRow = CType(Me.NewRow,ΠαραστατικάRow)
            Dim columnValuesArray() As Object = New Object() {id, Αριθμός, ΣυναλλασσόμενοςGUID, ΗμερομηνίαΔημιουργίας, ΗμερομηνίαΠαραστατικού, ΗμερομηνίαΕναρξηςΑποστολής, ΔιεύθυνσηΠαράδοσηςGUID, ΔιεύθυνσηΠαράδοσης, Παρατήρηση, Παραστατικό, ΚωδικόςΠαραστατικούGUID, Εκτυπωμένο, Κλειδωμένο, Αριθμημένο, ΚατηγορίαΦΠΑGUID, ΤρόποςΠληρωμήςGUID, ΣκοπόςΔιακίνησης, ΗμερομηνίαΕξόφλησης, ΣχετικήΕίσπραξηΠληρωμήΠαρGUID, ΣεΕκκρεμότητα, ΠροσΜετασχ, ΕίναιΑκυρωμένο, ΑριθμόςΑκυρωτικού, ΗμερομηνίαΑκυρωτικού, ΑκυρωτικόΠαραστατικό, ΑξίαΚίνησηςΕιδών, ΑξίαΚίνησηςΧρηματ, ΑΠΧ_GUID, ΠωλητήςID, ΩραΑποστολής, ΑυτοκίνητοID, ΕιδικόΚείμενο1, ΕιδικόΚείμενο2, Αιτιολογία, ΚαθαρήΑξία, ΑξίαΦΠΑ, Κρατήσεις, Πληρωτέο, ΚρατήσειςGUID, Flag1, ΣΝGuid, Συναλ1ΑποστολέαςGUID, Συναλ2ΕντολέαςGUID, Συναλ3ΠαραλήπτηςGUID, Συναλ1ΑποστολέαςΧρέωση, Συναλ2ΕντολέαςΧρέωση, Συναλ3ΠαραλήπτηςΧρέωση, Flag2, Αξία1, ΑυτοκίνητοΣυναλλGUID, Σχετικά, ΑριθμητήςΗμερολογίουGUID, ΑριθμόςΗμερολογίου, ΠαραστατικόΗμερολογίου, ΗμερομηνίαΗμερολογίου, flag3, GuidForUpdate, LastUpdate, ΣυντΧρεώσηςΣυναλ, ΣυντΠίστωσηςΣυναλ, ΣυνδεδεμένοΠαραστGUID, Συναλ4ΤελικόςΑγοραστήςGUID, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Ημερομηνία1, Ημερομηνία2, Ημερομηνία3, Ημερομηνία4, Αριθμός1, Αριθμός2, Αριθμός3, Αριθμός4, ΣυσκευασίαKόλα, ΣυσκευασίαΕίδος, ΣυσκευασίαΠεριεχόμενο, ΣυσκευασίαPicking, ΑΠΧ_GUID_Από, ΓΓΠΣΑριθμόςΦοροκάρτας, Nothing, ΑκυρωτικόGUID, Παραλαβών, Εκδότης, ΑρΚυκλΣυναλλ, ΣυνολικήΠοσότητα, ΕργουGUID, ΤιμοκατάλογοςGUID, Πόντοι}
            rowΠαραστατικάRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΠαραστατικάRow)
            Return rowΠαραστατικάRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As System.Guid) As ΠαραστατικάRow
            Return CType(Me.Rows.Find(New Object() {id}),ΠαραστατικάRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΠαραστατικάDataTable = CType(MyBase.Clone,ΠαραστατικάDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΠαραστατικάDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΑριθμός = MyBase.Columns("Αριθμός")
            Me.columnΣυναλλασσόμενοςGUID = MyBase.Columns("ΣυναλλασσόμενοςGUID")
            Me.columnΗμερομηνίαΔημιουργίας = MyBase.Columns("ΗμερομηνίαΔημιουργίας")
            Me.columnΗμερομηνίαΠαραστατικού = MyBase.Columns("ΗμερομηνίαΠαραστατικού")
            Me.columnΗμερομηνίαΕναρξηςΑποστολής = MyBase.Columns("ΗμερομηνίαΕναρξηςΑποστολής")
            Me.columnΔιεύθυνσηΠαράδοσηςGUID = MyBase.Columns("ΔιεύθυνσηΠαράδοσηςGUID")
            Me.columnΔιεύθυνσηΠαράδοσης = MyBase.Columns("ΔιεύθυνσηΠαράδοσης")
            Me.columnΠαρατήρηση = MyBase.Columns("Παρατήρηση")
            Me.columnΠαραστατικό = MyBase.Columns("Παραστατικό")
            Me.columnΚωδικόςΠαραστατικούGUID = MyBase.Columns("ΚωδικόςΠαραστατικούGUID")
            Me.columnΕκτυπωμένο = MyBase.Columns("Εκτυπωμένο")
            Me.columnΚλειδωμένο = MyBase.Columns("Κλειδωμένο")
            Me.columnΑριθμημένο = MyBase.Columns("Αριθμημένο")
            Me.columnΚατηγορίαΦΠΑGUID = MyBase.Columns("ΚατηγορίαΦΠΑGUID")
            Me.columnΤρόποςΠληρωμήςGUID = MyBase.Columns("ΤρόποςΠληρωμήςGUID")
            Me.columnΣκοπόςΔιακίνησης = MyBase.Columns("ΣκοπόςΔιακίνησης")
            Me.columnΗμερομηνίαΕξόφλησης = MyBase.Columns("ΗμερομηνίαΕξόφλησης")
            Me.columnΣχετικήΕίσπραξηΠληρωμήΠαρGUID = MyBase.Columns("ΣχετικήΕίσπραξηΠληρωμήΠαρGUID")
            Me.columnΣεΕκκρεμότητα = MyBase.Columns("ΣεΕκκρεμότητα")
            Me.columnΠροσΜετασχ = MyBase.Columns("ΠροσΜετασχ")
            Me.columnΕίναιΑκυρωμένο = MyBase.Columns("ΕίναιΑκυρωμένο")
            Me.columnΑριθμόςΑκυρωτικού = MyBase.Columns("ΑριθμόςΑκυρωτικού")
            Me.columnΗμερομηνίαΑκυρωτικού = MyBase.Columns("ΗμερομηνίαΑκυρωτικού")
            Me.columnΑκυρωτικόΠαραστατικό = MyBase.Columns("ΑκυρωτικόΠαραστατικό")
            Me.columnΑξίαΚίνησηςΕιδών = MyBase.Columns("ΑξίαΚίνησηςΕιδών")
            Me.columnΑξίαΚίνησηςΧρηματ = MyBase.Columns("ΑξίαΚίνησηςΧρηματ")
            Me.columnΑΠΧ_GUID = MyBase.Columns("ΑΠΧ_GUID")
            Me.columnΠωλητήςID = MyBase.Columns("ΠωλητήςID")
            Me.columnΩραΑποστολής = MyBase.Columns("ΩραΑποστολής")
            Me.columnΑυτοκίνητοID = MyBase.Columns("ΑυτοκίνητοID")
            Me.columnΕιδικόΚείμενο1 = MyBase.Columns("ΕιδικόΚείμενο1")
            Me.columnΕιδικόΚείμενο2 = MyBase.Columns("ΕιδικόΚείμενο2")
            Me.columnΑιτιολογία = MyBase.Columns("Αιτιολογία")
            Me.columnΚαθαρήΑξία = MyBase.Columns("ΚαθαρήΑξία")
            Me.columnΑξίαΦΠΑ = MyBase.Columns("ΑξίαΦΠΑ")
            Me.columnΚρατήσεις = MyBase.Columns("Κρατήσεις")
            Me.columnΠληρωτέο = MyBase.Columns("Πληρωτέο")
            Me.columnΚρατήσειςGUID = MyBase.Columns("ΚρατήσειςGUID")
            Me.columnFlag1 = MyBase.Columns("Flag1")
            Me.columnΣΝGuid = MyBase.Columns("ΣΝGuid")
            Me.columnΣυναλ1ΑποστολέαςGUID = MyBase.Columns("Συναλ1ΑποστολέαςGUID")
            Me.columnΣυναλ2ΕντολέαςGUID = MyBase.Columns("Συναλ2ΕντολέαςGUID")
            Me.columnΣυναλ3ΠαραλήπτηςGUID = MyBase.Columns("Συναλ3ΠαραλήπτηςGUID")
            Me.columnΣυναλ1ΑποστολέαςΧρέωση = MyBase.Columns("Συναλ1ΑποστολέαςΧρέωση")
            Me.columnΣυναλ2ΕντολέαςΧρέωση = MyBase.Columns("Συναλ2ΕντολέαςΧρέωση")
            Me.columnΣυναλ3ΠαραλήπτηςΧρέωση = MyBase.Columns("Συναλ3ΠαραλήπτηςΧρέωση")
            Me.columnFlag2 = MyBase.Columns("Flag2")
            Me.columnΑξία1 = MyBase.Columns("Αξία1")
            Me.columnΑυτοκίνητοΣυναλλGUID = MyBase.Columns("ΑυτοκίνητοΣυναλλGUID")
            Me.columnΣχετικά = MyBase.Columns("Σχετικά")
            Me.columnΑριθμητήςΗμερολογίουGUID = MyBase.Columns("ΑριθμητήςΗμερολογίουGUID")
            Me.columnΑριθμόςΗμερολογίου = MyBase.Columns("ΑριθμόςΗμερολογίου")
            Me.columnΠαραστατικόΗμερολογίου = MyBase.Columns("ΠαραστατικόΗμερολογίου")
            Me.columnΗμερομηνίαΗμερολογίου = MyBase.Columns("ΗμερομηνίαΗμερολογίου")
            Me.columnflag3 = MyBase.Columns("flag3")
            Me.columnGuidForUpdate = MyBase.Columns("GuidForUpdate")
            Me.columnLastUpdate = MyBase.Columns("LastUpdate")
            Me.columnΣυντΧρεώσηςΣυναλ = MyBase.Columns("ΣυντΧρεώσηςΣυναλ")
            Me.columnΣυντΠίστωσηςΣυναλ = MyBase.Columns("ΣυντΠίστωσηςΣυναλ")
            Me.columnΣυνδεδεμένοΠαραστGUID = MyBase.Columns("ΣυνδεδεμένοΠαραστGUID")
            Me.columnΣυναλ4ΤελικόςΑγοραστήςGUID = MyBase.Columns("Συναλ4ΤελικόςΑγοραστήςGUID")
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
            Me.columnΣυσκευασίαKόλα = MyBase.Columns("ΣυσκευασίαKόλα")
            Me.columnΣυσκευασίαΕίδος = MyBase.Columns("ΣυσκευασίαΕίδος")
            Me.columnΣυσκευασίαΠεριεχόμενο = MyBase.Columns("ΣυσκευασίαΠεριεχόμενο")
            Me.columnΣυσκευασίαPicking = MyBase.Columns("ΣυσκευασίαPicking")
            Me.columnΑΠΧ_GUID_Από = MyBase.Columns("ΑΠΧ_GUID_Από")
            Me.columnΓΓΠΣΑριθμόςΦοροκάρτας = MyBase.Columns("ΓΓΠΣΑριθμόςΦοροκάρτας")
            Me.columnAA = MyBase.Columns("AA")
            Me.columnΑκυρωτικόGUID = MyBase.Columns("ΑκυρωτικόGUID")
            Me.columnΠαραλαβών = MyBase.Columns("Παραλαβών")
            Me.columnΕκδότης = MyBase.Columns("Εκδότης")
            Me.columnΑρΚυκλΣυναλλ = MyBase.Columns("ΑρΚυκλΣυναλλ")
            Me.columnΣυνολικήΠοσότητα = MyBase.Columns("ΣυνολικήΠοσότητα")
            Me.columnΕργουGUID = MyBase.Columns("ΕργουGUID")
            Me.columnΤιμοκατάλογοςGUID = MyBase.Columns("ΤιμοκατάλογοςGUID")
            Me.columnΠόντοι = MyBase.Columns("Πόντοι")
        End Sub
        
    End Class
    
End Class
