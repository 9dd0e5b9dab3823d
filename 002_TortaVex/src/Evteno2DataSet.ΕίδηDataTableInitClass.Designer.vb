Option Strict Off
Option Explicit On

Partial Public Class Evteno2DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΕίδηDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΕίδηRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΚωδικός = New Global.System.Data.DataColumn("Κωδικός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικός)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.columnΕναλλακτικόςΚωδικός = New Global.System.Data.DataColumn("ΕναλλακτικόςΚωδικός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕναλλακτικόςΚωδικός)
            Me.columnΚατηγορίαGUID = New Global.System.Data.DataColumn("ΚατηγορίαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚατηγορίαGUID)
            Me.columnΤιμήΠώλησηςΧ = New Global.System.Data.DataColumn("ΤιμήΠώλησηςΧ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤιμήΠώλησηςΧ)
            Me.columnΤιμήΠώλησηςΛ = New Global.System.Data.DataColumn("ΤιμήΠώλησηςΛ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤιμήΠώλησηςΛ)
            Me.columnΑνενεργό = New Global.System.Data.DataColumn("Ανενεργό", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑνενεργό)
            Me.columnΜονάδαΜέτρησηςGUID = New Global.System.Data.DataColumn("ΜονάδαΜέτρησηςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜονάδαΜέτρησηςGUID)
            Me.columnΚλάσηΦΠΑGUID = New Global.System.Data.DataColumn("ΚλάσηΦΠΑGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚλάσηΦΠΑGUID)
            Me.columnΣχόλιο = New Global.System.Data.DataColumn("Σχόλιο", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣχόλιο)
            Me.columnΤιμήΑγοράςΧρήστη = New Global.System.Data.DataColumn("ΤιμήΑγοράςΧρήστη", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤιμήΑγοράςΧρήστη)
            Me.columnΜαρκάπ = New Global.System.Data.DataColumn("Μαρκάπ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜαρκάπ)
            Me.columnΕιδώνΧρωματολόγιοGUID = New Global.System.Data.DataColumn("ΕιδώνΧρωματολόγιοGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδώνΧρωματολόγιοGUID)
            Me.columnΕιδώνΜεγεθολόγιοGUID = New Global.System.Data.DataColumn("ΕιδώνΜεγεθολόγιοGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδώνΜεγεθολόγιοGUID)
            Me.columnΕχειΧρώμαΜέγεθος = New Global.System.Data.DataColumn("ΕχειΧρώμαΜέγεθος", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕχειΧρώμαΜέγεθος)
            Me.columnΟμάδαΔέντρουGUID = New Global.System.Data.DataColumn("ΟμάδαΔέντρουGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΟμάδαΔέντρουGUID)
            Me.columnΕιδώνΛογιστικήΟμάδαGUID = New Global.System.Data.DataColumn("ΕιδώνΛογιστικήΟμάδαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδώνΛογιστικήΟμάδαGUID)
            Me.columnΕίδηΤμήμαΤαμειακήςGUID = New Global.System.Data.DataColumn("ΕίδηΤμήμαΤαμειακήςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕίδηΤμήμαΤαμειακήςGUID)
            Me.columnΈχειΠαρτίδες = New Global.System.Data.DataColumn("ΈχειΠαρτίδες", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΈχειΠαρτίδες)
            Me.columnΕλάχιστηΠοσότητα = New Global.System.Data.DataColumn("ΕλάχιστηΠοσότητα", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕλάχιστηΠοσότητα)
            Me.columnΕπιθυμητήΠοσότητα = New Global.System.Data.DataColumn("ΕπιθυμητήΠοσότητα", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπιθυμητήΠοσότητα)
            Me.columnΥπόλοιπο = New Global.System.Data.DataColumn("Υπόλοιπο", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΥπόλοιπο)
            Me.columnΦωτογραφία = New Global.System.Data.DataColumn("Φωτογραφία", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦωτογραφία)
            Me.columnΣυντηθέμενο = New Global.System.Data.DataColumn("Συντηθέμενο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυντηθέμενο)
            Me.columnΘέση = New Global.System.Data.DataColumn("Θέση", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΘέση)
            Me.columnΑλληΠεριγραφή = New Global.System.Data.DataColumn("ΑλληΠεριγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑλληΠεριγραφή)
            Me.columnΈχειΚρατήσεις = New Global.System.Data.DataColumn("ΈχειΚρατήσεις", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΈχειΚρατήσεις)
            Me.columnΠοσοστόΚρατήσεων = New Global.System.Data.DataColumn("ΠοσοστόΚρατήσεων", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠοσοστόΚρατήσεων)
            Me.columnΗμερομηνίαΜεταβολής = New Global.System.Data.DataColumn("ΗμερομηνίαΜεταβολής", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΜεταβολής)
            Me.columnΕιδώνΟμάδα1 = New Global.System.Data.DataColumn("ΕιδώνΟμάδα1", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδώνΟμάδα1)
            Me.columnΕιδώνΟμάδα2 = New Global.System.Data.DataColumn("ΕιδώνΟμάδα2", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδώνΟμάδα2)
            Me.columnΕιδώνΟμάδα3 = New Global.System.Data.DataColumn("ΕιδώνΟμάδα3", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδώνΟμάδα3)
            Me.columnΕιδώνΟμάδα4 = New Global.System.Data.DataColumn("ΕιδώνΟμάδα4", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδώνΟμάδα4)
            Me.columnΕιδώνΟμάδα5 = New Global.System.Data.DataColumn("ΕιδώνΟμάδα5", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδώνΟμάδα5)
            Me.columnΕιδώνΟμάδα6 = New Global.System.Data.DataColumn("ΕιδώνΟμάδα6", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδώνΟμάδα6)
            Me.columnLastUpdate = New Global.System.Data.DataColumn("LastUpdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdate)
            Me.columnΤελευταίαΤιμήΚτήσης = New Global.System.Data.DataColumn("ΤελευταίαΤιμήΚτήσης", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤελευταίαΤιμήΚτήσης)
            Me.columnΕγγυοδοσία = New Global.System.Data.DataColumn("Εγγυοδοσία", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕγγυοδοσία)
            Me.columnMarkUpShop = New Global.System.Data.DataColumn("MarkUpShop", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarkUpShop)
            Me.columnΔημοσίευσηShop = New Global.System.Data.DataColumn("ΔημοσίευσηShop", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔημοσίευσηShop)
            Me.columnΤιμήΧShop = New Global.System.Data.DataColumn("ΤιμήΧShop", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤιμήΧShop)
            Me.columnΒάρος = New Global.System.Data.DataColumn("Βάρος", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΒάρος)
            Me.columnΜήκος = New Global.System.Data.DataColumn("Μήκος", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜήκος)
            Me.columnΠλάτος = New Global.System.Data.DataColumn("Πλάτος", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠλάτος)
            Me.columnΥψος = New Global.System.Data.DataColumn("Υψος", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΥψος)
            Me.columnΜεγάληΠεριγραφή = New Global.System.Data.DataColumn("ΜεγάληΠεριγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜεγάληΠεριγραφή)
            Me.columnReal1 = New Global.System.Data.DataColumn("Real1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReal1)
            Me.columnReal2 = New Global.System.Data.DataColumn("Real2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReal2)
            Me.columnReal3 = New Global.System.Data.DataColumn("Real3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReal3)
            Me.columnReal4 = New Global.System.Data.DataColumn("Real4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReal4)
            Me.columnbit1 = New Global.System.Data.DataColumn("bit1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbit1)
            Me.columnbit2 = New Global.System.Data.DataColumn("bit2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbit2)
            Me.columnbit3 = New Global.System.Data.DataColumn("bit3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbit3)
            Me.columnbit4 = New Global.System.Data.DataColumn("bit4", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbit4)
            Me.columnΗμερομηνίαΕνημέρωσης = New Global.System.Data.DataColumn("ΗμερομηνίαΕνημέρωσης", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΕνημέρωσης)
            Me.columnΣυνδεδεμένοςΛογαριασμός = New Global.System.Data.DataColumn("ΣυνδεδεμένοςΛογαριασμός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυνδεδεμένοςΛογαριασμός)
            Me.columnΕίναιΕγγυοδοσία = New Global.System.Data.DataColumn("ΕίναιΕγγυοδοσία", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕίναιΕγγυοδοσία)
            Me.columnΣυνδεδεμένοςΛογαριασμόςGUID = New Global.System.Data.DataColumn("ΣυνδεδεμένοςΛογαριασμόςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυνδεδεμένοςΛογαριασμόςGUID)
            Me.columnΠεριγραφήΞενη = New Global.System.Data.DataColumn("ΠεριγραφήΞενη", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφήΞενη)
            Me.columnInteger1 = New Global.System.Data.DataColumn("Integer1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInteger1)
            Me.columnInteger2 = New Global.System.Data.DataColumn("Integer2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInteger2)
            Me.columnInteger3 = New Global.System.Data.DataColumn("Integer3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInteger3)
            Me.columnInteger4 = New Global.System.Data.DataColumn("Integer4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInteger4)
            Me.columnAA = New Global.System.Data.DataColumn("AA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAA)
            Me.columnΚείμενο1 = New Global.System.Data.DataColumn("Κείμενο1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο1)
            Me.columnΚείμενο2 = New Global.System.Data.DataColumn("Κείμενο2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο2)
            Me.columnΚείμενο3 = New Global.System.Data.DataColumn("Κείμενο3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο3)
            Me.columnΚείμενο4 = New Global.System.Data.DataColumn("Κείμενο4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο4)
            Me.columnΚωδικόςSearchAny = New Global.System.Data.DataColumn("ΚωδικόςSearchAny", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςSearchAny)
            Me.columnΠεριγραφήSearchAny = New Global.System.Data.DataColumn("ΠεριγραφήSearchAny", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφήSearchAny)
            Me.columnΚείμενο5 = New Global.System.Data.DataColumn("Κείμενο5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο5)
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
            Me.columnΚείμενο11 = New Global.System.Data.DataColumn("Κείμενο11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο11)
            Me.columnΚείμενο12 = New Global.System.Data.DataColumn("Κείμενο12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο12)
            Me.columnΚείμενο13 = New Global.System.Data.DataColumn("Κείμενο13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο13)
            Me.columnΚείμενο14 = New Global.System.Data.DataColumn("Κείμενο14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο14)
            Me.columnΚείμενο15 = New Global.System.Data.DataColumn("Κείμενο15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο15)
            Me.columnΚείμενο16 = New Global.System.Data.DataColumn("Κείμενο16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο16)
            Me.columnΚείμενο17 = New Global.System.Data.DataColumn("Κείμενο17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο17)
            Me.columnΚείμενο18 = New Global.System.Data.DataColumn("Κείμενο18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο18)
            Me.columnΚείμενο19 = New Global.System.Data.DataColumn("Κείμενο19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο19)
            Me.columnΚείμενο20 = New Global.System.Data.DataColumn("Κείμενο20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο20)
            Me.columnΚωδικόςSearchAnyΕναλλΚωδ = New Global.System.Data.DataColumn("ΚωδικόςSearchAnyΕναλλΚωδ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςSearchAnyΕναλλΚωδ)
            Me.columnΤελΗμΑλλαγήςΤιμήςΠώλησης = New Global.System.Data.DataColumn("ΤελΗμΑλλαγήςΤιμήςΠώλησης", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤελΗμΑλλαγήςΤιμήςΠώλησης)
            Me.columnΚαθαρόΒάροςΚιβωτίου = New Global.System.Data.DataColumn("ΚαθαρόΒάροςΚιβωτίου", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚαθαρόΒάροςΚιβωτίου)
            Me.columnΜικτόΒάροςΚιβωτίου = New Global.System.Data.DataColumn("ΜικτόΒάροςΚιβωτίου", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜικτόΒάροςΚιβωτίου)
            Me.columnΠοσότηταΑνάΚιβώτιο = New Global.System.Data.DataColumn("ΠοσότηταΑνάΚιβώτιο", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠοσότηταΑνάΚιβώτιο)
            Me.columnΚείμενο21 = New Global.System.Data.DataColumn("Κείμενο21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο21)
            Me.columnΚείμενο22 = New Global.System.Data.DataColumn("Κείμενο22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο22)
            Me.columnΚείμενο23 = New Global.System.Data.DataColumn("Κείμενο23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο23)
            Me.columnΚείμενο24 = New Global.System.Data.DataColumn("Κείμενο24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο24)
            Me.columnΚείμενο25 = New Global.System.Data.DataColumn("Κείμενο25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο25)
            Me.columnΚείμενο26 = New Global.System.Data.DataColumn("Κείμενο26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο26)
            Me.columnΚείμενο27 = New Global.System.Data.DataColumn("Κείμενο27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο27)
            Me.columnΚείμενο28 = New Global.System.Data.DataColumn("Κείμενο28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο28)
            Me.columnΚείμενο29 = New Global.System.Data.DataColumn("Κείμενο29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο29)
            Me.columnΚείμενο30 = New Global.System.Data.DataColumn("Κείμενο30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο30)
            Me.columnΚείμενο31 = New Global.System.Data.DataColumn("Κείμενο31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο31)
            Me.columnΚείμενο32 = New Global.System.Data.DataColumn("Κείμενο32", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο32)
            Me.columnΚείμενο33 = New Global.System.Data.DataColumn("Κείμενο33", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο33)
            Me.columnΚείμενο34 = New Global.System.Data.DataColumn("Κείμενο34", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο34)
            Me.columnΚείμενο35 = New Global.System.Data.DataColumn("Κείμενο35", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο35)
            Me.columnΚείμενο36 = New Global.System.Data.DataColumn("Κείμενο36", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο36)
            Me.columnΚείμενο37 = New Global.System.Data.DataColumn("Κείμενο37", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο37)
            Me.columnΚείμενο38 = New Global.System.Data.DataColumn("Κείμενο38", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο38)
            Me.columnΚείμενο39 = New Global.System.Data.DataColumn("Κείμενο39", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο39)
            Me.columnΚείμενο40 = New Global.System.Data.DataColumn("Κείμενο40", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο40)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnΚωδικός.MaxLength = 20
            Me.columnΠεριγραφή.MaxLength = 2147483647
            Me.columnΕναλλακτικόςΚωδικός.MaxLength = 20
            Me.columnΣχόλιο.MaxLength = 2147483647
            Me.columnΦωτογραφία.MaxLength = 2147483647
            Me.columnΘέση.MaxLength = 50
            Me.columnΑλληΠεριγραφή.MaxLength = 50
            Me.columnΜεγάληΠεριγραφή.MaxLength = 2147483647
            Me.columnΣυνδεδεμένοςΛογαριασμός.MaxLength = 2147483647
            Me.columnΠεριγραφήΞενη.MaxLength = 2147483647
            Me.columnAA.AutoIncrement = true
            Me.columnAA.AutoIncrementSeed = -1
            Me.columnAA.AutoIncrementStep = -1
            Me.columnAA.AllowDBNull = false
            Me.columnAA.ReadOnly = true
            Me.columnΚείμενο1.MaxLength = 2147483647
            Me.columnΚείμενο2.MaxLength = 2147483647
            Me.columnΚείμενο3.MaxLength = 2147483647
            Me.columnΚείμενο4.MaxLength = 2147483647
            Me.columnΚωδικόςSearchAny.MaxLength = 2147483647
            Me.columnΠεριγραφήSearchAny.MaxLength = 2147483647
            Me.columnΚείμενο5.MaxLength = 2147483647
            Me.columnΚείμενο6.MaxLength = 2147483647
            Me.columnΚείμενο7.MaxLength = 2147483647
            Me.columnΚείμενο8.MaxLength = 2147483647
            Me.columnΚείμενο9.MaxLength = 2147483647
            Me.columnΚείμενο10.MaxLength = 2147483647
            Me.columnΚείμενο11.MaxLength = 2147483647
            Me.columnΚείμενο12.MaxLength = 2147483647
            Me.columnΚείμενο13.MaxLength = 2147483647
            Me.columnΚείμενο14.MaxLength = 2147483647
            Me.columnΚείμενο15.MaxLength = 2147483647
            Me.columnΚείμενο16.MaxLength = 2147483647
            Me.columnΚείμενο17.MaxLength = 2147483647
            Me.columnΚείμενο18.MaxLength = 2147483647
            Me.columnΚείμενο19.MaxLength = 2147483647
            Me.columnΚείμενο20.MaxLength = 2147483647
            Me.columnΚωδικόςSearchAnyΕναλλΚωδ.MaxLength = 2147483647
            Me.columnΚείμενο21.MaxLength = 2147483647
            Me.columnΚείμενο22.MaxLength = 2147483647
            Me.columnΚείμενο23.MaxLength = 2147483647
            Me.columnΚείμενο24.MaxLength = 2147483647
            Me.columnΚείμενο25.MaxLength = 2147483647
            Me.columnΚείμενο26.MaxLength = 2147483647
            Me.columnΚείμενο27.MaxLength = 2147483647
            Me.columnΚείμενο28.MaxLength = 2147483647
            Me.columnΚείμενο29.MaxLength = 2147483647
            Me.columnΚείμενο30.MaxLength = 2147483647
            Me.columnΚείμενο31.MaxLength = 2147483647
            Me.columnΚείμενο32.MaxLength = 2147483647
            Me.columnΚείμενο33.MaxLength = 2147483647
            Me.columnΚείμενο34.MaxLength = 2147483647
            Me.columnΚείμενο35.MaxLength = 2147483647
            Me.columnΚείμενο36.MaxLength = 2147483647
            Me.columnΚείμενο37.MaxLength = 2147483647
            Me.columnΚείμενο38.MaxLength = 2147483647
            Me.columnΚείμενο39.MaxLength = 2147483647
            Me.columnΚείμενο40.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΕίδηRow() As ΕίδηRow
            Return CType(Me.NewRow,ΕίδηRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΕίδηRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΕίδηRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ΕίδηRowChangedEvent) Is Nothing) Then
                RaiseEvent ΕίδηRowChanged(Me, New ΕίδηRowChangeEvent(CType(e.Row,ΕίδηRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ΕίδηRowChangingEvent) Is Nothing) Then
                RaiseEvent ΕίδηRowChanging(Me, New ΕίδηRowChangeEvent(CType(e.Row,ΕίδηRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ΕίδηRowDeletedEvent) Is Nothing) Then
                RaiseEvent ΕίδηRowDeleted(Me, New ΕίδηRowChangeEvent(CType(e.Row,ΕίδηRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
