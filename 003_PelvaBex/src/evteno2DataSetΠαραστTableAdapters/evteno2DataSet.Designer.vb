Namespace evteno2DataSetΠαραστTableAdapters

    Partial Public Class ΠαραστατικάTableAdapter
        Inherits Global.System.ComponentModel.Component

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Παραστατικά"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Αριθμός", "Αριθμός")
            tableMapping.ColumnMappings.Add("ΣυναλλασσόμενοςGUID", "ΣυναλλασσόμενοςGUID")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΔημιουργίας", "ΗμερομηνίαΔημιουργίας")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΠαραστατικού", "ΗμερομηνίαΠαραστατικού")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΕναρξηςΑποστολής", "ΗμερομηνίαΕναρξηςΑποστολής")
            tableMapping.ColumnMappings.Add("ΔιεύθυνσηΠαράδοσηςGUID", "ΔιεύθυνσηΠαράδοσηςGUID")
            tableMapping.ColumnMappings.Add("ΔιεύθυνσηΠαράδοσης", "ΔιεύθυνσηΠαράδοσης")
            tableMapping.ColumnMappings.Add("Παρατήρηση", "Παρατήρηση")
            tableMapping.ColumnMappings.Add("Παραστατικό", "Παραστατικό")
            tableMapping.ColumnMappings.Add("ΚωδικόςΠαραστατικούGUID", "ΚωδικόςΠαραστατικούGUID")
            tableMapping.ColumnMappings.Add("Εκτυπωμένο", "Εκτυπωμένο")
            tableMapping.ColumnMappings.Add("Κλειδωμένο", "Κλειδωμένο")
            tableMapping.ColumnMappings.Add("Αριθμημένο", "Αριθμημένο")
            tableMapping.ColumnMappings.Add("ΚατηγορίαΦΠΑGUID", "ΚατηγορίαΦΠΑGUID")
            tableMapping.ColumnMappings.Add("ΤρόποςΠληρωμήςGUID", "ΤρόποςΠληρωμήςGUID")
            tableMapping.ColumnMappings.Add("ΣκοπόςΔιακίνησης", "ΣκοπόςΔιακίνησης")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΕξόφλησης", "ΗμερομηνίαΕξόφλησης")
            tableMapping.ColumnMappings.Add("ΣχετικήΕίσπραξηΠληρωμήΠαρGUID", "ΣχετικήΕίσπραξηΠληρωμήΠαρGUID")
            tableMapping.ColumnMappings.Add("ΣεΕκκρεμότητα", "ΣεΕκκρεμότητα")
            tableMapping.ColumnMappings.Add("ΠροσΜετασχ", "ΠροσΜετασχ")
            tableMapping.ColumnMappings.Add("ΕίναιΑκυρωμένο", "ΕίναιΑκυρωμένο")
            tableMapping.ColumnMappings.Add("ΑριθμόςΑκυρωτικού", "ΑριθμόςΑκυρωτικού")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΑκυρωτικού", "ΗμερομηνίαΑκυρωτικού")
            tableMapping.ColumnMappings.Add("ΑκυρωτικόΠαραστατικό", "ΑκυρωτικόΠαραστατικό")
            tableMapping.ColumnMappings.Add("ΑξίαΚίνησηςΕιδών", "ΑξίαΚίνησηςΕιδών")
            tableMapping.ColumnMappings.Add("ΑξίαΚίνησηςΧρηματ", "ΑξίαΚίνησηςΧρηματ")
            tableMapping.ColumnMappings.Add("ΑΠΧ_GUID", "ΑΠΧ_GUID")
            tableMapping.ColumnMappings.Add("ΠωλητήςID", "ΠωλητήςID")
            tableMapping.ColumnMappings.Add("ΩραΑποστολής", "ΩραΑποστολής")
            tableMapping.ColumnMappings.Add("ΑυτοκίνητοID", "ΑυτοκίνητοID")
            tableMapping.ColumnMappings.Add("ΕιδικόΚείμενο1", "ΕιδικόΚείμενο1")
            tableMapping.ColumnMappings.Add("ΕιδικόΚείμενο2", "ΕιδικόΚείμενο2")
            tableMapping.ColumnMappings.Add("Αιτιολογία", "Αιτιολογία")
            tableMapping.ColumnMappings.Add("ΚαθαρήΑξία", "ΚαθαρήΑξία")
            tableMapping.ColumnMappings.Add("ΑξίαΦΠΑ", "ΑξίαΦΠΑ")
            tableMapping.ColumnMappings.Add("Κρατήσεις", "Κρατήσεις")
            tableMapping.ColumnMappings.Add("Πληρωτέο", "Πληρωτέο")
            tableMapping.ColumnMappings.Add("ΚρατήσειςGUID", "ΚρατήσειςGUID")
            tableMapping.ColumnMappings.Add("Flag1", "Flag1")
            tableMapping.ColumnMappings.Add("ΣΝGuid", "ΣΝGuid")
            tableMapping.ColumnMappings.Add("Συναλ1ΑποστολέαςGUID", "Συναλ1ΑποστολέαςGUID")
            tableMapping.ColumnMappings.Add("Συναλ2ΕντολέαςGUID", "Συναλ2ΕντολέαςGUID")
            tableMapping.ColumnMappings.Add("Συναλ3ΠαραλήπτηςGUID", "Συναλ3ΠαραλήπτηςGUID")
            tableMapping.ColumnMappings.Add("Συναλ1ΑποστολέαςΧρέωση", "Συναλ1ΑποστολέαςΧρέωση")
            tableMapping.ColumnMappings.Add("Συναλ2ΕντολέαςΧρέωση", "Συναλ2ΕντολέαςΧρέωση")
            tableMapping.ColumnMappings.Add("Συναλ3ΠαραλήπτηςΧρέωση", "Συναλ3ΠαραλήπτηςΧρέωση")
            tableMapping.ColumnMappings.Add("Flag2", "Flag2")
            tableMapping.ColumnMappings.Add("Αξία1", "Αξία1")
            tableMapping.ColumnMappings.Add("ΑυτοκίνητοΣυναλλGUID", "ΑυτοκίνητοΣυναλλGUID")
            tableMapping.ColumnMappings.Add("Σχετικά", "Σχετικά")
            tableMapping.ColumnMappings.Add("ΑριθμητήςΗμερολογίουGUID", "ΑριθμητήςΗμερολογίουGUID")
            tableMapping.ColumnMappings.Add("ΑριθμόςΗμερολογίου", "ΑριθμόςΗμερολογίου")
            tableMapping.ColumnMappings.Add("ΠαραστατικόΗμερολογίου", "ΠαραστατικόΗμερολογίου")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΗμερολογίου", "ΗμερομηνίαΗμερολογίου")
            tableMapping.ColumnMappings.Add("flag3", "flag3")
            tableMapping.ColumnMappings.Add("GuidForUpdate", "GuidForUpdate")
            tableMapping.ColumnMappings.Add("LastUpdate", "LastUpdate")
            tableMapping.ColumnMappings.Add("ΣυντΧρεώσηςΣυναλ", "ΣυντΧρεώσηςΣυναλ")
            tableMapping.ColumnMappings.Add("ΣυντΠίστωσηςΣυναλ", "ΣυντΠίστωσηςΣυναλ")
            tableMapping.ColumnMappings.Add("ΣυνδεδεμένοΠαραστGUID", "ΣυνδεδεμένοΠαραστGUID")
            tableMapping.ColumnMappings.Add("Συναλ4ΤελικόςΑγοραστήςGUID", "Συναλ4ΤελικόςΑγοραστήςGUID")
            tableMapping.ColumnMappings.Add("Κείμενο1", "Κείμενο1")
            tableMapping.ColumnMappings.Add("Κείμενο2", "Κείμενο2")
            tableMapping.ColumnMappings.Add("Κείμενο3", "Κείμενο3")
            tableMapping.ColumnMappings.Add("Κείμενο4", "Κείμενο4")
            tableMapping.ColumnMappings.Add("Ημερομηνία1", "Ημερομηνία1")
            tableMapping.ColumnMappings.Add("Ημερομηνία2", "Ημερομηνία2")
            tableMapping.ColumnMappings.Add("Ημερομηνία3", "Ημερομηνία3")
            tableMapping.ColumnMappings.Add("Ημερομηνία4", "Ημερομηνία4")
            tableMapping.ColumnMappings.Add("Αριθμός1", "Αριθμός1")
            tableMapping.ColumnMappings.Add("Αριθμός2", "Αριθμός2")
            tableMapping.ColumnMappings.Add("Αριθμός3", "Αριθμός3")
            tableMapping.ColumnMappings.Add("Αριθμός4", "Αριθμός4")
            tableMapping.ColumnMappings.Add("ΣυσκευασίαKόλα", "ΣυσκευασίαKόλα")
            tableMapping.ColumnMappings.Add("ΣυσκευασίαΕίδος", "ΣυσκευασίαΕίδος")
            tableMapping.ColumnMappings.Add("ΣυσκευασίαΠεριεχόμενο", "ΣυσκευασίαΠεριεχόμενο")
            tableMapping.ColumnMappings.Add("ΣυσκευασίαPicking", "ΣυσκευασίαPicking")
            tableMapping.ColumnMappings.Add("ΑΠΧ_GUID_Από", "ΑΠΧ_GUID_Από")
            tableMapping.ColumnMappings.Add("ΓΓΠΣΑριθμόςΦοροκάρτας", "ΓΓΠΣΑριθμόςΦοροκάρτας")
            tableMapping.ColumnMappings.Add("AA", "AA")
            tableMapping.ColumnMappings.Add("ΑκυρωτικόGUID", "ΑκυρωτικόGUID")
            tableMapping.ColumnMappings.Add("Παραλαβών", "Παραλαβών")
            tableMapping.ColumnMappings.Add("Εκδότης", "Εκδότης")
            tableMapping.ColumnMappings.Add("ΑρΚυκλΣυναλλ", "ΑρΚυκλΣυναλλ")
            tableMapping.ColumnMappings.Add("ΣυνολικήΠοσότητα", "ΣυνολικήΠοσότητα")
            tableMapping.ColumnMappings.Add("ΕργουGUID", "ΕργουGUID")
            tableMapping.ColumnMappings.Add("ΤιμοκατάλογοςGUID", "ΤιμοκατάλογοςGUID")
            tableMapping.ColumnMappings.Add("Πόντοι", "Πόντοι")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Παραστατικά] WHERE (([id] = @Original_id))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Παραστατικά] ([id], [Αριθμός], [ΣυναλλασσόμενοςGUID], [ΗμερομηνίαΔημιουργίας], " & _
                "[ΗμερομηνίαΠαραστατικού], [ΗμερομηνίαΕναρξηςΑποστολής], [ΔιεύθυνσηΠαράδοσηςGUID], [ΔιεύθυνσηΠαράδοσης], " & _
                "[Παρατήρηση], [Παραστατικό], [ΚωδικόςΠαραστατικούGUID], [Εκτυπωμένο], [Κλειδωμένο], [Αριθμημένο], " & _
                "[ΚατηγορίαΦΠΑGUID], [ΤρόποςΠληρωμήςGUID], [ΣκοπόςΔιακίνησης], [ΗμερομηνίαΕξόφλησης], " & _
                "[ΣχετικήΕίσπραξηΠληρωμήΠαρGUID], [ΣεΕκκρεμότητα], [ΠροσΜετασχ], [ΕίναιΑκυρωμένο], [ΑριθμόςΑκυρωτικού], " & _
                "[ΗμερομηνίαΑκυρωτικού], [ΑκυρωτικόΠαραστατικό], [ΑξίαΚίνησηςΕιδών], [ΑξίαΚίνησηςΧρηματ], [ΑΠΧ_GUID], " & _
                "[ΠωλητήςID], [ΩραΑποστολής], [ΑυτοκίνητοID], [ΕιδικόΚείμενο1], [ΕιδικόΚείμενο2], [Αιτιολογία], " & _
                "[ΚαθαρήΑξία], [ΑξίαΦΠΑ], [Κρατήσεις], [Πληρωτέο], [ΚρατήσειςGUID], [Flag1], [ΣΝGuid], " & _
                "[Συναλ1ΑποστολέαςGUID], [Συναλ2ΕντολέαςGUID], [Συναλ3ΠαραλήπτηςGUID], [Συναλ1ΑποστολέαςΧρέωση], " & _
                "[Συναλ2ΕντολέαςΧρέωση], [Συναλ3ΠαραλήπτηςΧρέωση], [Flag2], [Αξία1], [ΑυτοκίνητοΣυναλλGUID], [Σχετικά], " & _
                "[ΑριθμητήςΗμερολογίουGUID], [ΑριθμόςΗμερολογίου], [ΠαραστατικόΗμερολογίου], [ΗμερομηνίαΗμερολογίου], " & _
                "[flag3], [GuidForUpdate], [LastUpdate], [ΣυντΧρεώσηςΣυναλ], [ΣυντΠίστωσηςΣυναλ], [ΣυνδεδεμένοΠαραστGUID], " & _
                "[Συναλ4ΤελικόςΑγοραστήςGUID], [Κείμενο1], [Κείμενο2], [Κείμενο3], [Κείμενο4], [Ημερομηνία1], " & _
                "[Ημερομηνία2], [Ημερομηνία3], [Ημερομηνία4], [Αριθμός1], [Αριθμός2], [Αριθμός3], [Αριθμός4], " & _
                "[ΣυσκευασίαKόλα], [ΣυσκευασίαΕίδος], [ΣυσκευασίαΠεριεχόμενο], [ΣυσκευασίαPicking], [ΑΠΧ_GUID_Από], " & _
                "[ΓΓΠΣΑριθμόςΦοροκάρτας], [ΑκυρωτικόGUID], [Παραλαβών], [Εκδότης], [ΑρΚυκλΣυναλλ], [ΣυνολικήΠοσότητα], " & _
                "[ΕργουGUID], [ΤιμοκατάλογοςGUID], [Πόντοι]) VALUES (@id, @Αριθμός, @ΣυναλλασσόμενοςGUID, " & _
                "@ΗμερομηνίαΔημιουργίας, @ΗμερομηνίαΠαραστατικού, @ΗμερομηνίαΕναρξηςΑποστολής, @ΔιεύθυνσηΠαράδοσηςGUID, " & _
                "@ΔιεύθυνσηΠαράδοσης, @Παρατήρηση, @Παραστατικό, @ΚωδικόςΠαραστατικούGUID, @Εκτυπωμένο, @Κλειδωμένο, " & _
                "@Αριθμημένο, @ΚατηγορίαΦΠΑGUID, @ΤρόποςΠληρωμήςGUID, @ΣκοπόςΔιακίνησης, @ΗμερομηνίαΕξόφλησης, " & _
                "@ΣχετικήΕίσπραξηΠληρωμήΠαρGUID, @ΣεΕκκρεμότητα, @ΠροσΜετασχ, @ΕίναιΑκυρωμένο, @ΑριθμόςΑκυρωτικού, " & _
                "@ΗμερομηνίαΑκυρωτικού, @ΑκυρωτικόΠαραστατικό, @ΑξίαΚίνησηςΕιδών, @ΑξίαΚίνησηςΧρηματ, @ΑΠΧ_GUID, " & _
                "@ΠωλητήςID, @ΩραΑποστολής, @ΑυτοκίνητοID, @ΕιδικόΚείμενο1, @ΕιδικόΚείμενο2, @Αιτιολογία, " & _
                "@ΚαθαρήΑξία, @ΑξίαΦΠΑ, @Κρατήσεις, @Πληρωτέο, @ΚρατήσειςGUID, @Flag1, @ΣΝGuid, " & _
                "@Συναλ1ΑποστολέαςGUID, @Συναλ2ΕντολέαςGUID, @Συναλ3ΠαραλήπτηςGUID, @Συναλ1ΑποστολέαςΧρέωση, " & _
                "@Συναλ2ΕντολέαςΧρέωση, @Συναλ3ΠαραλήπτηςΧρέωση, @Flag2, @Αξία1, @ΑυτοκίνητοΣυναλλGUID, @Σχετικά, " & _
                "@ΑριθμητήςΗμερολογίουGUID, @ΑριθμόςΗμερολογίου, @ΠαραστατικόΗμερολογίου, @ΗμερομηνίαΗμερολογίου, " & _
                "@flag3, @GuidForUpdate, @LastUpdate, @ΣυντΧρεώσηςΣυναλ, @ΣυντΠίστωσηςΣυναλ, @ΣυνδεδεμένοΠαραστGUID, " & _
                "@Συναλ4ΤελικόςΑγοραστήςGUID, @Κείμενο1, @Κείμενο2, @Κείμενο3, @Κείμενο4, @Ημερομηνία1, " & _
                "@Ημερομηνία2, @Ημερομηνία3, @Ημερομηνία4, @Αριθμός1, @Αριθμός2, @Αριθμός3, @Αριθμός4, " & _
                "@ΣυσκευασίαKόλα, @ΣυσκευασίαΕίδος, @ΣυσκευασίαΠεριεχόμενο, @ΣυσκευασίαPicking, @ΑΠΧ_GUID_Από, " & _
                "@ΓΓΠΣΑριθμόςΦοροκάρτας, @ΑκυρωτικόGUID, @Παραλαβών, @Εκδότης, @ΑρΚυκλΣυναλλ, @ΣυνολικήΠοσότητα, " & _
                "@ΕργουGUID, @ΤιμοκατάλογοςGUID, @Πόντοι);" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "SELECT id, Αριθμός, ΣυναλλασσόμενοςGUID, ΗμερομηνίαΔημιουργίας, ΗμερομηνίαΠαραστατικού, " & _
                "ΗμερομηνίαΕναρξηςΑποστολής, ΔιεύθυνσηΠαράδοσηςGUID, ΔιεύθυνσηΠαράδοσης, Παρατήρηση, Παραστατικό, " & _
                "ΚωδικόςΠαραστατικούGUID, Εκτυπωμένο, Κλειδωμένο, Αριθμημένο, ΚατηγορίαΦΠΑGUID, ΤρόποςΠληρωμήςGUID, " & _
                "ΣκοπόςΔιακίνησης, ΗμερομηνίαΕξόφλησης, ΣχετικήΕίσπραξηΠληρωμήΠαρGUID, ΣεΕκκρεμότητα, ΠροσΜετασχ, " & _
                "ΕίναιΑκυρωμένο, ΑριθμόςΑκυρωτικού, ΗμερομηνίαΑκυρωτικού, ΑκυρωτικόΠαραστατικό, ΑξίαΚίνησηςΕιδών, " & _
                "ΑξίαΚίνησηςΧρηματ, ΑΠΧ_GUID, ΠωλητήςID, ΩραΑποστολής, ΑυτοκίνητοID, ΕιδικόΚείμενο1, ΕιδικόΚείμενο2, " & _
                "Αιτιολογία, ΚαθαρήΑξία, ΑξίαΦΠΑ, Κρατήσεις, Πληρωτέο, ΚρατήσειςGUID, Flag1, ΣΝGuid, " & _
                "Συναλ1ΑποστολέαςGUID, Συναλ2ΕντολέαςGUID, Συναλ3ΠαραλήπτηςGUID, Συναλ1ΑποστολέαςΧρέωση, " & _
                "Συναλ2ΕντολέαςΧρέωση, Συναλ3ΠαραλήπτηςΧρέωση, Flag2, Αξία1, ΑυτοκίνητοΣυναλλGUID, Σχετικά, " & _
                "ΑριθμητήςΗμερολογίουGUID, ΑριθμόςΗμερολογίου, ΠαραστατικόΗμερολογίου, ΗμερομηνίαΗμερολογίου, " & _
                "flag3, GuidForUpdate, LastUpdate, ΣυντΧρεώσηςΣυναλ, ΣυντΠίστωσηςΣυναλ, ΣυνδεδεμένοΠαραστGUID, " & _
                "Συναλ4ΤελικόςΑγοραστήςGUID, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Ημερομηνία1, Ημερομηνία2, " & _
                "Ημερομηνία3, Ημερομηνία4, Αριθμός1, Αριθμός2, Αριθμός3, Αριθμός4, ΣυσκευασίαKόλα, ΣυσκευασίαΕίδος, " & _
                "ΣυσκευασίαΠεριεχόμενο, ΣυσκευασίαPicking, ΑΠΧ_GUID_Από, ΓΓΠΣΑριθμόςΦοροκάρτας, AA, ΑκυρωτικόGUID, " & _
                "Παραλαβών, Εκδότης, ΑρΚυκλΣυναλλ, ΣυνολικήΠοσότητα, ΕργουGUID, ΤιμοκατάλογοςGUID, Πόντοι " & _
                "FROM Παραστατικά WHERE (id = @id)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασσόμενοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασσόμενοςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΔημιουργίας", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΔημιουργίας", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΠαραστατικού", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΠαραστατικού", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΕναρξηςΑποστολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕναρξηςΑποστολής", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔιεύθυνσηΠαράδοσηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔιεύθυνσηΠαράδοσηςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔιεύθυνσηΠαράδοσης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔιεύθυνσηΠαράδοσης", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παρατήρηση", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Παρατήρηση", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παραστατικό", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Παραστατικό", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςΠαραστατικούGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςΠαραστατικούGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκτυπωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκτυπωμένο", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κλειδωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κλειδωμένο", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμημένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμημένο", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαΦΠΑGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαΦΠΑGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤρόποςΠληρωμήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤρόποςΠληρωμήςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣκοπόςΔιακίνησης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣκοπόςΔιακίνησης", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΕξόφλησης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕξόφλησης", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣχετικήΕίσπραξηΠληρωμήΠαρGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣχετικήΕίσπραξηΠληρωμήΠαρGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣεΕκκρεμότητα", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣεΕκκρεμότητα", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠροσΜετασχ", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠροσΜετασχ", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίναιΑκυρωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίναιΑκυρωμένο", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑριθμόςΑκυρωτικού", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμόςΑκυρωτικού", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΑκυρωτικού", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΑκυρωτικού", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑκυρωτικόΠαραστατικό", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑκυρωτικόΠαραστατικό", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑξίαΚίνησηςΕιδών", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΑξίαΚίνησηςΕιδών", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑξίαΚίνησηςΧρηματ", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΑξίαΚίνησηςΧρηματ", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΠΧ_GUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΠΧ_GUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠωλητήςID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠωλητήςID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΩραΑποστολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΩραΑποστολής", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑυτοκίνητοID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑυτοκίνητοID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδικόΚείμενο1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδικόΚείμενο1", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδικόΚείμενο2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδικόΚείμενο2", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αιτιολογία", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αιτιολογία", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚαθαρήΑξία", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΚαθαρήΑξία", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑξίαΦΠΑ", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΑξίαΦΠΑ", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κρατήσεις", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Κρατήσεις", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πληρωτέο", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Πληρωτέο", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚρατήσειςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚρατήσειςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Flag1", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flag1", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣΝGuid", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣΝGuid", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ1ΑποστολέαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ1ΑποστολέαςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ2ΕντολέαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ2ΕντολέαςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ3ΠαραλήπτηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ3ΠαραλήπτηςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ1ΑποστολέαςΧρέωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ1ΑποστολέαςΧρέωση", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ2ΕντολέαςΧρέωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ2ΕντολέαςΧρέωση", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ3ΠαραλήπτηςΧρέωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ3ΠαραλήπτηςΧρέωση", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Flag2", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flag2", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αξία1", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία1", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑυτοκίνητοΣυναλλGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑυτοκίνητοΣυναλλGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Σχετικά", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Σχετικά", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑριθμητήςΗμερολογίουGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμητήςΗμερολογίουGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑριθμόςΗμερολογίου", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμόςΗμερολογίου", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικόΗμερολογίου", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικόΗμερολογίου", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΗμερολογίου", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΗμερολογίου", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@flag3", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "flag3", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@GuidForUpdate", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GuidForUpdate", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυντΧρεώσηςΣυναλ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυντΧρεώσηςΣυναλ", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυντΠίστωσηςΣυναλ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυντΠίστωσηςΣυναλ", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυνδεδεμένοΠαραστGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυνδεδεμένοΠαραστGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ4ΤελικόςΑγοραστήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ4ΤελικόςΑγοραστήςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο1", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο2", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο3", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο4", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία1", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία1", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία2", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία2", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία3", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία3", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία4", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία4", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός1", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός1", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός2", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός2", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός3", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός3", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός4", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός4", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυσκευασίαKόλα", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυσκευασίαKόλα", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυσκευασίαΕίδος", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυσκευασίαΕίδος", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυσκευασίαΠεριεχόμενο", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυσκευασίαΠεριεχόμενο", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυσκευασίαPicking", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυσκευασίαPicking", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΠΧ_GUID_Από", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΠΧ_GUID_Από", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΓΓΠΣΑριθμόςΦοροκάρτας", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΓΓΠΣΑριθμόςΦοροκάρτας", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑκυρωτικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑκυρωτικόGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παραλαβών", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Παραλαβών", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκδότης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκδότης", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑρΚυκλΣυναλλ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑρΚυκλΣυναλλ", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυνολικήΠοσότητα", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 20, 6, "ΣυνολικήΠοσότητα", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕργουGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕργουGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμοκατάλογοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤιμοκατάλογοςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πόντοι", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 18, 6, "Πόντοι", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Παραστατικά] SET [id] = @id, [Αριθμός] = @Αριθμός, [ΣυναλλασσόμενοςGUID] = @ΣυναλλασσόμενοςGUID, " & _
                "[ΗμερομηνίαΔημιουργίας] = @ΗμερομηνίαΔημιουργίας, [ΗμερομηνίαΠαραστατικού] = @ΗμερομηνίαΠαραστατικού, " & _
                "[ΗμερομηνίαΕναρξηςΑποστολής] = @ΗμερομηνίαΕναρξηςΑποστολής, [ΔιεύθυνσηΠαράδοσηςGUID] = @ΔιεύθυνσηΠαράδοσηςGUID, " & _
                "[ΔιεύθυνσηΠαράδοσης] = @ΔιεύθυνσηΠαράδοσης, [Παρατήρηση] = @Παρατήρηση, [Παραστατικό] = @Παραστατικό, " & _
                "[ΚωδικόςΠαραστατικούGUID] = @ΚωδικόςΠαραστατικούGUID, [Εκτυπωμένο] = @Εκτυπωμένο, [Κλειδωμένο] = @Κλειδωμένο, " & _
                "[Αριθμημένο] = @Αριθμημένο, [ΚατηγορίαΦΠΑGUID] = @ΚατηγορίαΦΠΑGUID, [ΤρόποςΠληρωμήςGUID] = @ΤρόποςΠληρωμήςGUID, " & _
                "[ΣκοπόςΔιακίνησης] = @ΣκοπόςΔιακίνησης, [ΗμερομηνίαΕξόφλησης] = @ΗμερομηνίαΕξόφλησης, " & _
                "[ΣχετικήΕίσπραξηΠληρωμήΠαρGUID] = @ΣχετικήΕίσπραξηΠληρωμήΠαρGUID, [ΣεΕκκρεμότητα] = @ΣεΕκκρεμότητα, " & _
                "[ΠροσΜετασχ] = @ΠροσΜετασχ, [ΕίναιΑκυρωμένο] = @ΕίναιΑκυρωμένο, [ΑριθμόςΑκυρωτικού] = @ΑριθμόςΑκυρωτικού, " & _
                "[ΗμερομηνίαΑκυρωτικού] = @ΗμερομηνίαΑκυρωτικού, [ΑκυρωτικόΠαραστατικό] = @ΑκυρωτικόΠαραστατικό, " & _
                "[ΑξίαΚίνησηςΕιδών] = @ΑξίαΚίνησηςΕιδών, [ΑξίαΚίνησηςΧρηματ] = @ΑξίαΚίνησηςΧρηματ, [ΑΠΧ_GUID] = @ΑΠΧ_GUID, " & _
                "[ΠωλητήςID] = @ΠωλητήςID, [ΩραΑποστολής] = @ΩραΑποστολής, [ΑυτοκίνητοID] = @ΑυτοκίνητοID, " & _
                "[ΕιδικόΚείμενο1] = @ΕιδικόΚείμενο1, [ΕιδικόΚείμενο2] = @ΕιδικόΚείμενο2, [Αιτιολογία] = @Αιτιολογία, " & _
                "[ΚαθαρήΑξία] = @ΚαθαρήΑξία, [ΑξίαΦΠΑ] = @ΑξίαΦΠΑ, [Κρατήσεις] = @Κρατήσεις, [Πληρωτέο] = @Πληρωτέο, " & _
                "[ΚρατήσειςGUID] = @ΚρατήσειςGUID, [Flag1] = @Flag1, [ΣΝGuid] = @ΣΝGuid, " & _
                "[Συναλ1ΑποστολέαςGUID] = @Συναλ1ΑποστολέαςGUID, [Συναλ2ΕντολέαςGUID] = @Συναλ2ΕντολέαςGUID, " & _
                "[Συναλ3ΠαραλήπτηςGUID] = @Συναλ3ΠαραλήπτηςGUID, [Συναλ1ΑποστολέαςΧρέωση] = @Συναλ1ΑποστολέαςΧρέωση, " & _
                "[Συναλ2ΕντολέαςΧρέωση] = @Συναλ2ΕντολέαςΧρέωση, [Συναλ3ΠαραλήπτηςΧρέωση] = @Συναλ3ΠαραλήπτηςΧρέωση, " & _
                "[Flag2] = @Flag2, [Αξία1] = @Αξία1, [ΑυτοκίνητοΣυναλλGUID] = @ΑυτοκίνητοΣυναλλGUID, [Σχετικά] = @Σχετικά, " & _
                "[ΑριθμητήςΗμερολογίουGUID] = @ΑριθμητήςΗμερολογίουGUID, [ΑριθμόςΗμερολογίου] = @ΑριθμόςΗμερολογίου, " & _
                "[ΠαραστατικόΗμερολογίου] = @ΠαραστατικόΗμερολογίου, [ΗμερομηνίαΗμερολογίου] = @ΗμερομηνίαΗμερολογίου, " & _
                "[flag3] = @flag3, [GuidForUpdate] = @GuidForUpdate, [LastUpdate] = @LastUpdate, " & _
                "[ΣυντΧρεώσηςΣυναλ] = @ΣυντΧρεώσηςΣυναλ, [ΣυντΠίστωσηςΣυναλ] = @ΣυντΠίστωσηςΣυναλ, " & _
                "[ΣυνδεδεμένοΠαραστGUID] = @ΣυνδεδεμένοΠαραστGUID, [Συναλ4ΤελικόςΑγοραστήςGUID] = @Συναλ4ΤελικόςΑγοραστήςGUID, " & _
                "[Κείμενο1] = @Κείμενο1, [Κείμενο2] = @Κείμενο2, [Κείμενο3] = @Κείμενο3, [Κείμενο4] = @Κείμενο4, " & _
                "[Ημερομηνία1] = @Ημερομηνία1, [Ημερομηνία2] = @Ημερομηνία2, [Ημερομηνία3] = @Ημερομηνία3, " & _
                "[Ημερομηνία4] = @Ημερομηνία4, [Αριθμός1] = @Αριθμός1, [Αριθμός2] = @Αριθμός2, [Αριθμός3] = @Αριθμός3, " & _
                "[Αριθμός4] = @Αριθμός4, [ΣυσκευασίαKόλα] = @ΣυσκευασίαKόλα, [ΣυσκευασίαΕίδος] = @ΣυσκευασίαΕίδος, " & _
                "[ΣυσκευασίαΠεριεχόμενο] = @ΣυσκευασίαΠεριεχόμενο, [ΣυσκευασίαPicking] = @ΣυσκευασίαPicking, " & _
                "[ΑΠΧ_GUID_Από] = @ΑΠΧ_GUID_Από, [ΓΓΠΣΑριθμόςΦοροκάρτας] = @ΓΓΠΣΑριθμόςΦοροκάρτας, " & _
                "[ΑκυρωτικόGUID] = @ΑκυρωτικόGUID, [Παραλαβών] = @Παραλαβών, [Εκδότης] = @Εκδότης, " & _
                "[ΑρΚυκλΣυναλλ] = @ΑρΚυκλΣυναλλ, [ΣυνολικήΠοσότητα] = @ΣυνολικήΠοσότητα, [ΕργουGUID] = @ΕργουGUID, " & _
                "[ΤιμοκατάλογοςGUID] = @ΤιμοκατάλογοςGUID, [Πόντοι] = @Πόντοι WHERE (([id] = @Original_id));" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "SELECT id, Αριθμός, ΣυναλλασσόμενοςGUID, ΗμερομηνίαΔημιουργίας, ΗμερομηνίαΠαραστατικού, " & _
                "ΗμερομηνίαΕναρξηςΑποστολής, ΔιεύθυνσηΠαράδοσηςGUID, ΔιεύθυνσηΠαράδοσης, Παρατήρηση, Παραστατικό, " & _
                "ΚωδικόςΠαραστατικούGUID, Εκτυπωμένο, Κλειδωμένο, Αριθμημένο, ΚατηγορίαΦΠΑGUID, ΤρόποςΠληρωμήςGUID, " & _
                "ΣκοπόςΔιακίνησης, ΗμερομηνίαΕξόφλησης, ΣχετικήΕίσπραξηΠληρωμήΠαρGUID, ΣεΕκκρεμότητα, ΠροσΜετασχ, " & _
                "ΕίναιΑκυρωμένο, ΑριθμόςΑκυρωτικού, ΗμερομηνίαΑκυρωτικού, ΑκυρωτικόΠαραστατικό, ΑξίαΚίνησηςΕιδών, " & _
                "ΑξίαΚίνησηςΧρηματ, ΑΠΧ_GUID, ΠωλητήςID, ΩραΑποστολής, ΑυτοκίνητοID, ΕιδικόΚείμενο1, ΕιδικόΚείμενο2, " & _
                "Αιτιολογία, ΚαθαρήΑξία, ΑξίαΦΠΑ, Κρατήσεις, Πληρωτέο, ΚρατήσειςGUID, Flag1, ΣΝGuid, " & _
                "Συναλ1ΑποστολέαςGUID, Συναλ2ΕντολέαςGUID, Συναλ3ΠαραλήπτηςGUID, Συναλ1ΑποστολέαςΧρέωση, " & _
                "Συναλ2ΕντολέαςΧρέωση, Συναλ3ΠαραλήπτηςΧρέωση, Flag2, Αξία1, ΑυτοκίνητοΣυναλλGUID, Σχετικά, " & _
                "ΑριθμητήςΗμερολογίουGUID, ΑριθμόςΗμερολογίου, ΠαραστατικόΗμερολογίου, ΗμερομηνίαΗμερολογίου, " & _
                "flag3, GuidForUpdate, LastUpdate, ΣυντΧρεώσηςΣυναλ, ΣυντΠίστωσηςΣυναλ, ΣυνδεδεμένοΠαραστGUID, " & _
                "Συναλ4ΤελικόςΑγοραστήςGUID, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Ημερομηνία1, Ημερομηνία2, " & _
                "Ημερομηνία3, Ημερομηνία4, Αριθμός1, Αριθμός2, Αριθμός3, Αριθμός4, ΣυσκευασίαKόλα, ΣυσκευασίαΕίδος, " & _
                "ΣυσκευασίαΠεριεχόμενο, ΣυσκευασίαPicking, ΑΠΧ_GUID_Από, ΓΓΠΣΑριθμόςΦοροκάρτας, AA, ΑκυρωτικόGUID, " & _
                "Παραλαβών, Εκδότης, ΑρΚυκλΣυναλλ, ΣυνολικήΠοσότητα, ΕργουGUID, ΤιμοκατάλογοςGUID, Πόντοι " & _
                "FROM Παραστατικά WHERE (id = @id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασσόμενοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασσόμενοςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΔημιουργίας", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΔημιουργίας", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΠαραστατικού", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΠαραστατικού", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΕναρξηςΑποστολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕναρξηςΑποστολής", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔιεύθυνσηΠαράδοσηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔιεύθυνσηΠαράδοσηςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔιεύθυνσηΠαράδοσης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔιεύθυνσηΠαράδοσης", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παρατήρηση", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Παρατήρηση", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παραστατικό", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Παραστατικό", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςΠαραστατικούGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςΠαραστατικούGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκτυπωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκτυπωμένο", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κλειδωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κλειδωμένο", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμημένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμημένο", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαΦΠΑGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαΦΠΑGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤρόποςΠληρωμήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤρόποςΠληρωμήςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣκοπόςΔιακίνησης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣκοπόςΔιακίνησης", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΕξόφλησης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕξόφλησης", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣχετικήΕίσπραξηΠληρωμήΠαρGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣχετικήΕίσπραξηΠληρωμήΠαρGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣεΕκκρεμότητα", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣεΕκκρεμότητα", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠροσΜετασχ", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠροσΜετασχ", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίναιΑκυρωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίναιΑκυρωμένο", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑριθμόςΑκυρωτικού", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμόςΑκυρωτικού", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΑκυρωτικού", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΑκυρωτικού", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑκυρωτικόΠαραστατικό", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑκυρωτικόΠαραστατικό", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑξίαΚίνησηςΕιδών", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΑξίαΚίνησηςΕιδών", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑξίαΚίνησηςΧρηματ", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΑξίαΚίνησηςΧρηματ", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΠΧ_GUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΠΧ_GUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠωλητήςID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠωλητήςID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΩραΑποστολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΩραΑποστολής", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑυτοκίνητοID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑυτοκίνητοID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδικόΚείμενο1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδικόΚείμενο1", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδικόΚείμενο2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδικόΚείμενο2", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αιτιολογία", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αιτιολογία", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚαθαρήΑξία", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΚαθαρήΑξία", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑξίαΦΠΑ", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΑξίαΦΠΑ", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κρατήσεις", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Κρατήσεις", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πληρωτέο", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Πληρωτέο", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚρατήσειςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚρατήσειςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Flag1", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flag1", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣΝGuid", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣΝGuid", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ1ΑποστολέαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ1ΑποστολέαςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ2ΕντολέαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ2ΕντολέαςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ3ΠαραλήπτηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ3ΠαραλήπτηςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ1ΑποστολέαςΧρέωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ1ΑποστολέαςΧρέωση", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ2ΕντολέαςΧρέωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ2ΕντολέαςΧρέωση", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ3ΠαραλήπτηςΧρέωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ3ΠαραλήπτηςΧρέωση", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Flag2", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flag2", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αξία1", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία1", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑυτοκίνητοΣυναλλGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑυτοκίνητοΣυναλλGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Σχετικά", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Σχετικά", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑριθμητήςΗμερολογίουGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμητήςΗμερολογίουGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑριθμόςΗμερολογίου", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμόςΗμερολογίου", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικόΗμερολογίου", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικόΗμερολογίου", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΗμερολογίου", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΗμερολογίου", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@flag3", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "flag3", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@GuidForUpdate", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GuidForUpdate", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυντΧρεώσηςΣυναλ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυντΧρεώσηςΣυναλ", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυντΠίστωσηςΣυναλ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυντΠίστωσηςΣυναλ", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυνδεδεμένοΠαραστGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυνδεδεμένοΠαραστGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ4ΤελικόςΑγοραστήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ4ΤελικόςΑγοραστήςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο1", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο2", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο3", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο4", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία1", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία1", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία2", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία2", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία3", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία3", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία4", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία4", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός1", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός1", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός2", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός2", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός3", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός3", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός4", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός4", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυσκευασίαKόλα", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυσκευασίαKόλα", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυσκευασίαΕίδος", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυσκευασίαΕίδος", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυσκευασίαΠεριεχόμενο", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυσκευασίαΠεριεχόμενο", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυσκευασίαPicking", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυσκευασίαPicking", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΠΧ_GUID_Από", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΠΧ_GUID_Από", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΓΓΠΣΑριθμόςΦοροκάρτας", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΓΓΠΣΑριθμόςΦοροκάρτας", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑκυρωτικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑκυρωτικόGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παραλαβών", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Παραλαβών", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκδότης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκδότης", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑρΚυκλΣυναλλ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑρΚυκλΣυναλλ", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυνολικήΠοσότητα", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 20, 6, "ΣυνολικήΠοσότητα", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕργουGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕργουGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμοκατάλογοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤιμοκατάλογοςGUID", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πόντοι", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 18, 6, "Πόντοι", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
        End Sub

    End Class

End Namespace
