Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΚινήσειςΕιδώνDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΚινήσειςΕιδώνRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnΠαραστατικόGUID As Global.System.Data.DataColumn
        
        Private columnΕίδουςGUID As Global.System.Data.DataColumn
        
        Private columnΠοσότητα As Global.System.Data.DataColumn
        
        Private columnΤιμή As Global.System.Data.DataColumn
        
        Private columnΑξίαΕκπτωσης As Global.System.Data.DataColumn
        
        Private columnΚατηγορίαΦΠΑΕιδώνGUID As Global.System.Data.DataColumn
        
        Private columnΑξία As Global.System.Data.DataColumn
        
        Private columnΑξίαΦΠΑ As Global.System.Data.DataColumn
        
        Private columnΤελικήΑξία As Global.System.Data.DataColumn
        
        Private columnΣχόλιο As Global.System.Data.DataColumn
        
        Private columnΠοσοστόΕκπτωσης As Global.System.Data.DataColumn
        
        Private columnΣειρά As Global.System.Data.DataColumn
        
        Private columnΧρώμαGUID As Global.System.Data.DataColumn
        
        Private columnΜέγεθοςGUID As Global.System.Data.DataColumn
        
        Private columnΠαρτίδαςGUID As Global.System.Data.DataColumn
        
        Private columnΑυτόματοΣχόλιοΓραμμής As Global.System.Data.DataColumn
        
        Private columnΑΠΧ_GUID As Global.System.Data.DataColumn
        
        Private columnΜονάδαΜέτρησηςGUID As Global.System.Data.DataColumn
        
        Private columnΠοσότηταΜονάδαΜέτρησης As Global.System.Data.DataColumn
        
        Private columnΠοσοστόΕκπτ1 As Global.System.Data.DataColumn
        
        Private columnΑξίαΕκπτ1 As Global.System.Data.DataColumn
        
        Private columnΕιδικόΚείμενο1 As Global.System.Data.DataColumn
        
        Private columnΕιδικόΚείμενο2 As Global.System.Data.DataColumn
        
        Private columnΠοσοστόΚρατήσεων As Global.System.Data.DataColumn
        
        Private columnΑξίαΚρατήσεων As Global.System.Data.DataColumn
        
        Private columnΕιδικήΑξία1 As Global.System.Data.DataColumn
        
        Private columnΕιδικήΑξία2 As Global.System.Data.DataColumn
        
        Private columnΕιδικήΑξία3 As Global.System.Data.DataColumn
        
        Private columnInt1 As Global.System.Data.DataColumn
        
        Private columnΣΝΕίδους As Global.System.Data.DataColumn
        
        Private columnΤιμήΜονΜέτρησης As Global.System.Data.DataColumn
        
        Private columnLastUpdate As Global.System.Data.DataColumn
        
        Private columnNum1ForRecalc As Global.System.Data.DataColumn
        
        Private columnΣυντΧρεώσηςΠοσότητας As Global.System.Data.DataColumn
        
        Private columnΣυντΠίστωσηςΠοσότητας As Global.System.Data.DataColumn
        
        Private columnΣυντΧρεώσηςΑξίας As Global.System.Data.DataColumn
        
        Private columnΣυντΠίστωσηςΑξίας As Global.System.Data.DataColumn
        
        Private columnΑκυρωμένο As Global.System.Data.DataColumn
        
        Private columnΚείμενο1 As Global.System.Data.DataColumn
        
        Private columnΚείμενο2 As Global.System.Data.DataColumn
        
        Private columnΚείμενο3 As Global.System.Data.DataColumn
        
        Private columnΚείμενο4 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία1 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία2 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία3 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία4 As Global.System.Data.DataColumn
        
        Private columnΑριθμός1 As Global.System.Data.DataColumn
        
        Private columnΑριθμός2 As Global.System.Data.DataColumn
        
        Private columnΑριθμός3 As Global.System.Data.DataColumn
        
        Private columnΑριθμός4 As Global.System.Data.DataColumn
        
        Private columnΚωδικόςΕίδους As Global.System.Data.DataColumn
        
        Private columnCE As Global.System.Data.DataColumn
        
        Private columnΕλεγχος As Global.System.Data.DataColumn
        
        Private columnΕργουGUID As Global.System.Data.DataColumn
        
        Private columnΣυνΚαθαρόΒάρος As Global.System.Data.DataColumn
        
        Private columnΣυνΜικτόΒάρος As Global.System.Data.DataColumn
        
        Private columnΚόλα As Global.System.Data.DataColumn
        
        Private columnΕίδηΚλάσηΦΠΑ As Global.System.Data.DataColumn
        
        Private columnΔώρο As Global.System.Data.DataColumn
        
        Private columnΠεριγραφήΕίδους As Global.System.Data.DataColumn
        
        Private columnΠεριγραφήΜονΜέτρησης As Global.System.Data.DataColumn
        
        Private columnΑναλογίαΜονΜέτρησης As Global.System.Data.DataColumn
        
        Private columnΣυνδεδεμένοςΛογαριασμός As Global.System.Data.DataColumn
        
        Private columnΣυνΚαθαρόΒάροςΚιβωτίου As Global.System.Data.DataColumn
        
        Private columnΣυνΜικτόΒάροςΚιβωτίου As Global.System.Data.DataColumn
        
        Private columnΣχόλια As Global.System.Data.DataColumn
        
        Private columnΣυντΠοσότΠαραγγΠωλ As Global.System.Data.DataColumn
        
        Private columnΣυντΠοσότΠαραγγΑγο As Global.System.Data.DataColumn
        
        Private columnΟξύτητα As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠαραστατικόGUID = New Global.System.Data.DataColumn("ΠαραστατικόGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικόGUID)
            Me.columnΕίδουςGUID = New Global.System.Data.DataColumn("ΕίδουςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕίδουςGUID)
            Me.columnΠοσότητα = New Global.System.Data.DataColumn("Ποσότητα", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠοσότητα)
            Me.columnΤιμή = New Global.System.Data.DataColumn("Τιμή", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤιμή)
            Me.columnΑξίαΕκπτωσης = New Global.System.Data.DataColumn("ΑξίαΕκπτωσης", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξίαΕκπτωσης)
            Me.columnΚατηγορίαΦΠΑΕιδώνGUID = New Global.System.Data.DataColumn("ΚατηγορίαΦΠΑΕιδώνGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚατηγορίαΦΠΑΕιδώνGUID)
            Me.columnΑξία = New Global.System.Data.DataColumn("Αξία", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξία)
            Me.columnΑξίαΦΠΑ = New Global.System.Data.DataColumn("ΑξίαΦΠΑ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξίαΦΠΑ)
            Me.columnΤελικήΑξία = New Global.System.Data.DataColumn("ΤελικήΑξία", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤελικήΑξία)
            Me.columnΣχόλιο = New Global.System.Data.DataColumn("Σχόλιο", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣχόλιο)
            Me.columnΠοσοστόΕκπτωσης = New Global.System.Data.DataColumn("ΠοσοστόΕκπτωσης", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠοσοστόΕκπτωσης)
            Me.columnΣειρά = New Global.System.Data.DataColumn("Σειρά", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣειρά)
            Me.columnΧρώμαGUID = New Global.System.Data.DataColumn("ΧρώμαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρώμαGUID)
            Me.columnΜέγεθοςGUID = New Global.System.Data.DataColumn("ΜέγεθοςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜέγεθοςGUID)
            Me.columnΠαρτίδαςGUID = New Global.System.Data.DataColumn("ΠαρτίδαςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαρτίδαςGUID)
            Me.columnΑυτόματοΣχόλιοΓραμμής = New Global.System.Data.DataColumn("ΑυτόματοΣχόλιοΓραμμής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑυτόματοΣχόλιοΓραμμής)
            Me.columnΑΠΧ_GUID = New Global.System.Data.DataColumn("ΑΠΧ_GUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΠΧ_GUID)
            Me.columnΜονάδαΜέτρησηςGUID = New Global.System.Data.DataColumn("ΜονάδαΜέτρησηςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜονάδαΜέτρησηςGUID)
            Me.columnΠοσότηταΜονάδαΜέτρησης = New Global.System.Data.DataColumn("ΠοσότηταΜονάδαΜέτρησης", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠοσότηταΜονάδαΜέτρησης)
            Me.columnΠοσοστόΕκπτ1 = New Global.System.Data.DataColumn("ΠοσοστόΕκπτ1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠοσοστόΕκπτ1)
            Me.columnΑξίαΕκπτ1 = New Global.System.Data.DataColumn("ΑξίαΕκπτ1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξίαΕκπτ1)
            Me.columnΕιδικόΚείμενο1 = New Global.System.Data.DataColumn("ΕιδικόΚείμενο1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδικόΚείμενο1)
            Me.columnΕιδικόΚείμενο2 = New Global.System.Data.DataColumn("ΕιδικόΚείμενο2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδικόΚείμενο2)
            Me.columnΠοσοστόΚρατήσεων = New Global.System.Data.DataColumn("ΠοσοστόΚρατήσεων", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠοσοστόΚρατήσεων)
            Me.columnΑξίαΚρατήσεων = New Global.System.Data.DataColumn("ΑξίαΚρατήσεων", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξίαΚρατήσεων)
            Me.columnΕιδικήΑξία1 = New Global.System.Data.DataColumn("ΕιδικήΑξία1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδικήΑξία1)
            Me.columnΕιδικήΑξία2 = New Global.System.Data.DataColumn("ΕιδικήΑξία2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδικήΑξία2)
            Me.columnΕιδικήΑξία3 = New Global.System.Data.DataColumn("ΕιδικήΑξία3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδικήΑξία3)
            Me.columnInt1 = New Global.System.Data.DataColumn("Int1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInt1)
            Me.columnΣΝΕίδους = New Global.System.Data.DataColumn("ΣΝΕίδους", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣΝΕίδους)
            Me.columnΤιμήΜονΜέτρησης = New Global.System.Data.DataColumn("ΤιμήΜονΜέτρησης", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤιμήΜονΜέτρησης)
            Me.columnLastUpdate = New Global.System.Data.DataColumn("LastUpdate", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdate)
            Me.columnNum1ForRecalc = New Global.System.Data.DataColumn("Num1ForRecalc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum1ForRecalc)
            Me.columnΣυντΧρεώσηςΠοσότητας = New Global.System.Data.DataColumn("ΣυντΧρεώσηςΠοσότητας", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυντΧρεώσηςΠοσότητας)
            Me.columnΣυντΠίστωσηςΠοσότητας = New Global.System.Data.DataColumn("ΣυντΠίστωσηςΠοσότητας", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυντΠίστωσηςΠοσότητας)
            Me.columnΣυντΧρεώσηςΑξίας = New Global.System.Data.DataColumn("ΣυντΧρεώσηςΑξίας", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυντΧρεώσηςΑξίας)
            Me.columnΣυντΠίστωσηςΑξίας = New Global.System.Data.DataColumn("ΣυντΠίστωσηςΑξίας", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυντΠίστωσηςΑξίας)
            Me.columnΑκυρωμένο = New Global.System.Data.DataColumn("Ακυρωμένο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑκυρωμένο)
            Me.columnΚείμενο1 = New Global.System.Data.DataColumn("Κείμενο1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο1)
            Me.columnΚείμενο2 = New Global.System.Data.DataColumn("Κείμενο2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο2)
            Me.columnΚείμενο3 = New Global.System.Data.DataColumn("Κείμενο3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο3)
            Me.columnΚείμενο4 = New Global.System.Data.DataColumn("Κείμενο4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο4)
            Me.columnΗμερομηνία1 = New Global.System.Data.DataColumn("Ημερομηνία1", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία1)
            Me.columnΗμερομηνία2 = New Global.System.Data.DataColumn("Ημερομηνία2", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία2)
            Me.columnΗμερομηνία3 = New Global.System.Data.DataColumn("Ημερομηνία3", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία3)
            Me.columnΗμερομηνία4 = New Global.System.Data.DataColumn("Ημερομηνία4", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία4)
            Me.columnΑριθμός1 = New Global.System.Data.DataColumn("Αριθμός1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός1)
            Me.columnΑριθμός2 = New Global.System.Data.DataColumn("Αριθμός2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός2)
            Me.columnΑριθμός3 = New Global.System.Data.DataColumn("Αριθμός3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός3)
            Me.columnΑριθμός4 = New Global.System.Data.DataColumn("Αριθμός4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός4)
            Me.columnΚωδικόςΕίδους = New Global.System.Data.DataColumn("ΚωδικόςΕίδους", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςΕίδους)
            Me.columnCE = New Global.System.Data.DataColumn("CE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCE)
            Me.columnΕλεγχος = New Global.System.Data.DataColumn("Ελεγχος", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕλεγχος)
            Me.columnΕργουGUID = New Global.System.Data.DataColumn("ΕργουGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕργουGUID)
            Me.columnΣυνΚαθαρόΒάρος = New Global.System.Data.DataColumn("ΣυνΚαθαρόΒάρος", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυνΚαθαρόΒάρος)
            Me.columnΣυνΜικτόΒάρος = New Global.System.Data.DataColumn("ΣυνΜικτόΒάρος", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυνΜικτόΒάρος)
            Me.columnΚόλα = New Global.System.Data.DataColumn("Κόλα", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚόλα)
            Me.columnΕίδηΚλάσηΦΠΑ = New Global.System.Data.DataColumn("ΕίδηΚλάσηΦΠΑ", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕίδηΚλάσηΦΠΑ)
            Me.columnΔώρο = New Global.System.Data.DataColumn("Δώρο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔώρο)
            Me.columnΠεριγραφήΕίδους = New Global.System.Data.DataColumn("ΠεριγραφήΕίδους", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφήΕίδους)
            Me.columnΠεριγραφήΜονΜέτρησης = New Global.System.Data.DataColumn("ΠεριγραφήΜονΜέτρησης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφήΜονΜέτρησης)
            Me.columnΑναλογίαΜονΜέτρησης = New Global.System.Data.DataColumn("ΑναλογίαΜονΜέτρησης", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑναλογίαΜονΜέτρησης)
            Me.columnΣυνδεδεμένοςΛογαριασμός = New Global.System.Data.DataColumn("ΣυνδεδεμένοςΛογαριασμός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυνδεδεμένοςΛογαριασμός)
            Me.columnΣυνΚαθαρόΒάροςΚιβωτίου = New Global.System.Data.DataColumn("ΣυνΚαθαρόΒάροςΚιβωτίου", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυνΚαθαρόΒάροςΚιβωτίου)
            Me.columnΣυνΜικτόΒάροςΚιβωτίου = New Global.System.Data.DataColumn("ΣυνΜικτόΒάροςΚιβωτίου", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυνΜικτόΒάροςΚιβωτίου)
            Me.columnΣχόλια = New Global.System.Data.DataColumn("Σχόλια", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣχόλια)
            Me.columnΣυντΠοσότΠαραγγΠωλ = New Global.System.Data.DataColumn("ΣυντΠοσότΠαραγγΠωλ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυντΠοσότΠαραγγΠωλ)
            Me.columnΣυντΠοσότΠαραγγΑγο = New Global.System.Data.DataColumn("ΣυντΠοσότΠαραγγΑγο", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυντΠοσότΠαραγγΑγο)
            Me.columnΟξύτητα = New Global.System.Data.DataColumn("Οξύτητα", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΟξύτητα)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, True))
            Me.columnid.AllowDBNull = False
            Me.columnid.Unique = True
            Me.columnΣχόλιο.MaxLength = Integer.MaxValue
            Me.columnΑυτόματοΣχόλιοΓραμμής.MaxLength = 100
            Me.columnΕιδικόΚείμενο1.MaxLength = Integer.MaxValue
            Me.columnΕιδικόΚείμενο2.MaxLength = Integer.MaxValue
            Me.columnΚείμενο1.MaxLength = 255
            Me.columnΚείμενο2.MaxLength = 255
            Me.columnΚείμενο3.MaxLength = 255
            Me.columnΚείμενο4.MaxLength = 255
            Me.columnΚωδικόςΕίδους.MaxLength = Integer.MaxValue
            Me.columnΠεριγραφήΕίδους.MaxLength = 100
            Me.columnΠεριγραφήΜονΜέτρησης.MaxLength = 20
            Me.columnΣυνδεδεμένοςΛογαριασμός.MaxLength = 20
            Me.columnΣχόλια.MaxLength = Integer.MaxValue
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΚινήσειςΕιδώνRow() As ΚινήσειςΕιδώνRow
            Return CType(Me.NewRow,ΚινήσειςΕιδώνRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΚινήσειςΕιδώνRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΚινήσειςΕιδώνRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΚινήσειςΕιδώνRowChanged(Me, New ΚινήσειςΕιδώνRowChangeEvent(CType(e.Row,ΚινήσειςΕιδώνRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΚινήσειςΕιδώνRowChanging(Me, New ΚινήσειςΕιδώνRowChangeEvent(CType(e.Row,ΚινήσειςΕιδώνRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΚινήσειςΕιδώνRowDeleted(Me, New ΚινήσειςΕιδώνRowChangeEvent(CType(e.Row,ΚινήσειςΕιδώνRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΚινήσειςΕιδώνRowDeleting(Me, New ΚινήσειςΕιδώνRowChangeEvent(CType(e.Row,ΚινήσειςΕιδώνRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveΚινήσειςΕιδώνRow(ByVal row As ΚινήσειςΕιδώνRow)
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
            attribute2.FixedValue = "ΚινήσειςΕιδώνDataTable"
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
    
End Class
