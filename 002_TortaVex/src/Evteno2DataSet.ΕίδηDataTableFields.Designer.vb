Partial Public Class Evteno2DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΕίδηDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΕίδηRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnΚωδικός As Global.System.Data.DataColumn
        
        Private columnΠεριγραφή As Global.System.Data.DataColumn
        
        Private columnΕναλλακτικόςΚωδικός As Global.System.Data.DataColumn
        
        Private columnΚατηγορίαGUID As Global.System.Data.DataColumn
        
        Private columnΤιμήΠώλησηςΧ As Global.System.Data.DataColumn
        
        Private columnΤιμήΠώλησηςΛ As Global.System.Data.DataColumn
        
        Private columnΑνενεργό As Global.System.Data.DataColumn
        
        Private columnΜονάδαΜέτρησηςGUID As Global.System.Data.DataColumn
        
        Private columnΚλάσηΦΠΑGUID As Global.System.Data.DataColumn
        
        Private columnΣχόλιο As Global.System.Data.DataColumn
        
        Private columnΤιμήΑγοράςΧρήστη As Global.System.Data.DataColumn
        
        Private columnΜαρκάπ As Global.System.Data.DataColumn
        
        Private columnΕιδώνΧρωματολόγιοGUID As Global.System.Data.DataColumn
        
        Private columnΕιδώνΜεγεθολόγιοGUID As Global.System.Data.DataColumn
        
        Private columnΕχειΧρώμαΜέγεθος As Global.System.Data.DataColumn
        
        Private columnΟμάδαΔέντρουGUID As Global.System.Data.DataColumn
        
        Private columnΕιδώνΛογιστικήΟμάδαGUID As Global.System.Data.DataColumn
        
        Private columnΕίδηΤμήμαΤαμειακήςGUID As Global.System.Data.DataColumn
        
        Private columnΈχειΠαρτίδες As Global.System.Data.DataColumn
        
        Private columnΕλάχιστηΠοσότητα As Global.System.Data.DataColumn
        
        Private columnΕπιθυμητήΠοσότητα As Global.System.Data.DataColumn
        
        Private columnΥπόλοιπο As Global.System.Data.DataColumn
        
        Private columnΦωτογραφία As Global.System.Data.DataColumn
        
        Private columnΣυντηθέμενο As Global.System.Data.DataColumn
        
        Private columnΘέση As Global.System.Data.DataColumn
        
        Private columnΑλληΠεριγραφή As Global.System.Data.DataColumn
        
        Private columnΈχειΚρατήσεις As Global.System.Data.DataColumn
        
        Private columnΠοσοστόΚρατήσεων As Global.System.Data.DataColumn
        
        Private columnΗμερομηνίαΜεταβολής As Global.System.Data.DataColumn
        
        Private columnΕιδώνΟμάδα1 As Global.System.Data.DataColumn
        
        Private columnΕιδώνΟμάδα2 As Global.System.Data.DataColumn
        
        Private columnΕιδώνΟμάδα3 As Global.System.Data.DataColumn
        
        Private columnΕιδώνΟμάδα4 As Global.System.Data.DataColumn
        
        Private columnΕιδώνΟμάδα5 As Global.System.Data.DataColumn
        
        Private columnΕιδώνΟμάδα6 As Global.System.Data.DataColumn
        
        Private columnLastUpdate As Global.System.Data.DataColumn
        
        Private columnΤελευταίαΤιμήΚτήσης As Global.System.Data.DataColumn
        
        Private columnΕγγυοδοσία As Global.System.Data.DataColumn
        
        Private columnMarkUpShop As Global.System.Data.DataColumn
        
        Private columnΔημοσίευσηShop As Global.System.Data.DataColumn
        
        Private columnΤιμήΧShop As Global.System.Data.DataColumn
        
        Private columnΒάρος As Global.System.Data.DataColumn
        
        Private columnΜήκος As Global.System.Data.DataColumn
        
        Private columnΠλάτος As Global.System.Data.DataColumn
        
        Private columnΥψος As Global.System.Data.DataColumn
        
        Private columnΜεγάληΠεριγραφή As Global.System.Data.DataColumn
        
        Private columnReal1 As Global.System.Data.DataColumn
        
        Private columnReal2 As Global.System.Data.DataColumn
        
        Private columnReal3 As Global.System.Data.DataColumn
        
        Private columnReal4 As Global.System.Data.DataColumn
        
        Private columnbit1 As Global.System.Data.DataColumn
        
        Private columnbit2 As Global.System.Data.DataColumn
        
        Private columnbit3 As Global.System.Data.DataColumn
        
        Private columnbit4 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνίαΕνημέρωσης As Global.System.Data.DataColumn
        
        Private columnΣυνδεδεμένοςΛογαριασμός As Global.System.Data.DataColumn
        
        Private columnΕίναιΕγγυοδοσία As Global.System.Data.DataColumn
        
        Private columnΣυνδεδεμένοςΛογαριασμόςGUID As Global.System.Data.DataColumn
        
        Private columnΠεριγραφήΞενη As Global.System.Data.DataColumn
        
        Private columnInteger1 As Global.System.Data.DataColumn
        
        Private columnInteger2 As Global.System.Data.DataColumn
        
        Private columnInteger3 As Global.System.Data.DataColumn
        
        Private columnInteger4 As Global.System.Data.DataColumn
        
        Private columnAA As Global.System.Data.DataColumn
        
        Private columnΚείμενο1 As Global.System.Data.DataColumn
        
        Private columnΚείμενο2 As Global.System.Data.DataColumn
        
        Private columnΚείμενο3 As Global.System.Data.DataColumn
        
        Private columnΚείμενο4 As Global.System.Data.DataColumn
        
        Private columnΚωδικόςSearchAny As Global.System.Data.DataColumn
        
        Private columnΠεριγραφήSearchAny As Global.System.Data.DataColumn
        
        Private columnΚείμενο5 As Global.System.Data.DataColumn
        
        Private columnΚείμενο6 As Global.System.Data.DataColumn
        
        Private columnΚείμενο7 As Global.System.Data.DataColumn
        
        Private columnΚείμενο8 As Global.System.Data.DataColumn
        
        Private columnΚείμενο9 As Global.System.Data.DataColumn
        
        Private columnΚείμενο10 As Global.System.Data.DataColumn
        
        Private columnΚείμενο11 As Global.System.Data.DataColumn
        
        Private columnΚείμενο12 As Global.System.Data.DataColumn
        
        Private columnΚείμενο13 As Global.System.Data.DataColumn
        
        Private columnΚείμενο14 As Global.System.Data.DataColumn
        
        Private columnΚείμενο15 As Global.System.Data.DataColumn
        
        Private columnΚείμενο16 As Global.System.Data.DataColumn
        
        Private columnΚείμενο17 As Global.System.Data.DataColumn
        
        Private columnΚείμενο18 As Global.System.Data.DataColumn
        
        Private columnΚείμενο19 As Global.System.Data.DataColumn
        
        Private columnΚείμενο20 As Global.System.Data.DataColumn
        
        Private columnΚωδικόςSearchAnyΕναλλΚωδ As Global.System.Data.DataColumn
        
        Private columnΤελΗμΑλλαγήςΤιμήςΠώλησης As Global.System.Data.DataColumn
        
        Private columnΚαθαρόΒάροςΚιβωτίου As Global.System.Data.DataColumn
        
        Private columnΜικτόΒάροςΚιβωτίου As Global.System.Data.DataColumn
        
        Private columnΠοσότηταΑνάΚιβώτιο As Global.System.Data.DataColumn
        
        Private columnΚείμενο21 As Global.System.Data.DataColumn
        
        Private columnΚείμενο22 As Global.System.Data.DataColumn
        
        Private columnΚείμενο23 As Global.System.Data.DataColumn
        
        Private columnΚείμενο24 As Global.System.Data.DataColumn
        
        Private columnΚείμενο25 As Global.System.Data.DataColumn
        
        Private columnΚείμενο26 As Global.System.Data.DataColumn
        
        Private columnΚείμενο27 As Global.System.Data.DataColumn
        
        Private columnΚείμενο28 As Global.System.Data.DataColumn
        
        Private columnΚείμενο29 As Global.System.Data.DataColumn
        
        Private columnΚείμενο30 As Global.System.Data.DataColumn
        
        Private columnΚείμενο31 As Global.System.Data.DataColumn
        
        Private columnΚείμενο32 As Global.System.Data.DataColumn
        
        Private columnΚείμενο33 As Global.System.Data.DataColumn
        
        Private columnΚείμενο34 As Global.System.Data.DataColumn
        
        Private columnΚείμενο35 As Global.System.Data.DataColumn
        
        Private columnΚείμενο36 As Global.System.Data.DataColumn
        
        Private columnΚείμενο37 As Global.System.Data.DataColumn
        
        Private columnΚείμενο38 As Global.System.Data.DataColumn
        
        Private columnΚείμενο39 As Global.System.Data.DataColumn
        
        Private columnΚείμενο40 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΚωδικός = MyBase.Columns("Κωδικός")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnΕναλλακτικόςΚωδικός = MyBase.Columns("ΕναλλακτικόςΚωδικός")
            Me.columnΚατηγορίαGUID = MyBase.Columns("ΚατηγορίαGUID")
            Me.columnΤιμήΠώλησηςΧ = MyBase.Columns("ΤιμήΠώλησηςΧ")
            Me.columnΤιμήΠώλησηςΛ = MyBase.Columns("ΤιμήΠώλησηςΛ")
            Me.columnΑνενεργό = MyBase.Columns("Ανενεργό")
            Me.columnΜονάδαΜέτρησηςGUID = MyBase.Columns("ΜονάδαΜέτρησηςGUID")
            Me.columnΚλάσηΦΠΑGUID = MyBase.Columns("ΚλάσηΦΠΑGUID")
            Me.columnΣχόλιο = MyBase.Columns("Σχόλιο")
            Me.columnΤιμήΑγοράςΧρήστη = MyBase.Columns("ΤιμήΑγοράςΧρήστη")
            Me.columnΜαρκάπ = MyBase.Columns("Μαρκάπ")
            Me.columnΕιδώνΧρωματολόγιοGUID = MyBase.Columns("ΕιδώνΧρωματολόγιοGUID")
            Me.columnΕιδώνΜεγεθολόγιοGUID = MyBase.Columns("ΕιδώνΜεγεθολόγιοGUID")
            Me.columnΕχειΧρώμαΜέγεθος = MyBase.Columns("ΕχειΧρώμαΜέγεθος")
            Me.columnΟμάδαΔέντρουGUID = MyBase.Columns("ΟμάδαΔέντρουGUID")
            Me.columnΕιδώνΛογιστικήΟμάδαGUID = MyBase.Columns("ΕιδώνΛογιστικήΟμάδαGUID")
            Me.columnΕίδηΤμήμαΤαμειακήςGUID = MyBase.Columns("ΕίδηΤμήμαΤαμειακήςGUID")
            Me.columnΈχειΠαρτίδες = MyBase.Columns("ΈχειΠαρτίδες")
            Me.columnΕλάχιστηΠοσότητα = MyBase.Columns("ΕλάχιστηΠοσότητα")
            Me.columnΕπιθυμητήΠοσότητα = MyBase.Columns("ΕπιθυμητήΠοσότητα")
            Me.columnΥπόλοιπο = MyBase.Columns("Υπόλοιπο")
            Me.columnΦωτογραφία = MyBase.Columns("Φωτογραφία")
            Me.columnΣυντηθέμενο = MyBase.Columns("Συντηθέμενο")
            Me.columnΘέση = MyBase.Columns("Θέση")
            Me.columnΑλληΠεριγραφή = MyBase.Columns("ΑλληΠεριγραφή")
            Me.columnΈχειΚρατήσεις = MyBase.Columns("ΈχειΚρατήσεις")
            Me.columnΠοσοστόΚρατήσεων = MyBase.Columns("ΠοσοστόΚρατήσεων")
            Me.columnΗμερομηνίαΜεταβολής = MyBase.Columns("ΗμερομηνίαΜεταβολής")
            Me.columnΕιδώνΟμάδα1 = MyBase.Columns("ΕιδώνΟμάδα1")
            Me.columnΕιδώνΟμάδα2 = MyBase.Columns("ΕιδώνΟμάδα2")
            Me.columnΕιδώνΟμάδα3 = MyBase.Columns("ΕιδώνΟμάδα3")
            Me.columnΕιδώνΟμάδα4 = MyBase.Columns("ΕιδώνΟμάδα4")
            Me.columnΕιδώνΟμάδα5 = MyBase.Columns("ΕιδώνΟμάδα5")
            Me.columnΕιδώνΟμάδα6 = MyBase.Columns("ΕιδώνΟμάδα6")
            Me.columnLastUpdate = MyBase.Columns("LastUpdate")
            Me.columnΤελευταίαΤιμήΚτήσης = MyBase.Columns("ΤελευταίαΤιμήΚτήσης")
            Me.columnΕγγυοδοσία = MyBase.Columns("Εγγυοδοσία")
            Me.columnMarkUpShop = MyBase.Columns("MarkUpShop")
            Me.columnΔημοσίευσηShop = MyBase.Columns("ΔημοσίευσηShop")
            Me.columnΤιμήΧShop = MyBase.Columns("ΤιμήΧShop")
            Me.columnΒάρος = MyBase.Columns("Βάρος")
            Me.columnΜήκος = MyBase.Columns("Μήκος")
            Me.columnΠλάτος = MyBase.Columns("Πλάτος")
            Me.columnΥψος = MyBase.Columns("Υψος")
            Me.columnΜεγάληΠεριγραφή = MyBase.Columns("ΜεγάληΠεριγραφή")
            Me.columnReal1 = MyBase.Columns("Real1")
            Me.columnReal2 = MyBase.Columns("Real2")
            Me.columnReal3 = MyBase.Columns("Real3")
            Me.columnReal4 = MyBase.Columns("Real4")
            Me.columnbit1 = MyBase.Columns("bit1")
            Me.columnbit2 = MyBase.Columns("bit2")
            Me.columnbit3 = MyBase.Columns("bit3")
            Me.columnbit4 = MyBase.Columns("bit4")
            Me.columnΗμερομηνίαΕνημέρωσης = MyBase.Columns("ΗμερομηνίαΕνημέρωσης")
            Me.columnΣυνδεδεμένοςΛογαριασμός = MyBase.Columns("ΣυνδεδεμένοςΛογαριασμός")
            Me.columnΕίναιΕγγυοδοσία = MyBase.Columns("ΕίναιΕγγυοδοσία")
            Me.columnΣυνδεδεμένοςΛογαριασμόςGUID = MyBase.Columns("ΣυνδεδεμένοςΛογαριασμόςGUID")
            Me.columnΠεριγραφήΞενη = MyBase.Columns("ΠεριγραφήΞενη")
            Me.columnInteger1 = MyBase.Columns("Integer1")
            Me.columnInteger2 = MyBase.Columns("Integer2")
            Me.columnInteger3 = MyBase.Columns("Integer3")
            Me.columnInteger4 = MyBase.Columns("Integer4")
            Me.columnAA = MyBase.Columns("AA")
            Me.columnΚείμενο1 = MyBase.Columns("Κείμενο1")
            Me.columnΚείμενο2 = MyBase.Columns("Κείμενο2")
            Me.columnΚείμενο3 = MyBase.Columns("Κείμενο3")
            Me.columnΚείμενο4 = MyBase.Columns("Κείμενο4")
            Me.columnΚωδικόςSearchAny = MyBase.Columns("ΚωδικόςSearchAny")
            Me.columnΠεριγραφήSearchAny = MyBase.Columns("ΠεριγραφήSearchAny")
            Me.columnΚείμενο5 = MyBase.Columns("Κείμενο5")
            Me.columnΚείμενο6 = MyBase.Columns("Κείμενο6")
            Me.columnΚείμενο7 = MyBase.Columns("Κείμενο7")
            Me.columnΚείμενο8 = MyBase.Columns("Κείμενο8")
            Me.columnΚείμενο9 = MyBase.Columns("Κείμενο9")
            Me.columnΚείμενο10 = MyBase.Columns("Κείμενο10")
            Me.columnΚείμενο11 = MyBase.Columns("Κείμενο11")
            Me.columnΚείμενο12 = MyBase.Columns("Κείμενο12")
            Me.columnΚείμενο13 = MyBase.Columns("Κείμενο13")
            Me.columnΚείμενο14 = MyBase.Columns("Κείμενο14")
            Me.columnΚείμενο15 = MyBase.Columns("Κείμενο15")
            Me.columnΚείμενο16 = MyBase.Columns("Κείμενο16")
            Me.columnΚείμενο17 = MyBase.Columns("Κείμενο17")
            Me.columnΚείμενο18 = MyBase.Columns("Κείμενο18")
            Me.columnΚείμενο19 = MyBase.Columns("Κείμενο19")
            Me.columnΚείμενο20 = MyBase.Columns("Κείμενο20")
            Me.columnΚωδικόςSearchAnyΕναλλΚωδ = MyBase.Columns("ΚωδικόςSearchAnyΕναλλΚωδ")
            Me.columnΤελΗμΑλλαγήςΤιμήςΠώλησης = MyBase.Columns("ΤελΗμΑλλαγήςΤιμήςΠώλησης")
            Me.columnΚαθαρόΒάροςΚιβωτίου = MyBase.Columns("ΚαθαρόΒάροςΚιβωτίου")
            Me.columnΜικτόΒάροςΚιβωτίου = MyBase.Columns("ΜικτόΒάροςΚιβωτίου")
            Me.columnΠοσότηταΑνάΚιβώτιο = MyBase.Columns("ΠοσότηταΑνάΚιβώτιο")
            Me.columnΚείμενο21 = MyBase.Columns("Κείμενο21")
            Me.columnΚείμενο22 = MyBase.Columns("Κείμενο22")
            Me.columnΚείμενο23 = MyBase.Columns("Κείμενο23")
            Me.columnΚείμενο24 = MyBase.Columns("Κείμενο24")
            Me.columnΚείμενο25 = MyBase.Columns("Κείμενο25")
            Me.columnΚείμενο26 = MyBase.Columns("Κείμενο26")
            Me.columnΚείμενο27 = MyBase.Columns("Κείμενο27")
            Me.columnΚείμενο28 = MyBase.Columns("Κείμενο28")
            Me.columnΚείμενο29 = MyBase.Columns("Κείμενο29")
            Me.columnΚείμενο30 = MyBase.Columns("Κείμενο30")
            Me.columnΚείμενο31 = MyBase.Columns("Κείμενο31")
            Me.columnΚείμενο32 = MyBase.Columns("Κείμενο32")
            Me.columnΚείμενο33 = MyBase.Columns("Κείμενο33")
            Me.columnΚείμενο34 = MyBase.Columns("Κείμενο34")
            Me.columnΚείμενο35 = MyBase.Columns("Κείμενο35")
            Me.columnΚείμενο36 = MyBase.Columns("Κείμενο36")
            Me.columnΚείμενο37 = MyBase.Columns("Κείμενο37")
            Me.columnΚείμενο38 = MyBase.Columns("Κείμενο38")
            Me.columnΚείμενο39 = MyBase.Columns("Κείμενο39")
            Me.columnΚείμενο40 = MyBase.Columns("Κείμενο40")
        End Sub
        
    End Class
    
End Class
