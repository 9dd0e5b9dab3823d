Namespace evteno2DataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class ΠαραστατικάΠαράμετροιTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΠαραστατικάΠαράμετροι"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Κωδικός", "Κωδικός")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            tableMapping.ColumnMappings.Add("ΕναλΠεριγραφή", "ΕναλΠεριγραφή")
            tableMapping.ColumnMappings.Add("ΑυτόματηΑρίθμηση", "ΑυτόματηΑρίθμηση")
            tableMapping.ColumnMappings.Add("ΚωδικόςΑριθμητήGUID", "ΚωδικόςΑριθμητήGUID")
            tableMapping.ColumnMappings.Add("Ανενεργό", "Ανενεργό")
            tableMapping.ColumnMappings.Add("ΥποκατάστημαGUID", "ΥποκατάστημαGUID")
            tableMapping.ColumnMappings.Add("Εκτύπωση", "Εκτύπωση")
            tableMapping.ColumnMappings.Add("ΦόρμαΕκτύπωσης", "ΦόρμαΕκτύπωσης")
            tableMapping.ColumnMappings.Add("Εκτυπωτής", "Εκτυπωτής")
            tableMapping.ColumnMappings.Add("Αντίγραφα", "Αντίγραφα")
            tableMapping.ColumnMappings.Add("ΟμάδαΠαραστατικώνGUID", "ΟμάδαΠαραστατικώνGUID")
            tableMapping.ColumnMappings.Add("ΕπιρεάζειGUID", "ΕπιρεάζειGUID")
            tableMapping.ColumnMappings.Add("ΣκοπόςΔιακίνησης", "ΣκοπόςΔιακίνησης")
            tableMapping.ColumnMappings.Add("ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες", "ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες")
            tableMapping.ColumnMappings.Add("ΔιαγραφήΕνδιάμεσου", "ΔιαγραφήΕνδιάμεσου")
            tableMapping.ColumnMappings.Add("Εκκρεμότητα", "Εκκρεμότητα")
            tableMapping.ColumnMappings.Add("ΚωδικόςΑριθμητήΑκυρωτικούGUID", "ΚωδικόςΑριθμητήΑκυρωτικούGUID")
            tableMapping.ColumnMappings.Add("ΕκτύπωσηΣεΤαμειακή", "ΕκτύπωσηΣεΤαμειακή")
            tableMapping.ColumnMappings.Add("ΠελάτηςΛιανικήςGUID", "ΠελάτηςΛιανικήςGUID")
            tableMapping.ColumnMappings.Add("ΧρησημοποιείΤιμήΛιανικής", "ΧρησημοποιείΤιμήΛιανικής")
            tableMapping.ColumnMappings.Add("ΑρχείοΤαμειακής", "ΑρχείοΤαμειακής")
            tableMapping.ColumnMappings.Add("ΦορητόΤερματικόGUID", "ΦορητόΤερματικόGUID")
            tableMapping.ColumnMappings.Add("ΕίσπραξηGUID", "ΕίσπραξηGUID")
            tableMapping.ColumnMappings.Add("ΤρόποςΠληρωμήςΓιαΜετρητάGUID", "ΤρόποςΠληρωμήςΓιαΜετρητάGUID")
            tableMapping.ColumnMappings.Add("ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID", "ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID")
            tableMapping.ColumnMappings.Add("ΑΠΧ_GUID", "ΑΠΧ_GUID")
            tableMapping.ColumnMappings.Add("ΧρήσηΑπόPOS", "ΧρήσηΑπόPOS")
            tableMapping.ColumnMappings.Add("Συστήματος", "Συστήματος")
            tableMapping.ColumnMappings.Add("ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής", "ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής")
            tableMapping.ColumnMappings.Add("ΧρήσηΑπόPDAWiFi", "ΧρήσηΑπόPDAWiFi")
            tableMapping.ColumnMappings.Add("ΗμερολόγιοΛογιστικής", "ΗμερολόγιοΛογιστικής")
            tableMapping.ColumnMappings.Add("ΛογαριασμόςΤαμείου", "ΛογαριασμόςΤαμείου")
            tableMapping.ColumnMappings.Add("ΜοντέλοΣύνδεσηςΓΛGUID", "ΜοντέλοΣύνδεσηςΓΛGUID")
            tableMapping.ColumnMappings.Add("ΣύνδεσηΜεΛογιστική", "ΣύνδεσηΜεΛογιστική")
            tableMapping.ColumnMappings.Add("ΕνεργοποίησηMarkup", "ΕνεργοποίησηMarkup")
            tableMapping.ColumnMappings.Add("ΑποστολήSN", "ΑποστολήSN")
            tableMapping.ColumnMappings.Add("ΠαραλαβήSN", "ΠαραλαβήSN")
            tableMapping.ColumnMappings.Add("ΑναλώσειςSN", "ΑναλώσειςSN")
            tableMapping.ColumnMappings.Add("ΔαπάνεςSN", "ΔαπάνεςSN")
            tableMapping.ColumnMappings.Add("ΚΕΠΥΟ", "ΚΕΠΥΟ")
            tableMapping.ColumnMappings.Add("Παραστατικό2GUID", "Παραστατικό2GUID")
            tableMapping.ColumnMappings.Add("ΕνδοδιακίνησηSN", "ΕνδοδιακίνησηSN")
            tableMapping.ColumnMappings.Add("ΧρήσηΓιαΦορτωτικές", "ΧρήσηΓιαΦορτωτικές")
            tableMapping.ColumnMappings.Add("ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις", "ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις")
            tableMapping.ColumnMappings.Add("ΧρήσηΓιαΣυνεργείοΑυτοκινήτων", "ΧρήσηΓιαΣυνεργείοΑυτοκινήτων")
            tableMapping.ColumnMappings.Add("Αυτοκίνητο", "Αυτοκίνητο")
            tableMapping.ColumnMappings.Add("ΧρήσηΓιαΗμερολόγιοΜεταφοράς", "ΧρήσηΓιαΗμερολόγιοΜεταφοράς")
            tableMapping.ColumnMappings.Add("ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής", "ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής")
            tableMapping.ColumnMappings.Add("ΑφοράΕκπτωση", "ΑφοράΕκπτωση")
            tableMapping.ColumnMappings.Add("ΣεΠαραστατικόΕσωτερικήςΔιακίνησης", "ΣεΠαραστατικόΕσωτερικήςΔιακίνησης")
            tableMapping.ColumnMappings.Add("ΣυνδεδεμένοςΚωδΠαραστGUID", "ΣυνδεδεμένοςΚωδΠαραστGUID")
            tableMapping.ColumnMappings.Add("ΠεριορισμόςΕιδώνΛογΟμάδων", "ΠεριορισμόςΕιδώνΛογΟμάδων")
            tableMapping.ColumnMappings.Add("ΚατηγορίαΣυναλλασσομένων", "ΚατηγορίαΣυναλλασσομένων")
            tableMapping.ColumnMappings.Add("ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει", "ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει")
            tableMapping.ColumnMappings.Add("Κείμενο1", "Κείμενο1")
            tableMapping.ColumnMappings.Add("Κείμενο2", "Κείμενο2")
            tableMapping.ColumnMappings.Add("Κείμενο3", "Κείμενο3")
            tableMapping.ColumnMappings.Add("Κείμενο4", "Κείμενο4")
            tableMapping.ColumnMappings.Add("Κείμενο5", "Κείμενο5")
            tableMapping.ColumnMappings.Add("ΔημιουργείΕξόφληση", "ΔημιουργείΕξόφληση")
            tableMapping.ColumnMappings.Add("ΓΓΠΣΚωδικός", "ΓΓΠΣΚωδικός")
            tableMapping.ColumnMappings.Add("ΓΓΠΣΣειράΘεώρησης", "ΓΓΠΣΣειράΘεώρησης")
            tableMapping.ColumnMappings.Add("ΓιαΠαραλαβήΑπόInternet", "ΓιαΠαραλαβήΑπόInternet")
            tableMapping.ColumnMappings.Add("ΣυντελεστήςΕσόδωνΕξόδων", "ΣυντελεστήςΕσόδωνΕξόδων")
            tableMapping.ColumnMappings.Add("ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού", "ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού")
            tableMapping.ColumnMappings.Add("ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής", "ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής")
            tableMapping.ColumnMappings.Add("ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", "ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις")
            tableMapping.ColumnMappings.Add("ΤύποςΣυναλλαγής", "ΤύποςΣυναλλαγής")
            tableMapping.ColumnMappings.Add("ΣΝΤαμειακήςΜηχανής", "ΣΝΤαμειακήςΜηχανής")
            tableMapping.ColumnMappings.Add("ΠαραγωγήςΠαραλαβή", "ΠαραγωγήςΠαραλαβή")
            tableMapping.ColumnMappings.Add("ΠαραγωγήςΠαραγωγή", "ΠαραγωγήςΠαραγωγή")
            tableMapping.ColumnMappings.Add("ΠαραγωγήςΑνάλωση", "ΠαραγωγήςΑνάλωση")
            tableMapping.ColumnMappings.Add("ΠαραγωγήςΑνάλωση2", "ΠαραγωγήςΑνάλωση2")
            tableMapping.ColumnMappings.Add("ΠεριγραφήΠαραστατικού", "ΠεριγραφήΠαραστατικού")
            tableMapping.ColumnMappings.Add("ΜηΤιμολογημένα", "ΜηΤιμολογημένα")
            tableMapping.ColumnMappings.Add("ΑνεκτέλεστεςΠαραγγελίες", "ΑνεκτέλεστεςΠαραγγελίες")
            tableMapping.ColumnMappings.Add("ΥποχρεωτικήΕμφάνισηΤρΠληρωμής", "ΥποχρεωτικήΕμφάνισηΤρΠληρωμής")
            tableMapping.ColumnMappings.Add("ΧρήσηΣΔΑ", "ΧρήσηΣΔΑ")
            tableMapping.ColumnMappings.Add("ΧρήσηΣΔΕ", "ΧρήσηΣΔΕ")
            tableMapping.ColumnMappings.Add("ΠροειδοποίησηΓιαΊδιώτης", "ΠροειδοποίησηΓιαΊδιώτης")
            tableMapping.ColumnMappings.Add("ΠρόσημοΠόντων", "ΠρόσημοΠόντων")
            tableMapping.ColumnMappings.Add("ΧρΛογαριασμόςGUID", "ΧρΛογαριασμόςGUID")
            tableMapping.ColumnMappings.Add("ΦόρμαΧρηματοοικονομικών", "ΦόρμαΧρηματοοικονομικών")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.QuameFen.My.MySettings.Default.evteno2ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        ΠαραστατικάΠαράμετροι.id, ΠαραστατικάΠαράμετροι.Κωδικός, ΠαραστατικάΠαράμετροι.Περιγραφή, ΠαραστατικάΠαράμετροι.ΕναλΠεριγραφή, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΑυτόματηΑρίθμηση, ΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήGUID, ΠαραστατικάΠαράμετροι.Ανενεργό, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΥποκατάστημαGUID, ΠαραστατικάΠαράμετροι.Εκτύπωση, ΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσης, ΠαραστατικάΠαράμετροι.Εκτυπωτής, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.Αντίγραφα, ΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUID, ΠαραστατικάΠαράμετροι.ΕπιρεάζειGUID, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΣκοπόςΔιακίνησης, ΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες, ΠαραστατικάΠαράμετροι.ΔιαγραφήΕνδιάμεσου, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.Εκκρεμότητα, ΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήΑκυρωτικούGUID, ΠαραστατικάΠαράμετροι.ΕκτύπωσηΣεΤαμειακή, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΠελάτηςΛιανικήςGUID, ΠαραστατικάΠαράμετροι.ΧρησημοποιείΤιμήΛιανικής, ΠαραστατικάΠαράμετροι.ΑρχείοΤαμειακής, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΦορητόΤερματικόGUID, ΠαραστατικάΠαράμετροι.ΕίσπραξηGUID, ΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΜετρητάGUID, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID, ΠαραστατικάΠαράμετροι.ΑΠΧ_GUID, ΠαραστατικάΠαράμετροι.ΧρήσηΑπόPOS, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.Συστήματος, ΠαραστατικάΠαράμετροι.ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής, ΠαραστατικάΠαράμετροι.ΧρήσηΑπόPDAWiFi, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΗμερολόγιοΛογιστικής, ΠαραστατικάΠαράμετροι.ΛογαριασμόςΤαμείου, ΠαραστατικάΠαράμετροι.ΜοντέλοΣύνδεσηςΓΛGUID, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΣύνδεσηΜεΛογιστική, ΠαραστατικάΠαράμετροι.ΕνεργοποίησηMarkup, ΠαραστατικάΠαράμετροι.ΑποστολήSN, ΠαραστατικάΠαράμετροι.ΠαραλαβήSN, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΑναλώσειςSN, ΠαραστατικάΠαράμετροι.ΔαπάνεςSN, ΠαραστατικάΠαράμετροι.ΚΕΠΥΟ, ΠαραστατικάΠαράμετροι.Παραστατικό2GUID, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΕνδοδιακίνησηSN, ΠαραστατικάΠαράμετροι.ΧρήσηΓιαΦορτωτικές, ΠαραστατικάΠαράμετροι.ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΧρήσηΓιαΣυνεργείοΑυτοκινήτων, ΠαραστατικάΠαράμετροι.Αυτοκίνητο, ΠαραστατικάΠαράμετροι.ΧρήσηΓιαΗμερολόγιοΜεταφοράς, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής, ΠαραστατικάΠαράμετροι.ΑφοράΕκπτωση, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΣεΠαραστατικόΕσωτερικήςΔιακίνησης, ΠαραστατικάΠαράμετροι.ΣυνδεδεμένοςΚωδΠαραστGUID, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΠεριορισμόςΕιδώνΛογΟμάδων, ΠαραστατικάΠαράμετροι.ΚατηγορίαΣυναλλασσομένων, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΑποκλειστικόςΥπολογιστήςΠουΤυπώνει, ΠαραστατικάΠαράμετροι.Κείμενο1, ΠαραστατικάΠαράμετροι.Κείμενο2, ΠαραστατικάΠαράμετροι.Κείμενο3, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.Κείμενο4, ΠαραστατικάΠαράμετροι.Κείμενο5, ΠαραστατικάΠαράμετροι.ΔημιουργείΕξόφληση, ΠαραστατικάΠαράμετροι.ΓΓΠΣΚωδικός, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησης, ΠαραστατικάΠαράμετροι.ΓιαΠαραλαβήΑπόInternet, ΠαραστατικάΠαράμετροι.ΣυντελεστήςΕσόδωνΕξόδων, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικού, ΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφής, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, ΠαραστατικάΠαράμετροι.ΤύποςΣυναλλαγής, ΠαραστατικάΠαράμετροι.ΣΝΤαμειακήςΜηχανής, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραλαβή, ΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραγωγή, ΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωση, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωση2, ΠαραστατικάΠαράμετροι.ΠεριγραφήΠαραστατικού, ΠαραστατικάΠαράμετροι.ΜηΤιμολογημένα, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίες, ΠαραστατικάΠαράμετροι.ΥποχρεωτικήΕμφάνισηΤρΠληρωμής, ΠαραστατικάΠαράμετροι.ΧρήσηΣΔΑ, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΧρήσηΣΔΕ, ΠαραστατικάΠαράμετροι.ΠροειδοποίησηΓιαΊδιώτης, ΠαραστατικάΠαράμετροι.ΠρόσημοΠόντων, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΠαράμετροι.ΧρΛογαριασμόςGUID, ΠαραστατικάΠαράμετροι.ΦόρμαΧρηματοοικονομικών" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "FROM            ΠαραστατικάΠαράμετροι INNER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "                         ΠαραστατικάΟμάδα ON ΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUID = ΠαραστατικάΟμάδα.id" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _ 
                "WHERE        (ΠαραστατικάΠαράμετροι.Ανενεργό = 0) AND (ΠαραστατικάΟμάδα.Περιγραφή LIKE @Παραστατικων_Like)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παραστατικων_Like", Global.System.Data.SqlDbType.NVarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill_ΟμαδαΠαραστατικων_Like(ByVal dataTable As evteno2DataSet.ΠαραστατικάΠαράμετροιDataTable, ByVal Παραστατικων_Like As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Παραστατικων_Like Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Παραστατικων_Like,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData_ΟμαδαΠαραστατικων_Like(ByVal Παραστατικων_Like As String) As evteno2DataSet.ΠαραστατικάΠαράμετροιDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Παραστατικων_Like Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Παραστατικων_Like,String)
            End If
            Dim dataTable As evteno2DataSet.ΠαραστατικάΠαράμετροιDataTable = New evteno2DataSet.ΠαραστατικάΠαράμετροιDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
