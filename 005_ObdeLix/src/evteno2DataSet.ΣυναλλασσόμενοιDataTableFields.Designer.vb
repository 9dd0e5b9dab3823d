Partial Public Class evteno2DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΣυναλλασσόμενοιDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΣυναλλασσόμενοιRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnΠόλη As Global.System.Data.DataColumn
        
        Private columnΚατηγορίαΦΠΑGUID As Global.System.Data.DataColumn
        
        Private columnΑΦΜ As Global.System.Data.DataColumn
        
        Private columnΤΚ As Global.System.Data.DataColumn
        
        Private columnΚωδικός As Global.System.Data.DataColumn
        
        Private columnΑνενεργός As Global.System.Data.DataColumn
        
        Private columnΔΟΥGUID As Global.System.Data.DataColumn
        
        Private columnΕπωνυμία As Global.System.Data.DataColumn
        
        Private columnΚατηγορίαGUID As Global.System.Data.DataColumn
        
        Private columnWebSite As Global.System.Data.DataColumn
        
        Private columnΤηλέφωνα As Global.System.Data.DataColumn
        
        Private columnΤηλέφωνο As Global.System.Data.DataColumn
        
        Private columnΕναλΚωδικός As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnΔιεύθυνση As Global.System.Data.DataColumn
        
        Private columnΣχόλια As Global.System.Data.DataColumn
        
        Private columnΤρόποςΠληρωμήςGUID As Global.System.Data.DataColumn
        
        Private columnΕπάγγελμα As Global.System.Data.DataColumn
        
        Private columnΔΟΥ As Global.System.Data.DataColumn
        
        Private columnΥπόλοιπο As Global.System.Data.DataColumn
        
        Private columnΠωλητήςID As Global.System.Data.DataColumn
        
        Private columnΠοσοστό As Global.System.Data.DataColumn
        
        Private columnΛογαριασμόςΓενΛογΩςΠελάτης As Global.System.Data.DataColumn
        
        Private columnΛογαριασμόςΓενΛογΩςΠρομηθευτής As Global.System.Data.DataColumn
        
        Private columnΗμερομηνίαΜεταβολής As Global.System.Data.DataColumn
        
        Private columnΤιμοκατάλογοςΠωλGUID As Global.System.Data.DataColumn
        
        Private columnΤιμοκατάλογοςΑγοGUID As Global.System.Data.DataColumn
        
        Private columnΕξαιρείταιΚΕΠΥΟ As Global.System.Data.DataColumn
        
        Private columnΚινητόΤηλ As Global.System.Data.DataColumn
        
        Private columnΟμάδα1 As Global.System.Data.DataColumn
        
        Private columnΝομός As Global.System.Data.DataColumn
        
        Private columnemail As Global.System.Data.DataColumn
        
        Private columnΕιδικόςΤιμοκατάλογος As Global.System.Data.DataColumn
        
        Private columnΟριοΠίστωσης As Global.System.Data.DataColumn
        
        Private columnΕλεγχοςΠλαφόν As Global.System.Data.DataColumn
        
        Private columnΣτοιχείαΤραπεζών As Global.System.Data.DataColumn
        
        Private columnΑριθμός1 As Global.System.Data.DataColumn
        
        Private columnΑριθμός2 As Global.System.Data.DataColumn
        
        Private columnΑριθμός3 As Global.System.Data.DataColumn
        
        Private columnΑριθμός4 As Global.System.Data.DataColumn
        
        Private columnΑριθμός5 As Global.System.Data.DataColumn
        
        Private columnΚείμενο1 As Global.System.Data.DataColumn
        
        Private columnΚείμενο2 As Global.System.Data.DataColumn
        
        Private columnΚείμενο3 As Global.System.Data.DataColumn
        
        Private columnΚείμενο4 As Global.System.Data.DataColumn
        
        Private columnΚείμενο5 As Global.System.Data.DataColumn
        
        Private columnΠίνακας1 As Global.System.Data.DataColumn
        
        Private columnΠίνακας2 As Global.System.Data.DataColumn
        
        Private columnΠίνακας3 As Global.System.Data.DataColumn
        
        Private columnΠίνακας4 As Global.System.Data.DataColumn
        
        Private columnΠίνακας5 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία1 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία2 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία3 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία4 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία5 As Global.System.Data.DataColumn
        
        Private columnΑριθμός6 As Global.System.Data.DataColumn
        
        Private columnΑριθμός7 As Global.System.Data.DataColumn
        
        Private columnΑριθμός8 As Global.System.Data.DataColumn
        
        Private columnΑριθμός9 As Global.System.Data.DataColumn
        
        Private columnΑριθμός10 As Global.System.Data.DataColumn
        
        Private columnΚείμενο6 As Global.System.Data.DataColumn
        
        Private columnΚείμενο7 As Global.System.Data.DataColumn
        
        Private columnΚείμενο8 As Global.System.Data.DataColumn
        
        Private columnΚείμενο9 As Global.System.Data.DataColumn
        
        Private columnΚείμενο10 As Global.System.Data.DataColumn
        
        Private columnΠίνακας6 As Global.System.Data.DataColumn
        
        Private columnΠίνακας7 As Global.System.Data.DataColumn
        
        Private columnΠίνακας8 As Global.System.Data.DataColumn
        
        Private columnΠίνακας9 As Global.System.Data.DataColumn
        
        Private columnΠίνακας10 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία6 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία7 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία8 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία9 As Global.System.Data.DataColumn
        
        Private columnΗμερομηνία10 As Global.System.Data.DataColumn
        
        Private columnΚεντρικόGUID As Global.System.Data.DataColumn
        
        Private columnΗμερομηνίαΑνοίγματος As Global.System.Data.DataColumn
        
        Private columnΓΓΠΣΑριθμόςΦοροκάρτας As Global.System.Data.DataColumn
        
        Private columnΚλειδίΕπικοινωνίαςGUID As Global.System.Data.DataColumn
        
        Private columnΧώρα As Global.System.Data.DataColumn
        
        Private columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις As Global.System.Data.DataColumn
        
        Private columnΣυναλλΟμάδαGUID As Global.System.Data.DataColumn
        
        Private columnΣυναλλΚατηγορίαGUID As Global.System.Data.DataColumn
        
        Private columnΣυναλλΥποκατηγορίαGUID As Global.System.Data.DataColumn
        
        Private columnLastUpdate As Global.System.Data.DataColumn
        
        Private columnΑριθμός11 As Global.System.Data.DataColumn
        
        Private columnΑριθμός12 As Global.System.Data.DataColumn
        
        Private columnΑριθμός13 As Global.System.Data.DataColumn
        
        Private columnΑριθμός14 As Global.System.Data.DataColumn
        
        Private columnΑριθμός15 As Global.System.Data.DataColumn
        
        Private columnΑριθμός16 As Global.System.Data.DataColumn
        
        Private columnΑριθμός17 As Global.System.Data.DataColumn
        
        Private columnΑριθμός18 As Global.System.Data.DataColumn
        
        Private columnΑριθμός19 As Global.System.Data.DataColumn
        
        Private columnΕχειΚάρταΜέλους As Global.System.Data.DataColumn
        
        Private columnΚωδικόςSearchAny As Global.System.Data.DataColumn
        
        Private columnΕπωνυμίαSearchAny As Global.System.Data.DataColumn
        
        Private columnΜόνοΓιαΔιακίνησηΕιδών As Global.System.Data.DataColumn
        
        Private columnΜόνοΤαΕίδηΤουΤιμοκαταλόγου As Global.System.Data.DataColumn
        
        Private columnΥπεύθυνος As Global.System.Data.DataColumn
        
        Private columnΕίδηΦασόνΕπικGUID As Global.System.Data.DataColumn
        
        Private columnΛογιστικήΟμάδαGUID As Global.System.Data.DataColumn
        
        Private columnΊδιώτης As Global.System.Data.DataColumn
        
        Private columnΌριοΠόντων As Global.System.Data.DataColumn
        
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
