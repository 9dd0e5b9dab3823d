Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΠαραστατικάΠαράμετροιDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΠαραστατικάΠαράμετροιRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΚωδικός = New Global.System.Data.DataColumn("Κωδικός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικός)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.columnΕναλΠεριγραφή = New Global.System.Data.DataColumn("ΕναλΠεριγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕναλΠεριγραφή)
            Me.columnΑυτόματηΑρίθμηση = New Global.System.Data.DataColumn("ΑυτόματηΑρίθμηση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑυτόματηΑρίθμηση)
            Me.columnΚωδικόςΑριθμητήGUID = New Global.System.Data.DataColumn("ΚωδικόςΑριθμητήGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςΑριθμητήGUID)
            Me.columnΑνενεργό = New Global.System.Data.DataColumn("Ανενεργό", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑνενεργό)
            Me.columnΥποκατάστημαGUID = New Global.System.Data.DataColumn("ΥποκατάστημαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΥποκατάστημαGUID)
            Me.columnΕκτύπωση = New Global.System.Data.DataColumn("Εκτύπωση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκτύπωση)
            Me.columnΦόρμαΕκτύπωσης = New Global.System.Data.DataColumn("ΦόρμαΕκτύπωσης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦόρμαΕκτύπωσης)
            Me.columnΕκτυπωτής = New Global.System.Data.DataColumn("Εκτυπωτής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκτυπωτής)
            Me.columnΑντίγραφα = New Global.System.Data.DataColumn("Αντίγραφα", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑντίγραφα)
            Me.columnΟμάδαΠαραστατικώνGUID = New Global.System.Data.DataColumn("ΟμάδαΠαραστατικώνGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΟμάδαΠαραστατικώνGUID)
            Me.columnΕπιρεάζειGUID = New Global.System.Data.DataColumn("ΕπιρεάζειGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπιρεάζειGUID)
            Me.columnΣκοπόςΔιακίνησης = New Global.System.Data.DataColumn("ΣκοπόςΔιακίνησης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣκοπόςΔιακίνησης)
            Me.columnΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες = New Global.System.Data.DataColumn("ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες)
            Me.columnΔιαγραφήΕνδιάμεσου = New Global.System.Data.DataColumn("ΔιαγραφήΕνδιάμεσου", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔιαγραφήΕνδιάμεσου)
            Me.columnΕκκρεμότητα = New Global.System.Data.DataColumn("Εκκρεμότητα", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκκρεμότητα)
            Me.columnΚωδικόςΑριθμητήΑκυρωτικούGUID = New Global.System.Data.DataColumn("ΚωδικόςΑριθμητήΑκυρωτικούGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςΑριθμητήΑκυρωτικούGUID)
            Me.columnΕκτύπωσηΣεΤαμειακή = New Global.System.Data.DataColumn("ΕκτύπωσηΣεΤαμειακή", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκτύπωσηΣεΤαμειακή)
            Me.columnΠελάτηςΛιανικήςGUID = New Global.System.Data.DataColumn("ΠελάτηςΛιανικήςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠελάτηςΛιανικήςGUID)
            Me.columnΧρησημοποιείΤιμήΛιανικής = New Global.System.Data.DataColumn("ΧρησημοποιείΤιμήΛιανικής", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρησημοποιείΤιμήΛιανικής)
            Me.columnΑρχείοΤαμειακής = New Global.System.Data.DataColumn("ΑρχείοΤαμειακής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑρχείοΤαμειακής)
            Me.columnΦορητόΤερματικόGUID = New Global.System.Data.DataColumn("ΦορητόΤερματικόGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦορητόΤερματικόGUID)
            Me.columnΕίσπραξηGUID = New Global.System.Data.DataColumn("ΕίσπραξηGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕίσπραξηGUID)
            Me.columnΤρόποςΠληρωμήςΓιαΜετρητάGUID = New Global.System.Data.DataColumn("ΤρόποςΠληρωμήςΓιαΜετρητάGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤρόποςΠληρωμήςΓιαΜετρητάGUID)
            Me.columnΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID = New Global.System.Data.DataColumn("ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID)
            Me.columnΑΠΧ_GUID = New Global.System.Data.DataColumn("ΑΠΧ_GUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΠΧ_GUID)
            Me.columnΧρήσηΑπόPOS = New Global.System.Data.DataColumn("ΧρήσηΑπόPOS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΑπόPOS)
            Me.columnΣυστήματος = New Global.System.Data.DataColumn("Συστήματος", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυστήματος)
            Me.columnΥπολογισμόςΑπόΤελικήΑξίαΓραμμής = New Global.System.Data.DataColumn("ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΥπολογισμόςΑπόΤελικήΑξίαΓραμμής)
            Me.columnΧρήσηΑπόPDAWiFi = New Global.System.Data.DataColumn("ΧρήσηΑπόPDAWiFi", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΑπόPDAWiFi)
            Me.columnΗμερολόγιοΛογιστικής = New Global.System.Data.DataColumn("ΗμερολόγιοΛογιστικής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερολόγιοΛογιστικής)
            Me.columnΛογαριασμόςΤαμείου = New Global.System.Data.DataColumn("ΛογαριασμόςΤαμείου", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΛογαριασμόςΤαμείου)
            Me.columnΜοντέλοΣύνδεσηςΓΛGUID = New Global.System.Data.DataColumn("ΜοντέλοΣύνδεσηςΓΛGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜοντέλοΣύνδεσηςΓΛGUID)
            Me.columnΣύνδεσηΜεΛογιστική = New Global.System.Data.DataColumn("ΣύνδεσηΜεΛογιστική", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣύνδεσηΜεΛογιστική)
            Me.columnΕνεργοποίησηMarkup = New Global.System.Data.DataColumn("ΕνεργοποίησηMarkup", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕνεργοποίησηMarkup)
            Me.columnΑποστολήSN = New Global.System.Data.DataColumn("ΑποστολήSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποστολήSN)
            Me.columnΠαραλαβήSN = New Global.System.Data.DataColumn("ΠαραλαβήSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραλαβήSN)
            Me.columnΕνδοδιακίνησηSN = New Global.System.Data.DataColumn("ΕνδοδιακίνησηSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕνδοδιακίνησηSN)
            Me.columnΑναλώσειςSN = New Global.System.Data.DataColumn("ΑναλώσειςSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑναλώσειςSN)
            Me.columnΔαπάνεςSN = New Global.System.Data.DataColumn("ΔαπάνεςSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔαπάνεςSN)
            Me.columnΚΕΠΥΟ = New Global.System.Data.DataColumn("ΚΕΠΥΟ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚΕΠΥΟ)
            Me.columnΠαραστατικό2GUID = New Global.System.Data.DataColumn("Παραστατικό2GUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικό2GUID)
            Me.columnΧρήσηΓιαΦορτωτικές = New Global.System.Data.DataColumn("ΧρήσηΓιαΦορτωτικές", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΓιαΦορτωτικές)
            Me.columnΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις = New Global.System.Data.DataColumn("ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις)
            Me.columnΧρήσηΓιαΣυνεργείοΑυτοκινήτων = New Global.System.Data.DataColumn("ΧρήσηΓιαΣυνεργείοΑυτοκινήτων", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΓιαΣυνεργείοΑυτοκινήτων)
            Me.columnΑυτοκίνητο = New Global.System.Data.DataColumn("Αυτοκίνητο", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑυτοκίνητο)
            Me.columnΧρήσηΓιαΗμερολόγιοΜεταφοράς = New Global.System.Data.DataColumn("ΧρήσηΓιαΗμερολόγιοΜεταφοράς", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΓιαΗμερολόγιοΜεταφοράς)
            Me.columnΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής = New Global.System.Data.DataColumn("ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής)
            Me.columnΑφοράΕκπτωση = New Global.System.Data.DataColumn("ΑφοράΕκπτωση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑφοράΕκπτωση)
            Me.columnΣεΠαραστατικόΕσωτερικήςΔιακίνησης = New Global.System.Data.DataColumn("ΣεΠαραστατικόΕσωτερικήςΔιακίνησης", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣεΠαραστατικόΕσωτερικήςΔιακίνησης)
            Me.columnΣυνδεδεμένοςΚωδΠαραστGUID = New Global.System.Data.DataColumn("ΣυνδεδεμένοςΚωδΠαραστGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυνδεδεμένοςΚωδΠαραστGUID)
            Me.columnΠεριορισμόςΕιδώνΛογΟμάδων = New Global.System.Data.DataColumn("ΠεριορισμόςΕιδώνΛογΟμάδων", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριορισμόςΕιδώνΛογΟμάδων)
            Me.columnΚατηγορίαΣυναλλασσομένων = New Global.System.Data.DataColumn("ΚατηγορίαΣυναλλασσομένων", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚατηγορίαΣυναλλασσομένων)
            Me.columnΑποκλειστικόςΥπολογιστήςΠουΤυπώνει = New Global.System.Data.DataColumn("ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑποκλειστικόςΥπολογιστήςΠουΤυπώνει)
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
            Me.columnΔημιουργείΕξόφληση = New Global.System.Data.DataColumn("ΔημιουργείΕξόφληση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔημιουργείΕξόφληση)
            Me.columnΓΓΠΣΚωδικός = New Global.System.Data.DataColumn("ΓΓΠΣΚωδικός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΓΓΠΣΚωδικός)
            Me.columnΓΓΠΣΣειράΘεώρησης = New Global.System.Data.DataColumn("ΓΓΠΣΣειράΘεώρησης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΓΓΠΣΣειράΘεώρησης)
            Me.columnΠεριγραφήΠαραστατικού = New Global.System.Data.DataColumn("ΠεριγραφήΠαραστατικού", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφήΠαραστατικού)
            Me.columnΣυντελεστήςΕσόδωνΕξόδων = New Global.System.Data.DataColumn("ΣυντελεστήςΕσόδωνΕξόδων", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυντελεστήςΕσόδωνΕξόδων)
            Me.columnΓιαΠαραλαβήΑπόInternet = New Global.System.Data.DataColumn("ΓιαΠαραλαβήΑπόInternet", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΓιαΠαραλαβήΑπόInternet)
            Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού = New Global.System.Data.DataColumn("ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού)
            Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής = New Global.System.Data.DataColumn("ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής)
            Me.columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις = New Global.System.Data.DataColumn("ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις)
            Me.columnΤύποςΣυναλλαγής = New Global.System.Data.DataColumn("ΤύποςΣυναλλαγής", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤύποςΣυναλλαγής)
            Me.columnΣΝΤαμειακήςΜηχανής = New Global.System.Data.DataColumn("ΣΝΤαμειακήςΜηχανής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣΝΤαμειακήςΜηχανής)
            Me.columnΠαραγωγήςΠαραλαβή = New Global.System.Data.DataColumn("ΠαραγωγήςΠαραλαβή", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραγωγήςΠαραλαβή)
            Me.columnΠαραγωγήςΑνάλωση = New Global.System.Data.DataColumn("ΠαραγωγήςΑνάλωση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραγωγήςΑνάλωση)
            Me.columnΠαραγωγήςΑνάλωση2 = New Global.System.Data.DataColumn("ΠαραγωγήςΑνάλωση2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραγωγήςΑνάλωση2)
            Me.columnΠαραγωγήςΠαραγωγή = New Global.System.Data.DataColumn("ΠαραγωγήςΠαραγωγή", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραγωγήςΠαραγωγή)
            Me.columnΜηΤιμολογημένα = New Global.System.Data.DataColumn("ΜηΤιμολογημένα", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜηΤιμολογημένα)
            Me.columnΑνεκτέλεστεςΠαραγγελίες = New Global.System.Data.DataColumn("ΑνεκτέλεστεςΠαραγγελίες", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑνεκτέλεστεςΠαραγγελίες)
            Me.columnΥποχρεωτικήΕμφάνισηΤρΠληρωμής = New Global.System.Data.DataColumn("ΥποχρεωτικήΕμφάνισηΤρΠληρωμής", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΥποχρεωτικήΕμφάνισηΤρΠληρωμής)
            Me.columnΧρήσηΣΔΑ = New Global.System.Data.DataColumn("ΧρήσηΣΔΑ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΣΔΑ)
            Me.columnΧρήσηΣΔΕ = New Global.System.Data.DataColumn("ΧρήσηΣΔΕ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΧρήσηΣΔΕ)
            Me.columnΠροειδοποίησηΓιαΊδιώτης = New Global.System.Data.DataColumn("ΠροειδοποίησηΓιαΊδιώτης", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠροειδοποίησηΓιαΊδιώτης)
            Me.columnΠρόσημοΠόντων = New Global.System.Data.DataColumn("ΠρόσημοΠόντων", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠρόσημοΠόντων)
            Me.columnΜηΤιμολογημένα1 = New Global.System.Data.DataColumn("ΜηΤιμολογημένα1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜηΤιμολογημένα1)
            Me.columnΑνεκτέλεστεςΠαραγγελίες1 = New Global.System.Data.DataColumn("ΑνεκτέλεστεςΠαραγγελίες1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑνεκτέλεστεςΠαραγγελίες1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnΚωδικός.MaxLength = 20
            Me.columnΠεριγραφή.MaxLength = 50
            Me.columnΕναλΠεριγραφή.MaxLength = 2147483647
            Me.columnΦόρμαΕκτύπωσης.MaxLength = 250
            Me.columnΕκτυπωτής.MaxLength = 250
            Me.columnΣκοπόςΔιακίνησης.MaxLength = 50
            Me.columnΑρχείοΤαμειακής.MaxLength = 250
            Me.columnΗμερολόγιοΛογιστικής.MaxLength = 20
            Me.columnΛογαριασμόςΤαμείου.MaxLength = 50
            Me.columnΚείμενο1.MaxLength = 40
            Me.columnΚείμενο2.MaxLength = 40
            Me.columnΚείμενο3.MaxLength = 40
            Me.columnΚείμενο4.MaxLength = 40
            Me.columnΚείμενο5.MaxLength = 40
            Me.columnΓΓΠΣΚωδικός.MaxLength = 2147483647
            Me.columnΓΓΠΣΣειράΘεώρησης.MaxLength = 2147483647
            Me.columnΠεριγραφήΠαραστατικού.MaxLength = 2147483647
            Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού.MaxLength = 2147483647
            Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής.MaxLength = 2147483647
            Me.columnΣΝΤαμειακήςΜηχανής.MaxLength = 2147483647
            Me.columnΜηΤιμολογημένα1.Caption = "ΜηΤιμολογημένα"
            Me.columnΑνεκτέλεστεςΠαραγγελίες1.Caption = "ΑνεκτέλεστεςΠαραγγελίες"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΠαραστατικάΠαράμετροιRow() As ΠαραστατικάΠαράμετροιRow
            Return CType(Me.NewRow,ΠαραστατικάΠαράμετροιRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΠαραστατικάΠαράμετροιRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΠαραστατικάΠαράμετροιRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΠαραστατικάΠαράμετροιRowChanged(Me, New ΠαραστατικάΠαράμετροιRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΠαραστατικάΠαράμετροιRowChanging(Me, New ΠαραστατικάΠαράμετροιRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΠαραστατικάΠαράμετροιRowDeleted(Me, New ΠαραστατικάΠαράμετροιRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΠαραστατικάΠαράμετροιRowDeleting(Me, New ΠαραστατικάΠαράμετροιRowChangeEvent(CType(e.Row,ΠαραστατικάΠαράμετροιRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveΠαραστατικάΠαράμετροιRow(ByVal row As ΠαραστατικάΠαράμετροιRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
