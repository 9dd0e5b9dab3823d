Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΠαραστατικάDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΠαραστατικάRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΑριθμός = New Global.System.Data.DataColumn("Αριθμός", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός)
            Me.columnΣυναλλασσόμενοςGUID = New Global.System.Data.DataColumn("ΣυναλλασσόμενοςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλλασσόμενοςGUID)
            Me.columnΗμερομηνίαΔημιουργίας = New Global.System.Data.DataColumn("ΗμερομηνίαΔημιουργίας", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΔημιουργίας)
            Me.columnΗμερομηνίαΠαραστατικού = New Global.System.Data.DataColumn("ΗμερομηνίαΠαραστατικού", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΠαραστατικού)
            Me.columnΗμερομηνίαΕναρξηςΑποστολής = New Global.System.Data.DataColumn("ΗμερομηνίαΕναρξηςΑποστολής", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΕναρξηςΑποστολής)
            Me.columnΔιεύθυνσηΠαράδοσηςGUID = New Global.System.Data.DataColumn("ΔιεύθυνσηΠαράδοσηςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔιεύθυνσηΠαράδοσηςGUID)
            Me.columnΔιεύθυνσηΠαράδοσης = New Global.System.Data.DataColumn("ΔιεύθυνσηΠαράδοσης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΔιεύθυνσηΠαράδοσης)
            Me.columnΠαρατήρηση = New Global.System.Data.DataColumn("Παρατήρηση", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαρατήρηση)
            Me.columnΠαραστατικό = New Global.System.Data.DataColumn("Παραστατικό", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικό)
            Me.columnΚωδικόςΠαραστατικούGUID = New Global.System.Data.DataColumn("ΚωδικόςΠαραστατικούGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικόςΠαραστατικούGUID)
            Me.columnΕκτυπωμένο = New Global.System.Data.DataColumn("Εκτυπωμένο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκτυπωμένο)
            Me.columnΚλειδωμένο = New Global.System.Data.DataColumn("Κλειδωμένο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚλειδωμένο)
            Me.columnΑριθμημένο = New Global.System.Data.DataColumn("Αριθμημένο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμημένο)
            Me.columnΚατηγορίαΦΠΑGUID = New Global.System.Data.DataColumn("ΚατηγορίαΦΠΑGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚατηγορίαΦΠΑGUID)
            Me.columnΤρόποςΠληρωμήςGUID = New Global.System.Data.DataColumn("ΤρόποςΠληρωμήςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤρόποςΠληρωμήςGUID)
            Me.columnΣκοπόςΔιακίνησης = New Global.System.Data.DataColumn("ΣκοπόςΔιακίνησης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣκοπόςΔιακίνησης)
            Me.columnΗμερομηνίαΕξόφλησης = New Global.System.Data.DataColumn("ΗμερομηνίαΕξόφλησης", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΕξόφλησης)
            Me.columnΣχετικήΕίσπραξηΠληρωμήΠαρGUID = New Global.System.Data.DataColumn("ΣχετικήΕίσπραξηΠληρωμήΠαρGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣχετικήΕίσπραξηΠληρωμήΠαρGUID)
            Me.columnΣεΕκκρεμότητα = New Global.System.Data.DataColumn("ΣεΕκκρεμότητα", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣεΕκκρεμότητα)
            Me.columnΠροσΜετασχ = New Global.System.Data.DataColumn("ΠροσΜετασχ", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠροσΜετασχ)
            Me.columnΕίναιΑκυρωμένο = New Global.System.Data.DataColumn("ΕίναιΑκυρωμένο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕίναιΑκυρωμένο)
            Me.columnΑριθμόςΑκυρωτικού = New Global.System.Data.DataColumn("ΑριθμόςΑκυρωτικού", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμόςΑκυρωτικού)
            Me.columnΗμερομηνίαΑκυρωτικού = New Global.System.Data.DataColumn("ΗμερομηνίαΑκυρωτικού", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΑκυρωτικού)
            Me.columnΑκυρωτικόΠαραστατικό = New Global.System.Data.DataColumn("ΑκυρωτικόΠαραστατικό", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑκυρωτικόΠαραστατικό)
            Me.columnΑξίαΚίνησηςΕιδών = New Global.System.Data.DataColumn("ΑξίαΚίνησηςΕιδών", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξίαΚίνησηςΕιδών)
            Me.columnΑξίαΚίνησηςΧρηματ = New Global.System.Data.DataColumn("ΑξίαΚίνησηςΧρηματ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξίαΚίνησηςΧρηματ)
            Me.columnΑΠΧ_GUID = New Global.System.Data.DataColumn("ΑΠΧ_GUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΠΧ_GUID)
            Me.columnΠωλητήςID = New Global.System.Data.DataColumn("ΠωλητήςID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠωλητήςID)
            Me.columnΩραΑποστολής = New Global.System.Data.DataColumn("ΩραΑποστολής", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΩραΑποστολής)
            Me.columnΑυτοκίνητοID = New Global.System.Data.DataColumn("ΑυτοκίνητοID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑυτοκίνητοID)
            Me.columnΕιδικόΚείμενο1 = New Global.System.Data.DataColumn("ΕιδικόΚείμενο1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδικόΚείμενο1)
            Me.columnΕιδικόΚείμενο2 = New Global.System.Data.DataColumn("ΕιδικόΚείμενο2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδικόΚείμενο2)
            Me.columnΑιτιολογία = New Global.System.Data.DataColumn("Αιτιολογία", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑιτιολογία)
            Me.columnΚαθαρήΑξία = New Global.System.Data.DataColumn("ΚαθαρήΑξία", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚαθαρήΑξία)
            Me.columnΑξίαΦΠΑ = New Global.System.Data.DataColumn("ΑξίαΦΠΑ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξίαΦΠΑ)
            Me.columnΚρατήσεις = New Global.System.Data.DataColumn("Κρατήσεις", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚρατήσεις)
            Me.columnΠληρωτέο = New Global.System.Data.DataColumn("Πληρωτέο", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠληρωτέο)
            Me.columnΚρατήσειςGUID = New Global.System.Data.DataColumn("ΚρατήσειςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚρατήσειςGUID)
            Me.columnFlag1 = New Global.System.Data.DataColumn("Flag1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlag1)
            Me.columnΣΝGuid = New Global.System.Data.DataColumn("ΣΝGuid", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣΝGuid)
            Me.columnΣυναλ1ΑποστολέαςGUID = New Global.System.Data.DataColumn("Συναλ1ΑποστολέαςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλ1ΑποστολέαςGUID)
            Me.columnΣυναλ2ΕντολέαςGUID = New Global.System.Data.DataColumn("Συναλ2ΕντολέαςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλ2ΕντολέαςGUID)
            Me.columnΣυναλ3ΠαραλήπτηςGUID = New Global.System.Data.DataColumn("Συναλ3ΠαραλήπτηςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλ3ΠαραλήπτηςGUID)
            Me.columnΣυναλ1ΑποστολέαςΧρέωση = New Global.System.Data.DataColumn("Συναλ1ΑποστολέαςΧρέωση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλ1ΑποστολέαςΧρέωση)
            Me.columnΣυναλ2ΕντολέαςΧρέωση = New Global.System.Data.DataColumn("Συναλ2ΕντολέαςΧρέωση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλ2ΕντολέαςΧρέωση)
            Me.columnΣυναλ3ΠαραλήπτηςΧρέωση = New Global.System.Data.DataColumn("Συναλ3ΠαραλήπτηςΧρέωση", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλ3ΠαραλήπτηςΧρέωση)
            Me.columnFlag2 = New Global.System.Data.DataColumn("Flag2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlag2)
            Me.columnΑξία1 = New Global.System.Data.DataColumn("Αξία1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑξία1)
            Me.columnΑυτοκίνητοΣυναλλGUID = New Global.System.Data.DataColumn("ΑυτοκίνητοΣυναλλGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑυτοκίνητοΣυναλλGUID)
            Me.columnΣχετικά = New Global.System.Data.DataColumn("Σχετικά", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣχετικά)
            Me.columnΑριθμητήςΗμερολογίουGUID = New Global.System.Data.DataColumn("ΑριθμητήςΗμερολογίουGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμητήςΗμερολογίουGUID)
            Me.columnΑριθμόςΗμερολογίου = New Global.System.Data.DataColumn("ΑριθμόςΗμερολογίου", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμόςΗμερολογίου)
            Me.columnΠαραστατικόΗμερολογίου = New Global.System.Data.DataColumn("ΠαραστατικόΗμερολογίου", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικόΗμερολογίου)
            Me.columnΗμερομηνίαΗμερολογίου = New Global.System.Data.DataColumn("ΗμερομηνίαΗμερολογίου", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνίαΗμερολογίου)
            Me.columnflag3 = New Global.System.Data.DataColumn("flag3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnflag3)
            Me.columnGuidForUpdate = New Global.System.Data.DataColumn("GuidForUpdate", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuidForUpdate)
            Me.columnLastUpdate = New Global.System.Data.DataColumn("LastUpdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdate)
            Me.columnΣυντΧρεώσηςΣυναλ = New Global.System.Data.DataColumn("ΣυντΧρεώσηςΣυναλ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυντΧρεώσηςΣυναλ)
            Me.columnΣυντΠίστωσηςΣυναλ = New Global.System.Data.DataColumn("ΣυντΠίστωσηςΣυναλ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυντΠίστωσηςΣυναλ)
            Me.columnΣυνδεδεμένοΠαραστGUID = New Global.System.Data.DataColumn("ΣυνδεδεμένοΠαραστGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυνδεδεμένοΠαραστGUID)
            Me.columnΣυναλ4ΤελικόςΑγοραστήςGUID = New Global.System.Data.DataColumn("Συναλ4ΤελικόςΑγοραστήςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλ4ΤελικόςΑγοραστήςGUID)
            Me.columnΚείμενο1 = New Global.System.Data.DataColumn("Κείμενο1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο1)
            Me.columnΚείμενο2 = New Global.System.Data.DataColumn("Κείμενο2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο2)
            Me.columnΚείμενο3 = New Global.System.Data.DataColumn("Κείμενο3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο3)
            Me.columnΚείμενο4 = New Global.System.Data.DataColumn("Κείμενο4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚείμενο4)
            Me.columnΗμερομηνία1 = New Global.System.Data.DataColumn("Ημερομηνία1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία1)
            Me.columnΗμερομηνία2 = New Global.System.Data.DataColumn("Ημερομηνία2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία2)
            Me.columnΗμερομηνία3 = New Global.System.Data.DataColumn("Ημερομηνία3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία3)
            Me.columnΗμερομηνία4 = New Global.System.Data.DataColumn("Ημερομηνία4", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμερομηνία4)
            Me.columnΑριθμός1 = New Global.System.Data.DataColumn("Αριθμός1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός1)
            Me.columnΑριθμός2 = New Global.System.Data.DataColumn("Αριθμός2", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός2)
            Me.columnΑριθμός3 = New Global.System.Data.DataColumn("Αριθμός3", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός3)
            Me.columnΑριθμός4 = New Global.System.Data.DataColumn("Αριθμός4", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑριθμός4)
            Me.columnΣυσκευασίαKόλα = New Global.System.Data.DataColumn("ΣυσκευασίαKόλα", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυσκευασίαKόλα)
            Me.columnΣυσκευασίαΕίδος = New Global.System.Data.DataColumn("ΣυσκευασίαΕίδος", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυσκευασίαΕίδος)
            Me.columnΣυσκευασίαΠεριεχόμενο = New Global.System.Data.DataColumn("ΣυσκευασίαΠεριεχόμενο", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυσκευασίαΠεριεχόμενο)
            Me.columnΣυσκευασίαPicking = New Global.System.Data.DataColumn("ΣυσκευασίαPicking", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυσκευασίαPicking)
            Me.columnΑΠΧ_GUID_Από = New Global.System.Data.DataColumn("ΑΠΧ_GUID_Από", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΠΧ_GUID_Από)
            Me.columnΓΓΠΣΑριθμόςΦοροκάρτας = New Global.System.Data.DataColumn("ΓΓΠΣΑριθμόςΦοροκάρτας", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΓΓΠΣΑριθμόςΦοροκάρτας)
            Me.columnAA = New Global.System.Data.DataColumn("AA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAA)
            Me.columnΑκυρωτικόGUID = New Global.System.Data.DataColumn("ΑκυρωτικόGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑκυρωτικόGUID)
            Me.columnΠαραλαβών = New Global.System.Data.DataColumn("Παραλαβών", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραλαβών)
            Me.columnΕκδότης = New Global.System.Data.DataColumn("Εκδότης", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕκδότης)
            Me.columnΑρΚυκλΣυναλλ = New Global.System.Data.DataColumn("ΑρΚυκλΣυναλλ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑρΚυκλΣυναλλ)
            Me.columnΣυνολικήΠοσότητα = New Global.System.Data.DataColumn("ΣυνολικήΠοσότητα", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυνολικήΠοσότητα)
            Me.columnΕργουGUID = New Global.System.Data.DataColumn("ΕργουGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕργουGUID)
            Me.columnΤιμοκατάλογοςGUID = New Global.System.Data.DataColumn("ΤιμοκατάλογοςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΤιμοκατάλογοςGUID)
            Me.columnΠόντοι = New Global.System.Data.DataColumn("Πόντοι", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠόντοι)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnΔιεύθυνσηΠαράδοσης.MaxLength = 2147483647
            Me.columnΠαρατήρηση.MaxLength = 2147483647
            Me.columnΠαραστατικό.MaxLength = 20
            Me.columnΣκοπόςΔιακίνησης.MaxLength = 50
            Me.columnΑκυρωτικόΠαραστατικό.MaxLength = 20
            Me.columnΕιδικόΚείμενο1.MaxLength = 2147483647
            Me.columnΕιδικόΚείμενο2.MaxLength = 2147483647
            Me.columnΑιτιολογία.MaxLength = 2147483647
            Me.columnΣχετικά.MaxLength = 2147483647
            Me.columnΠαραστατικόΗμερολογίου.MaxLength = 20
            Me.columnΚείμενο1.MaxLength = 255
            Me.columnΚείμενο2.MaxLength = 255
            Me.columnΚείμενο3.MaxLength = 255
            Me.columnΚείμενο4.MaxLength = 255
            Me.columnΣυσκευασίαΕίδος.MaxLength = 30
            Me.columnΣυσκευασίαΠεριεχόμενο.MaxLength = 30
            Me.columnΣυσκευασίαPicking.MaxLength = 30
            Me.columnΓΓΠΣΑριθμόςΦοροκάρτας.MaxLength = 2147483647
            Me.columnAA.AutoIncrement = true
            Me.columnAA.AutoIncrementSeed = -1
            Me.columnAA.AutoIncrementStep = -1
            Me.columnAA.AllowDBNull = false
            Me.columnAA.ReadOnly = true
            Me.columnΠαραλαβών.MaxLength = 50
            Me.columnΕκδότης.MaxLength = 50
            Me.columnΑρΚυκλΣυναλλ.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewΠαραστατικάRow() As ΠαραστατικάRow
            Return CType(Me.NewRow,ΠαραστατικάRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΠαραστατικάRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΠαραστατικάRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ΠαραστατικάRowChangedEvent) Is Nothing) Then
                RaiseEvent ΠαραστατικάRowChanged(Me, New ΠαραστατικάRowChangeEvent(CType(e.Row,ΠαραστατικάRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ΠαραστατικάRowChangingEvent) Is Nothing) Then
                RaiseEvent ΠαραστατικάRowChanging(Me, New ΠαραστατικάRowChangeEvent(CType(e.Row,ΠαραστατικάRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ΠαραστατικάRowDeletedEvent) Is Nothing) Then
                RaiseEvent ΠαραστατικάRowDeleted(Me, New ΠαραστατικάRowChangeEvent(CType(e.Row,ΠαραστατικάRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ΠαραστατικάRowDeletingEvent) Is Nothing) Then
                RaiseEvent ΠαραστατικάRowDeleting(Me, New ΠαραστατικάRowChangeEvent(CType(e.Row,ΠαραστατικάRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveΠαραστατικάRow(ByVal row As ΠαραστατικάRow)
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
            attribute2.FixedValue = "ΠαραστατικάDataTable"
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
