Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΠαραστατικάΠαράμετροιDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΠαραστατικάΠαράμετροιRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnΚωδικός As Global.System.Data.DataColumn
        
        Private columnΠεριγραφή As Global.System.Data.DataColumn
        
        Private columnΕναλΠεριγραφή As Global.System.Data.DataColumn
        
        Private columnΑυτόματηΑρίθμηση As Global.System.Data.DataColumn
        
        Private columnΚωδικόςΑριθμητήGUID As Global.System.Data.DataColumn
        
        Private columnΑνενεργό As Global.System.Data.DataColumn
        
        Private columnΥποκατάστημαGUID As Global.System.Data.DataColumn
        
        Private columnΕκτύπωση As Global.System.Data.DataColumn
        
        Private columnΦόρμαΕκτύπωσης As Global.System.Data.DataColumn
        
        Private columnΕκτυπωτής As Global.System.Data.DataColumn
        
        Private columnΑντίγραφα As Global.System.Data.DataColumn
        
        Private columnΟμάδαΠαραστατικώνGUID As Global.System.Data.DataColumn
        
        Private columnΕπιρεάζειGUID As Global.System.Data.DataColumn
        
        Private columnΣκοπόςΔιακίνησης As Global.System.Data.DataColumn
        
        Private columnΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες As Global.System.Data.DataColumn
        
        Private columnΔιαγραφήΕνδιάμεσου As Global.System.Data.DataColumn
        
        Private columnΕκκρεμότητα As Global.System.Data.DataColumn
        
        Private columnΚωδικόςΑριθμητήΑκυρωτικούGUID As Global.System.Data.DataColumn
        
        Private columnΕκτύπωσηΣεΤαμειακή As Global.System.Data.DataColumn
        
        Private columnΠελάτηςΛιανικήςGUID As Global.System.Data.DataColumn
        
        Private columnΧρησημοποιείΤιμήΛιανικής As Global.System.Data.DataColumn
        
        Private columnΑρχείοΤαμειακής As Global.System.Data.DataColumn
        
        Private columnΦορητόΤερματικόGUID As Global.System.Data.DataColumn
        
        Private columnΕίσπραξηGUID As Global.System.Data.DataColumn
        
        Private columnΤρόποςΠληρωμήςΓιαΜετρητάGUID As Global.System.Data.DataColumn
        
        Private columnΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID As Global.System.Data.DataColumn
        
        Private columnΑΠΧ_GUID As Global.System.Data.DataColumn
        
        Private columnΧρήσηΑπόPOS As Global.System.Data.DataColumn
        
        Private columnΣυστήματος As Global.System.Data.DataColumn
        
        Private columnΥπολογισμόςΑπόΤελικήΑξίαΓραμμής As Global.System.Data.DataColumn
        
        Private columnΧρήσηΑπόPDAWiFi As Global.System.Data.DataColumn
        
        Private columnΗμερολόγιοΛογιστικής As Global.System.Data.DataColumn
        
        Private columnΛογαριασμόςΤαμείου As Global.System.Data.DataColumn
        
        Private columnΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Data.DataColumn
        
        Private columnΣύνδεσηΜεΛογιστική As Global.System.Data.DataColumn
        
        Private columnΕνεργοποίησηMarkup As Global.System.Data.DataColumn
        
        Private columnΑποστολήSN As Global.System.Data.DataColumn
        
        Private columnΠαραλαβήSN As Global.System.Data.DataColumn
        
        Private columnΕνδοδιακίνησηSN As Global.System.Data.DataColumn
        
        Private columnΑναλώσειςSN As Global.System.Data.DataColumn
        
        Private columnΔαπάνεςSN As Global.System.Data.DataColumn
        
        Private columnΚΕΠΥΟ As Global.System.Data.DataColumn
        
        Private columnΠαραστατικό2GUID As Global.System.Data.DataColumn
        
        Private columnΧρήσηΓιαΦορτωτικές As Global.System.Data.DataColumn
        
        Private columnΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις As Global.System.Data.DataColumn
        
        Private columnΧρήσηΓιαΣυνεργείοΑυτοκινήτων As Global.System.Data.DataColumn
        
        Private columnΑυτοκίνητο As Global.System.Data.DataColumn
        
        Private columnΧρήσηΓιαΗμερολόγιοΜεταφοράς As Global.System.Data.DataColumn
        
        Private columnΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής As Global.System.Data.DataColumn
        
        Private columnΑφοράΕκπτωση As Global.System.Data.DataColumn
        
        Private columnΣεΠαραστατικόΕσωτερικήςΔιακίνησης As Global.System.Data.DataColumn
        
        Private columnΣυνδεδεμένοςΚωδΠαραστGUID As Global.System.Data.DataColumn
        
        Private columnΠεριορισμόςΕιδώνΛογΟμάδων As Global.System.Data.DataColumn
        
        Private columnΚατηγορίαΣυναλλασσομένων As Global.System.Data.DataColumn
        
        Private columnΑποκλειστικόςΥπολογιστήςΠουΤυπώνει As Global.System.Data.DataColumn
        
        Private columnΚείμενο1 As Global.System.Data.DataColumn
        
        Private columnΚείμενο2 As Global.System.Data.DataColumn
        
        Private columnΚείμενο3 As Global.System.Data.DataColumn
        
        Private columnΚείμενο4 As Global.System.Data.DataColumn
        
        Private columnΚείμενο5 As Global.System.Data.DataColumn
        
        Private columnΔημιουργείΕξόφληση As Global.System.Data.DataColumn
        
        Private columnΓΓΠΣΚωδικός As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΚωδικός = MyBase.Columns("Κωδικός")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnΕναλΠεριγραφή = MyBase.Columns("ΕναλΠεριγραφή")
            Me.columnΑυτόματηΑρίθμηση = MyBase.Columns("ΑυτόματηΑρίθμηση")
            Me.columnΚωδικόςΑριθμητήGUID = MyBase.Columns("ΚωδικόςΑριθμητήGUID")
            Me.columnΑνενεργό = MyBase.Columns("Ανενεργό")
            Me.columnΥποκατάστημαGUID = MyBase.Columns("ΥποκατάστημαGUID")
            Me.columnΕκτύπωση = MyBase.Columns("Εκτύπωση")
            Me.columnΦόρμαΕκτύπωσης = MyBase.Columns("ΦόρμαΕκτύπωσης")
            Me.columnΕκτυπωτής = MyBase.Columns("Εκτυπωτής")
            Me.columnΑντίγραφα = MyBase.Columns("Αντίγραφα")
            Me.columnΟμάδαΠαραστατικώνGUID = MyBase.Columns("ΟμάδαΠαραστατικώνGUID")
            Me.columnΕπιρεάζειGUID = MyBase.Columns("ΕπιρεάζειGUID")
            Me.columnΣκοπόςΔιακίνησης = MyBase.Columns("ΣκοπόςΔιακίνησης")
            Me.columnΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες = MyBase.Columns("ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες")
            Me.columnΔιαγραφήΕνδιάμεσου = MyBase.Columns("ΔιαγραφήΕνδιάμεσου")
            Me.columnΕκκρεμότητα = MyBase.Columns("Εκκρεμότητα")
            Me.columnΚωδικόςΑριθμητήΑκυρωτικούGUID = MyBase.Columns("ΚωδικόςΑριθμητήΑκυρωτικούGUID")
            Me.columnΕκτύπωσηΣεΤαμειακή = MyBase.Columns("ΕκτύπωσηΣεΤαμειακή")
            Me.columnΠελάτηςΛιανικήςGUID = MyBase.Columns("ΠελάτηςΛιανικήςGUID")
            Me.columnΧρησημοποιείΤιμήΛιανικής = MyBase.Columns("ΧρησημοποιείΤιμήΛιανικής")
            Me.columnΑρχείοΤαμειακής = MyBase.Columns("ΑρχείοΤαμειακής")
            Me.columnΦορητόΤερματικόGUID = MyBase.Columns("ΦορητόΤερματικόGUID")
            Me.columnΕίσπραξηGUID = MyBase.Columns("ΕίσπραξηGUID")
            Me.columnΤρόποςΠληρωμήςΓιαΜετρητάGUID = MyBase.Columns("ΤρόποςΠληρωμήςΓιαΜετρητάGUID")
            Me.columnΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID = MyBase.Columns("ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID")
            Me.columnΑΠΧ_GUID = MyBase.Columns("ΑΠΧ_GUID")
            Me.columnΧρήσηΑπόPOS = MyBase.Columns("ΧρήσηΑπόPOS")
            Me.columnΣυστήματος = MyBase.Columns("Συστήματος")
            Me.columnΥπολογισμόςΑπόΤελικήΑξίαΓραμμής = MyBase.Columns("ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής")
            Me.columnΧρήσηΑπόPDAWiFi = MyBase.Columns("ΧρήσηΑπόPDAWiFi")
            Me.columnΗμερολόγιοΛογιστικής = MyBase.Columns("ΗμερολόγιοΛογιστικής")
            Me.columnΛογαριασμόςΤαμείου = MyBase.Columns("ΛογαριασμόςΤαμείου")
            Me.columnΜοντέλοΣύνδεσηςΓΛGUID = MyBase.Columns("ΜοντέλοΣύνδεσηςΓΛGUID")
            Me.columnΣύνδεσηΜεΛογιστική = MyBase.Columns("ΣύνδεσηΜεΛογιστική")
            Me.columnΕνεργοποίησηMarkup = MyBase.Columns("ΕνεργοποίησηMarkup")
            Me.columnΑποστολήSN = MyBase.Columns("ΑποστολήSN")
            Me.columnΠαραλαβήSN = MyBase.Columns("ΠαραλαβήSN")
            Me.columnΕνδοδιακίνησηSN = MyBase.Columns("ΕνδοδιακίνησηSN")
            Me.columnΑναλώσειςSN = MyBase.Columns("ΑναλώσειςSN")
            Me.columnΔαπάνεςSN = MyBase.Columns("ΔαπάνεςSN")
            Me.columnΚΕΠΥΟ = MyBase.Columns("ΚΕΠΥΟ")
            Me.columnΠαραστατικό2GUID = MyBase.Columns("Παραστατικό2GUID")
            Me.columnΧρήσηΓιαΦορτωτικές = MyBase.Columns("ΧρήσηΓιαΦορτωτικές")
            Me.columnΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις = MyBase.Columns("ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις")
            Me.columnΧρήσηΓιαΣυνεργείοΑυτοκινήτων = MyBase.Columns("ΧρήσηΓιαΣυνεργείοΑυτοκινήτων")
            Me.columnΑυτοκίνητο = MyBase.Columns("Αυτοκίνητο")
            Me.columnΧρήσηΓιαΗμερολόγιοΜεταφοράς = MyBase.Columns("ΧρήσηΓιαΗμερολόγιοΜεταφοράς")
            Me.columnΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής = MyBase.Columns("ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής")
            Me.columnΑφοράΕκπτωση = MyBase.Columns("ΑφοράΕκπτωση")
            Me.columnΣεΠαραστατικόΕσωτερικήςΔιακίνησης = MyBase.Columns("ΣεΠαραστατικόΕσωτερικήςΔιακίνησης")
            Me.columnΣυνδεδεμένοςΚωδΠαραστGUID = MyBase.Columns("ΣυνδεδεμένοςΚωδΠαραστGUID")
            Me.columnΠεριορισμόςΕιδώνΛογΟμάδων = MyBase.Columns("ΠεριορισμόςΕιδώνΛογΟμάδων")
            Me.columnΚατηγορίαΣυναλλασσομένων = MyBase.Columns("ΚατηγορίαΣυναλλασσομένων")
            Me.columnΑποκλειστικόςΥπολογιστήςΠουΤυπώνει = MyBase.Columns("ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει")
            Me.columnΚείμενο1 = MyBase.Columns("Κείμενο1")
            Me.columnΚείμενο2 = MyBase.Columns("Κείμενο2")
            Me.columnΚείμενο3 = MyBase.Columns("Κείμενο3")
            Me.columnΚείμενο4 = MyBase.Columns("Κείμενο4")
            Me.columnΚείμενο5 = MyBase.Columns("Κείμενο5")
            Me.columnΔημιουργείΕξόφληση = MyBase.Columns("ΔημιουργείΕξόφληση")
            Me.columnΓΓΠΣΚωδικός = MyBase.Columns("ΓΓΠΣΚωδικός")
            Me.columnΓΓΠΣΣειράΘεώρησης = MyBase.Columns("ΓΓΠΣΣειράΘεώρησης")
            Me.columnΠεριγραφήΠαραστατικού = MyBase.Columns("ΠεριγραφήΠαραστατικού")
            Me.columnΣυντελεστήςΕσόδωνΕξόδων = MyBase.Columns("ΣυντελεστήςΕσόδωνΕξόδων")
            Me.columnΓιαΠαραλαβήΑπόInternet = MyBase.Columns("ΓιαΠαραλαβήΑπόInternet")
            Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού = MyBase.Columns("ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού")
            Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής = MyBase.Columns("ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής")
            Me.columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις = MyBase.Columns("ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις")
            Me.columnΤύποςΣυναλλαγής = MyBase.Columns("ΤύποςΣυναλλαγής")
            Me.columnΣΝΤαμειακήςΜηχανής = MyBase.Columns("ΣΝΤαμειακήςΜηχανής")
            Me.columnΠαραγωγήςΠαραλαβή = MyBase.Columns("ΠαραγωγήςΠαραλαβή")
            Me.columnΠαραγωγήςΑνάλωση = MyBase.Columns("ΠαραγωγήςΑνάλωση")
            Me.columnΠαραγωγήςΑνάλωση2 = MyBase.Columns("ΠαραγωγήςΑνάλωση2")
            Me.columnΠαραγωγήςΠαραγωγή = MyBase.Columns("ΠαραγωγήςΠαραγωγή")
            Me.columnΜηΤιμολογημένα = MyBase.Columns("ΜηΤιμολογημένα")
            Me.columnΑνεκτέλεστεςΠαραγγελίες = MyBase.Columns("ΑνεκτέλεστεςΠαραγγελίες")
            Me.columnΥποχρεωτικήΕμφάνισηΤρΠληρωμής = MyBase.Columns("ΥποχρεωτικήΕμφάνισηΤρΠληρωμής")
            Me.columnΧρήσηΣΔΑ = MyBase.Columns("ΧρήσηΣΔΑ")
            Me.columnΧρήσηΣΔΕ = MyBase.Columns("ΧρήσηΣΔΕ")
            Me.columnΠροειδοποίησηΓιαΊδιώτης = MyBase.Columns("ΠροειδοποίησηΓιαΊδιώτης")
            Me.columnΠρόσημοΠόντων = MyBase.Columns("ΠρόσημοΠόντων")
            Me.columnΜηΤιμολογημένα1 = MyBase.Columns("ΜηΤιμολογημένα1")
            Me.columnΑνεκτέλεστεςΠαραγγελίες1 = MyBase.Columns("ΑνεκτέλεστεςΠαραγγελίες1")
        End Sub
        
    End Class
    
End Class
