Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet

    Partial Public Class ΠαραστατικάΠαράμετροιDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΠαραστατικάΠαράμετροιRow)

        Private columnΓΓΠΣΣειράΘεώρησης As Global.System.Data.DataColumn

        Private columnΠεριγραφήΠαραστατικού As Global.System.Data.DataColumn

        Private columnΣυντελεστήςΕσόδωνΕξόδων As Global.System.Data.DataColumn

        Private columnΓιαΠαραλαβήΑπόInternet As Global.System.Data.DataColumn

        Private columnΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού As Global.System.Data.DataColumn

        Private columnΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής As Global.System.Data.DataColumn

        Private columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις As Global.System.Data.DataColumn

        Private columnΤύποςΣυναλλαγής As Global.System.Data.DataColumn

        Private columnΣΝΤαμειακήςΜηχανής As Global.System.Data.DataColumn

        Private columnΠαραγωγήςΠαραλαβή As Global.System.Data.DataColumn

        Private columnΠαραγωγήςΑνάλωση As Global.System.Data.DataColumn

        Private columnΠαραγωγήςΑνάλωση2 As Global.System.Data.DataColumn

        Private columnΠαραγωγήςΠαραγωγή As Global.System.Data.DataColumn

        Private columnΜηΤιμολογημένα As Global.System.Data.DataColumn

        Private columnΑνεκτέλεστεςΠαραγγελίες As Global.System.Data.DataColumn

        Private columnΥποχρεωτικήΕμφάνισηΤρΠληρωμής As Global.System.Data.DataColumn

        Private columnΧρήσηΣΔΑ As Global.System.Data.DataColumn

        Private columnΧρήσηΣΔΕ As Global.System.Data.DataColumn

        Private columnΠροειδοποίησηΓιαΊδιώτης As Global.System.Data.DataColumn

        Private columnΠρόσημοΠόντων As Global.System.Data.DataColumn

        Private columnΜηΤιμολογημένα1 As Global.System.Data.DataColumn

        Private columnΑνεκτέλεστεςΠαραγγελίες1 As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΓΓΠΣΣειράΘεώρησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΓΓΠΣΣειράΘεώρησης
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΠεριγραφήΠαραστατικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφήΠαραστατικού
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΣυντελεστήςΕσόδωνΕξόδωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυντελεστήςΕσόδωνΕξόδων
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΓιαΠαραλαβήΑπόInternetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΓιαΠαραλαβήΑπόInternet
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΤύποςΣυναλλαγήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤύποςΣυναλλαγής
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΣΝΤαμειακήςΜηχανήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣΝΤαμειακήςΜηχανής
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΠαραγωγήςΠαραλαβήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραγωγήςΠαραλαβή
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΠαραγωγήςΑνάλωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραγωγήςΑνάλωση
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΠαραγωγήςΑνάλωση2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραγωγήςΑνάλωση2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΠαραγωγήςΠαραγωγήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραγωγήςΠαραγωγή
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΜηΤιμολογημέναColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜηΤιμολογημένα
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΑνεκτέλεστεςΠαραγγελίεςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑνεκτέλεστεςΠαραγγελίες
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΥποχρεωτικήΕμφάνισηΤρΠληρωμήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΥποχρεωτικήΕμφάνισηΤρΠληρωμής
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΧρήσηΣΔΑColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΣΔΑ
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΧρήσηΣΔΕColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΣΔΕ
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΠροειδοποίησηΓιαΊδιώτηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠροειδοποίησηΓιαΊδιώτης
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΠρόσημοΠόντωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠρόσημοΠόντων
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΜηΤιμολογημένα1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜηΤιμολογημένα1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ΑνεκτέλεστεςΠαραγγελίες1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑνεκτέλεστεςΠαραγγελίες1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ΠαραστατικάΠαράμετροιRow
            Get
                Return CType(Me.Rows(index), ΠαραστατικάΠαράμετροιRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event ΠαραστατικάΠαράμετροιRowChanging As ΠαραστατικάΠαράμετροιRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event ΠαραστατικάΠαράμετροιRowChanged As ΠαραστατικάΠαράμετροιRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event ΠαραστατικάΠαράμετροιRowDeleting As ΠαραστατικάΠαράμετροιRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event ΠαραστατικάΠαράμετροιRowDeleted As ΠαραστατικάΠαράμετροιRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddΠαραστατικάΠαράμετροιRow(ByVal row As ΠαραστατικάΠαράμετροιRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddΠαραστατικάΠαράμετροιRow( _
                    ByVal id As System.Guid, _
                    ByVal Κωδικός As String, _
                    ByVal Περιγραφή As String, _
                    ByVal ΕναλΠεριγραφή As String, _
                    ByVal ΑυτόματηΑρίθμηση As Boolean, _
                    ByVal ΚωδικόςΑριθμητήGUID As System.Guid, _
                    ByVal Ανενεργό As Boolean, _
                    ByVal ΥποκατάστημαGUID As System.Guid, _
                    ByVal Εκτύπωση As Boolean, _
                    ByVal ΦόρμαΕκτύπωσης As String, _
                    ByVal Εκτυπωτής As String, _
                    ByVal Αντίγραφα As Integer, _
                    ByVal ΟμάδαΠαραστατικώνGUID As System.Guid, _
                    ByVal ΕπιρεάζειGUID As System.Guid, _
                    ByVal ΣκοπόςΔιακίνησης As String, _
                    ByVal ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες As Boolean, _
                    ByVal ΔιαγραφήΕνδιάμεσου As Boolean, _
                    ByVal Εκκρεμότητα As Boolean, _
                    ByVal ΚωδικόςΑριθμητήΑκυρωτικούGUID As System.Guid, _
                    ByVal ΕκτύπωσηΣεΤαμειακή As Boolean, _
                    ByVal ΠελάτηςΛιανικήςGUID As System.Guid, _
                    ByVal ΧρησημοποιείΤιμήΛιανικής As Boolean, _
                    ByVal ΑρχείοΤαμειακής As String, _
                    ByVal ΦορητόΤερματικόGUID As System.Guid, _
                    ByVal ΕίσπραξηGUID As System.Guid, _
                    ByVal ΤρόποςΠληρωμήςΓιαΜετρητάGUID As System.Guid, _
                    ByVal ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID As System.Guid, _
                    ByVal ΑΠΧ_GUID As System.Guid, _
                    ByVal ΧρήσηΑπόPOS As Boolean, _
                    ByVal Συστήματος As Boolean, _
                    ByVal ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής As Boolean, _
                    ByVal ΧρήσηΑπόPDAWiFi As Boolean, _
                    ByVal ΗμερολόγιοΛογιστικής As String, _
                    ByVal ΛογαριασμόςΤαμείου As String, _
                    ByVal ΜοντέλοΣύνδεσηςΓΛGUID As System.Guid, _
                    ByVal ΣύνδεσηΜεΛογιστική As Boolean, _
                    ByVal ΕνεργοποίησηMarkup As Boolean, _
                    ByVal ΑποστολήSN As Boolean, _
                    ByVal ΠαραλαβήSN As Boolean, _
                    ByVal ΕνδοδιακίνησηSN As Boolean, _
                    ByVal ΑναλώσειςSN As Boolean, _
                    ByVal ΔαπάνεςSN As Boolean, _
                    ByVal ΚΕΠΥΟ As Boolean, _
                    ByVal Παραστατικό2GUID As System.Guid, _
                    ByVal ΧρήσηΓιαΦορτωτικές As Boolean, _
                    ByVal ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις As Boolean, _
                    ByVal ΧρήσηΓιαΣυνεργείοΑυτοκινήτων As Boolean, _
                    ByVal Αυτοκίνητο As System.Guid, _
                    ByVal ΧρήσηΓιαΗμερολόγιοΜεταφοράς As Boolean, _
                    ByVal ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής As Boolean, _
                    ByVal ΑφοράΕκπτωση As Boolean, _
                    ByVal ΣεΠαραστατικόΕσωτερικήςΔιακίνησης As System.Guid, _
                    ByVal ΣυνδεδεμένοςΚωδΠαραστGUID As System.Guid, _
                    ByVal ΠεριορισμόςΕιδώνΛογΟμάδων As Boolean, _
                    ByVal ΚατηγορίαΣυναλλασσομένων As System.Guid, _
                    ByVal ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει As System.Guid, _
                    ByVal Κείμενο1 As String, _
                    ByVal Κείμενο2 As String, _
                    ByVal Κείμενο3 As String, _
                    ByVal Κείμενο4 As String, _
                    ByVal Κείμενο5 As String, _
                    ByVal ΔημιουργείΕξόφληση As Boolean, _
                    ByVal ΓΓΠΣΚωδικός As String, _
                    ByVal ΓΓΠΣΣειράΘεώρησης As String, _
                    ByVal ΠεριγραφήΠαραστατικού As String, _
                    ByVal ΣυντελεστήςΕσόδωνΕξόδων As Integer, _
                    ByVal ΓιαΠαραλαβήΑπόInternet As Boolean, _
                    ByVal ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού As String, _
                    ByVal ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής As String, _
                    ByVal ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις As Integer, _
                    ByVal ΤύποςΣυναλλαγής As Integer, _
                    ByVal ΣΝΤαμειακήςΜηχανής As String, _
                    ByVal ΠαραγωγήςΠαραλαβή As Boolean, _
                    ByVal ΠαραγωγήςΑνάλωση As Boolean, _
                    ByVal ΠαραγωγήςΑνάλωση2 As Boolean, _
                    ByVal ΠαραγωγήςΠαραγωγή As Boolean, _
                    ByVal ΜηΤιμολογημένα As Boolean, _
                    ByVal ΑνεκτέλεστεςΠαραγγελίες As Boolean, _
                    ByVal ΥποχρεωτικήΕμφάνισηΤρΠληρωμής As Boolean, _
                    ByVal ΧρήσηΣΔΑ As Boolean, _
                    ByVal ΧρήσηΣΔΕ As Boolean, _
                    ByVal ΠροειδοποίησηΓιαΊδιώτης As Integer, _
                    ByVal ΠρόσημοΠόντων As Decimal, _
                    ByVal ΜηΤιμολογημένα1 As Integer, _
                    ByVal ΑνεκτέλεστεςΠαραγγελίες1 As Integer) As ΠαραστατικάΠαράμετροιRow
            Dim rowΠαραστατικάΠαράμετροιRow As ΠαραστατικάΠαράμετροιRow = CType(Me.NewRow, ΠαραστατικάΠαράμετροιRow)
            Dim columnValuesArray() As Object = New Object() {id, Κωδικός, Περιγραφή, ΕναλΠεριγραφή, ΑυτόματηΑρίθμηση, ΚωδικόςΑριθμητήGUID, Ανενεργό, ΥποκατάστημαGUID, Εκτύπωση, ΦόρμαΕκτύπωσης, Εκτυπωτής, Αντίγραφα, ΟμάδαΠαραστατικώνGUID, ΕπιρεάζειGUID, ΣκοπόςΔιακίνησης, ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες, ΔιαγραφήΕνδιάμεσου, Εκκρεμότητα, ΚωδικόςΑριθμητήΑκυρωτικούGUID, ΕκτύπωσηΣεΤαμειακή, ΠελάτηςΛιανικήςGUID, ΧρησημοποιείΤιμήΛιανικής, ΑρχείοΤαμειακής, ΦορητόΤερματικόGUID, ΕίσπραξηGUID, ΤρόποςΠληρωμήςΓιαΜετρητάGUID, ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID, ΑΠΧ_GUID, ΧρήσηΑπόPOS, Συστήματος, ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής, ΧρήσηΑπόPDAWiFi, ΗμερολόγιοΛογιστικής, ΛογαριασμόςΤαμείου, ΜοντέλοΣύνδεσηςΓΛGUID, ΣύνδεσηΜεΛογιστική, ΕνεργοποίησηMarkup, ΑποστολήSN, ΠαραλαβήSN, ΕνδοδιακίνησηSN, ΑναλώσειςSN, ΔαπάνεςSN, ΚΕΠΥΟ, Παραστατικό2GUID, ΧρήσηΓιαΦορτωτικές, ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις, ΧρήσηΓιαΣυνεργείοΑυτοκινήτων, Αυτοκίνητο, ΧρήσηΓιαΗμερολόγιοΜεταφοράς, ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής, ΑφοράΕκπτωση, ΣεΠαραστατικόΕσωτερικήςΔιακίνησης, ΣυνδεδεμένοςΚωδΠαραστGUID, ΠεριορισμόςΕιδώνΛογΟμάδων, ΚατηγορίαΣυναλλασσομένων, ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Κείμενο5, ΔημιουργείΕξόφληση, ΓΓΠΣΚωδικός, ΓΓΠΣΣειράΘεώρησης, ΠεριγραφήΠαραστατικού, ΣυντελεστήςΕσόδωνΕξόδων, ΓιαΠαραλαβήΑπόInternet, ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού, ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής, ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, ΤύποςΣυναλλαγής, ΣΝΤαμειακήςΜηχανής, ΠαραγωγήςΠαραλαβή, ΠαραγωγήςΑνάλωση, ΠαραγωγήςΑνάλωση2, ΠαραγωγήςΠαραγωγή, ΜηΤιμολογημένα, ΑνεκτέλεστεςΠαραγγελίες, ΥποχρεωτικήΕμφάνισηΤρΠληρωμής, ΧρήσηΣΔΑ, ΧρήσηΣΔΕ, ΠροειδοποίησηΓιαΊδιώτης, ΠρόσημοΠόντων, ΜηΤιμολογημένα1, ΑνεκτέλεστεςΠαραγγελίες1}
            rowΠαραστατικάΠαράμετροιRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΠαραστατικάΠαράμετροιRow)
            Return rowΠαραστατικάΠαράμετροιRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByid(ByVal id As System.Guid) As ΠαραστατικάΠαράμετροιRow
            Return CType(Me.Rows.Find(New Object() {id}), ΠαραστατικάΠαράμετροιRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΠαραστατικάΠαράμετροιDataTable = CType(MyBase.Clone, ΠαραστατικάΠαράμετροιDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΠαραστατικάΠαράμετροιDataTable()
        End Function

    End Class

End Class
