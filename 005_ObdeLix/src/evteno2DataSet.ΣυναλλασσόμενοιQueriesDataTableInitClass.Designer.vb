Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΣυναλλασσόμενοιQueriesDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΣυναλλασσόμενοιQueriesRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠόλη = New Global.System.Data.DataColumn("Πόλη", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠόλη)
            Me.columnΚατηγορίαΦΠΑGUID = New Global.System.Data.DataColumn("ΚατηγορίαΦΠΑGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚατηγορίαΦΠΑGUID)
            Me.columnΑΦΜ = New Global.System.Data.DataColumn("ΑΦΜ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΦΜ)
            Me.columnΤΚ = New Global.System.Data.DataColumn("ΤΚ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤΚ)
            Me.columnΚωδικός = New Global.System.Data.DataColumn("Κωδικός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικός)
            Me.columnΑνενεργός = New Global.System.Data.DataColumn("Ανενεργός", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑνενεργός)
            Me.columnΔΟΥGUID = New Global.System.Data.DataColumn("ΔΟΥGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔΟΥGUID)
            Me.columnΕπωνυμία = New Global.System.Data.DataColumn("Επωνυμία", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπωνυμία)
            Me.columnΚατηγορίαGUID = New Global.System.Data.DataColumn("ΚατηγορίαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚατηγορίαGUID)
            Me.columnWebSite = New Global.System.Data.DataColumn("WebSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWebSite)
            Me.columnΤηλέφωνα = New Global.System.Data.DataColumn("Τηλέφωνα", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤηλέφωνα)
            Me.columnΤηλέφωνο = New Global.System.Data.DataColumn("Τηλέφωνο", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤηλέφωνο)
            Me.columnΕναλΚωδικός = New Global.System.Data.DataColumn("ΕναλΚωδικός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕναλΚωδικός)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            Me.columnΔιεύθυνση = New Global.System.Data.DataColumn("Διεύθυνση", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔιεύθυνση)
            Me.columnΣχόλια = New Global.System.Data.DataColumn("Σχόλια", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣχόλια)
            Me.columnΤρόποςΠληρωμήςGUID = New Global.System.Data.DataColumn("ΤρόποςΠληρωμήςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤρόποςΠληρωμήςGUID)
            Me.columnΕπάγγελμα = New Global.System.Data.DataColumn("Επάγγελμα", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπάγγελμα)
            Me.columnΔΟΥ = New Global.System.Data.DataColumn("ΔΟΥ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔΟΥ)
            Me.columnΥπόλοιπο = New Global.System.Data.DataColumn("Υπόλοιπο", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΥπόλοιπο)
            Me.columnΠωλητήςID = New Global.System.Data.DataColumn("ΠωλητήςID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠωλητήςID)
            Me.columnΠοσοστό = New Global.System.Data.DataColumn("Ποσοστό", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠοσοστό)
            Me.columnΛογαριασμόςΓενΛογΩςΠελάτης = New Global.System.Data.DataColumn("ΛογαριασμόςΓενΛογΩςΠελάτης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΛογαριασμόςΓενΛογΩςΠελάτης)
            Me.columnΛογαριασμόςΓενΛογΩςΠρομηθευτής = New Global.System.Data.DataColumn("ΛογαριασμόςΓενΛογΩςΠρομηθευτής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΛογαριασμόςΓενΛογΩςΠρομηθευτής)
            Me.columnΗμερομηνίαΜεταβολής = New Global.System.Data.DataColumn("ΗμερομηνίαΜεταβολής", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΜεταβολής)
            Me.columnΤιμοκατάλογοςΠωλGUID = New Global.System.Data.DataColumn("ΤιμοκατάλογοςΠωλGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤιμοκατάλογοςΠωλGUID)
            Me.columnΤιμοκατάλογοςΑγοGUID = New Global.System.Data.DataColumn("ΤιμοκατάλογοςΑγοGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤιμοκατάλογοςΑγοGUID)
            Me.columnΕξαιρείταιΚΕΠΥΟ = New Global.System.Data.DataColumn("ΕξαιρείταιΚΕΠΥΟ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕξαιρείταιΚΕΠΥΟ)
            Me.columnΚινητόΤηλ = New Global.System.Data.DataColumn("ΚινητόΤηλ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚινητόΤηλ)
            Me.columnΟμάδα1 = New Global.System.Data.DataColumn("Ομάδα1", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΟμάδα1)
            Me.columnΝομός = New Global.System.Data.DataColumn("Νομός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΝομός)
            Me.columnemail = New Global.System.Data.DataColumn("email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnemail)
            Me.columnΕιδικόςΤιμοκατάλογος = New Global.System.Data.DataColumn("ΕιδικόςΤιμοκατάλογος", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδικόςΤιμοκατάλογος)
            Me.columnΟριοΠίστωσης = New Global.System.Data.DataColumn("ΟριοΠίστωσης", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΟριοΠίστωσης)
            Me.columnΕλεγχοςΠλαφόν = New Global.System.Data.DataColumn("ΕλεγχοςΠλαφόν", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕλεγχοςΠλαφόν)
            Me.columnΣτοιχείαΤραπεζών = New Global.System.Data.DataColumn("ΣτοιχείαΤραπεζών", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣτοιχείαΤραπεζών)
            Me.columnΑριθμός1 = New Global.System.Data.DataColumn("Αριθμός1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός1)
            Me.columnΑριθμός2 = New Global.System.Data.DataColumn("Αριθμός2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός2)
            Me.columnΑριθμός3 = New Global.System.Data.DataColumn("Αριθμός3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός3)
            Me.columnΑριθμός4 = New Global.System.Data.DataColumn("Αριθμός4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός4)
            Me.columnΑριθμός5 = New Global.System.Data.DataColumn("Αριθμός5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός5)
            Me.columnΚείμενο1 = New Global.System.Data.DataColumn("Κείμενο1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο1)
            Me.columnΚείμενο2 = New Global.System.Data.DataColumn("Κείμενο2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο2)
            Me.columnΚείμενο3 = New Global.System.Data.DataColumn("Κείμενο3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο3)
            Me.columnΚείμενο4 = New Global.System.Data.DataColumn("Κείμενο4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο4)
            Me.columnΚείμενο5 = New Global.System.Data.DataColumn("Κείμενο5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο5)
            Me.columnΠίνακας1 = New Global.System.Data.DataColumn("Πίνακας1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠίνακας1)
            Me.columnΠίνακας2 = New Global.System.Data.DataColumn("Πίνακας2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠίνακας2)
            Me.columnΠίνακας3 = New Global.System.Data.DataColumn("Πίνακας3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠίνακας3)
            Me.columnΠίνακας4 = New Global.System.Data.DataColumn("Πίνακας4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠίνακας4)
            Me.columnΠίνακας5 = New Global.System.Data.DataColumn("Πίνακας5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠίνακας5)
            Me.columnΗμερομηνία1 = New Global.System.Data.DataColumn("Ημερομηνία1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία1)
            Me.columnΗμερομηνία2 = New Global.System.Data.DataColumn("Ημερομηνία2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία2)
            Me.columnΗμερομηνία3 = New Global.System.Data.DataColumn("Ημερομηνία3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία3)
            Me.columnΗμερομηνία4 = New Global.System.Data.DataColumn("Ημερομηνία4", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία4)
            Me.columnΗμερομηνία5 = New Global.System.Data.DataColumn("Ημερομηνία5", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία5)
            Me.columnΑριθμός6 = New Global.System.Data.DataColumn("Αριθμός6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός6)
            Me.columnΑριθμός7 = New Global.System.Data.DataColumn("Αριθμός7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός7)
            Me.columnΑριθμός8 = New Global.System.Data.DataColumn("Αριθμός8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός8)
            Me.columnΑριθμός9 = New Global.System.Data.DataColumn("Αριθμός9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός9)
            Me.columnΑριθμός10 = New Global.System.Data.DataColumn("Αριθμός10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός10)
            Me.columnΚείμενο6 = New Global.System.Data.DataColumn("Κείμενο6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο6)
            Me.columnΚείμενο7 = New Global.System.Data.DataColumn("Κείμενο7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο7)
            Me.columnΚείμενο8 = New Global.System.Data.DataColumn("Κείμενο8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο8)
            Me.columnΚείμενο9 = New Global.System.Data.DataColumn("Κείμενο9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο9)
            Me.columnΚείμενο10 = New Global.System.Data.DataColumn("Κείμενο10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο10)
            Me.columnΠίνακας6 = New Global.System.Data.DataColumn("Πίνακας6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠίνακας6)
            Me.columnΠίνακας7 = New Global.System.Data.DataColumn("Πίνακας7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠίνακας7)
            Me.columnΠίνακας8 = New Global.System.Data.DataColumn("Πίνακας8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠίνακας8)
            Me.columnΠίνακας9 = New Global.System.Data.DataColumn("Πίνακας9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠίνακας9)
            Me.columnΠίνακας10 = New Global.System.Data.DataColumn("Πίνακας10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠίνακας10)
            Me.columnΗμερομηνία6 = New Global.System.Data.DataColumn("Ημερομηνία6", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία6)
            Me.columnΗμερομηνία7 = New Global.System.Data.DataColumn("Ημερομηνία7", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία7)
            Me.columnΗμερομηνία8 = New Global.System.Data.DataColumn("Ημερομηνία8", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία8)
            Me.columnΗμερομηνία9 = New Global.System.Data.DataColumn("Ημερομηνία9", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία9)
            Me.columnΗμερομηνία10 = New Global.System.Data.DataColumn("Ημερομηνία10", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία10)
            Me.columnΚεντρικόGUID = New Global.System.Data.DataColumn("ΚεντρικόGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚεντρικόGUID)
            Me.columnΗμερομηνίαΑνοίγματος = New Global.System.Data.DataColumn("ΗμερομηνίαΑνοίγματος", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΑνοίγματος)
            Me.columnΓΓΠΣΑριθμόςΦοροκάρτας = New Global.System.Data.DataColumn("ΓΓΠΣΑριθμόςΦοροκάρτας", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΓΓΠΣΑριθμόςΦοροκάρτας)
            Me.columnΚλειδίΕπικοινωνίαςGUID = New Global.System.Data.DataColumn("ΚλειδίΕπικοινωνίαςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚλειδίΕπικοινωνίαςGUID)
            Me.columnΧώρα = New Global.System.Data.DataColumn("Χώρα", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧώρα)
            Me.columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις = New Global.System.Data.DataColumn("ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις)
            Me.columnΣυναλλΟμάδαGUID = New Global.System.Data.DataColumn("ΣυναλλΟμάδαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλΟμάδαGUID)
            Me.columnΣυναλλΚατηγορίαGUID = New Global.System.Data.DataColumn("ΣυναλλΚατηγορίαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλΚατηγορίαGUID)
            Me.columnΣυναλλΥποκατηγορίαGUID = New Global.System.Data.DataColumn("ΣυναλλΥποκατηγορίαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλΥποκατηγορίαGUID)
            Me.columnLastUpdate = New Global.System.Data.DataColumn("LastUpdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdate)
            Me.columnΑριθμός11 = New Global.System.Data.DataColumn("Αριθμός11", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός11)
            Me.columnΑριθμός12 = New Global.System.Data.DataColumn("Αριθμός12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός12)
            Me.columnΑριθμός13 = New Global.System.Data.DataColumn("Αριθμός13", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός13)
            Me.columnΑριθμός14 = New Global.System.Data.DataColumn("Αριθμός14", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός14)
            Me.columnΑριθμός15 = New Global.System.Data.DataColumn("Αριθμός15", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός15)
            Me.columnΑριθμός16 = New Global.System.Data.DataColumn("Αριθμός16", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός16)
            Me.columnΑριθμός17 = New Global.System.Data.DataColumn("Αριθμός17", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός17)
            Me.columnΑριθμός18 = New Global.System.Data.DataColumn("Αριθμός18", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός18)
            Me.columnΑριθμός19 = New Global.System.Data.DataColumn("Αριθμός19", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός19)
            Me.columnΕχειΚάρταΜέλους = New Global.System.Data.DataColumn("ΕχειΚάρταΜέλους", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕχειΚάρταΜέλους)
            Me.columnΚωδικόςSearchAny = New Global.System.Data.DataColumn("ΚωδικόςSearchAny", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςSearchAny)
            Me.columnΕπωνυμίαSearchAny = New Global.System.Data.DataColumn("ΕπωνυμίαSearchAny", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπωνυμίαSearchAny)
            Me.columnΜόνοΓιαΔιακίνησηΕιδών = New Global.System.Data.DataColumn("ΜόνοΓιαΔιακίνησηΕιδών", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜόνοΓιαΔιακίνησηΕιδών)
            Me.columnΜόνοΤαΕίδηΤουΤιμοκαταλόγου = New Global.System.Data.DataColumn("ΜόνοΤαΕίδηΤουΤιμοκαταλόγου", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜόνοΤαΕίδηΤουΤιμοκαταλόγου)
            Me.columnΥπεύθυνος = New Global.System.Data.DataColumn("Υπεύθυνος", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΥπεύθυνος)
            Me.columnΕίδηΦασόνΕπικGUID = New Global.System.Data.DataColumn("ΕίδηΦασόνΕπικGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕίδηΦασόνΕπικGUID)
            Me.columnΛογιστικήΟμάδαGUID = New Global.System.Data.DataColumn("ΛογιστικήΟμάδαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΛογιστικήΟμάδαGUID)
            Me.columnΊδιώτης = New Global.System.Data.DataColumn("Ίδιώτης", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΊδιώτης)
            Me.columnΌριοΠόντων = New Global.System.Data.DataColumn("ΌριοΠόντων", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΌριοΠόντων)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnΠόλη.MaxLength = 50
            Me.columnΑΦΜ.MaxLength = 50
            Me.columnΤΚ.MaxLength = 50
            Me.columnΚωδικός.MaxLength = 20
            Me.columnΕπωνυμία.MaxLength = 50
            Me.columnWebSite.MaxLength = 250
            Me.columnΤηλέφωνα.MaxLength = 50
            Me.columnΤηλέφωνο.MaxLength = 50
            Me.columnΕναλΚωδικός.MaxLength = 20
            Me.columnFax.MaxLength = 50
            Me.columnΔιεύθυνση.MaxLength = 50
            Me.columnΣχόλια.MaxLength = 2147483647
            Me.columnΕπάγγελμα.MaxLength = 250
            Me.columnΔΟΥ.MaxLength = 250
            Me.columnΛογαριασμόςΓενΛογΩςΠελάτης.MaxLength = 50
            Me.columnΛογαριασμόςΓενΛογΩςΠρομηθευτής.MaxLength = 50
            Me.columnΚινητόΤηλ.MaxLength = 40
            Me.columnΝομός.MaxLength = 40
            Me.columnemail.MaxLength = 100
            Me.columnΣτοιχείαΤραπεζών.MaxLength = 2147483647
            Me.columnΚείμενο1.MaxLength = 40
            Me.columnΚείμενο2.MaxLength = 40
            Me.columnΚείμενο3.MaxLength = 40
            Me.columnΚείμενο4.MaxLength = 40
            Me.columnΚείμενο5.MaxLength = 40
            Me.columnΠίνακας1.MaxLength = 40
            Me.columnΠίνακας2.MaxLength = 40
            Me.columnΠίνακας3.MaxLength = 40
            Me.columnΠίνακας4.MaxLength = 40
            Me.columnΠίνακας5.MaxLength = 40
            Me.columnΚείμενο6.MaxLength = 40
            Me.columnΚείμενο7.MaxLength = 40
            Me.columnΚείμενο8.MaxLength = 40
            Me.columnΚείμενο9.MaxLength = 40
            Me.columnΚείμενο10.MaxLength = 40
            Me.columnΠίνακας6.MaxLength = 40
            Me.columnΠίνακας7.MaxLength = 40
            Me.columnΠίνακας8.MaxLength = 40
            Me.columnΠίνακας9.MaxLength = 40
            Me.columnΠίνακας10.MaxLength = 40
            Me.columnΓΓΠΣΑριθμόςΦοροκάρτας.MaxLength = 2147483647
            Me.columnΧώρα.MaxLength = 2147483647
            Me.columnΚωδικόςSearchAny.MaxLength = 2147483647
            Me.columnΕπωνυμίαSearchAny.MaxLength = 2147483647
            Me.columnΥπεύθυνος.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΣυναλλασσόμενοιQueriesRow() As ΣυναλλασσόμενοιQueriesRow
            Return CType(Me.NewRow,ΣυναλλασσόμενοιQueriesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΣυναλλασσόμενοιQueriesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΣυναλλασσόμενοιQueriesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ΣυναλλασσόμενοιQueriesRowChangedEvent) Is Nothing) Then
                RaiseEvent ΣυναλλασσόμενοιQueriesRowChanged(Me, New ΣυναλλασσόμενοιQueriesRowChangeEvent(CType(e.Row,ΣυναλλασσόμενοιQueriesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ΣυναλλασσόμενοιQueriesRowChangingEvent) Is Nothing) Then
                RaiseEvent ΣυναλλασσόμενοιQueriesRowChanging(Me, New ΣυναλλασσόμενοιQueriesRowChangeEvent(CType(e.Row,ΣυναλλασσόμενοιQueriesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ΣυναλλασσόμενοιQueriesRowDeletedEvent) Is Nothing) Then
                RaiseEvent ΣυναλλασσόμενοιQueriesRowDeleted(Me, New ΣυναλλασσόμενοιQueriesRowChangeEvent(CType(e.Row,ΣυναλλασσόμενοιQueriesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ΣυναλλασσόμενοιQueriesRowDeletingEvent) Is Nothing) Then
                RaiseEvent ΣυναλλασσόμενοιQueriesRowDeleting(Me, New ΣυναλλασσόμενοιQueriesRowChangeEvent(CType(e.Row,ΣυναλλασσόμενοιQueriesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveΣυναλλασσόμενοιQueriesRow(ByVal row As ΣυναλλασσόμενοιQueriesRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
