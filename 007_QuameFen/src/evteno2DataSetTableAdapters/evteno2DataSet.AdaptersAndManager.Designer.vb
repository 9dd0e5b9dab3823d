Namespace evteno2DataSetTableAdapters
    Partial Public Class AppParamsTableAdapter

        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        Private _clearBeforeFill As Boolean
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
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
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = Global.QuameFen.My.MySettings.Default.evteno2ConnectionString
        End Sub


        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [Τίτλος1], [Τίτλος2], [Διεύθυνση1], [Διεύθυνση2], [ΤΚ], [Πόλη], [Περιοχή], [Τηλέφωνο], [ΔΟΥ], [ΑΦΜ], [DataBaseVersion], [ΠαραστGUIDΧρέωσηςΣυναλ], [ΠαραστGUIDΠίστωσηςΣυναλ], [ΠαραστGUIDΑπογραφΑποθ], [GUIDΣυναλΕμείς], [ΠαραστGUIDΔιορθωτικήΑποθ], [ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών], [ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ], [ΟμάδαΜενού], [ΥποκατάστημαGUID], [ΠαραστGUIDΣύνθεση], [ΚωδικόςΔΟΥ], [ΔεκαδικάΠοσοτήτων], [ΔεκαδικάΤιμών], [ΔεκαδικάΑξιών], [ΔεκαδικάΠοσοστών], [ΑυτόματηΔιόρθωσηΕλληνικών], [ΕνεργοποίησηΩςPrinterServerΠαραστατικών], [ΛογιστικοποίησηΕως], [ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής], [ΕλεγχοςΥπολοίπουΕίδους], [ΕλεγχοςΥπολοίπουΠαρτίδας], [ΕλεγχοςΗμερομηνίαςΠαρτίδας], [ΕλεγχοςΥπολοίπουΣΝ], [ΕλεγχοςΥπολοίπουΣυναλ], [ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα], [ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού], [ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού], [ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού], [ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού], [ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού], [ΔιαχωριστικόΛογαριασμώνΛογιστικής], [ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ], [ΑρθραΚαιΑπόΤαΑκυρωμένα], [ΟχιΕλληνικάΣτονΚωδικόΕίδους], [ΧρήσηΤιμοκαταλόγων], [ΧρήσηΚρατήσεων], [ΠεριγραφήΜονΜέτρησης], [ΧρήσηΑυτοκινήτων], [ΧρήσηΣειριακών], [ΧρήσηΠαρτίδων], [ΧρήσηWiFiΜετρήσεων], [ΧρήσηΕιδώνDropDown], [ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους], [ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους], [ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους], [ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους], [ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους], [ΤιμήΠόντου], [DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx], [DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας], [DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς], [DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx], [ΠοσοστόΈκπτωσηςΣεΠόντους], [ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών] FROM [AppParams]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub


        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.AppParamsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSet.AppParamsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSet.AppParamsDataTable = New evteno2DataSet.AppParamsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

    End Class
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ΠαραστατικάTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter

        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Private _transaction As Global.System.Data.SqlClient.SqlTransaction

        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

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

        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = Global.QuameFen.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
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
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Παραστατικά] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Παραστατικά] ([id], [Αριθμός], [ΣυναλλασσόμενοςGUID], [ΗμερομηνίαΔημιουργίας], [ΗμερομηνίαΠαραστατικού], [ΗμερομηνίαΕναρξηςΑποστολής], [ΔιεύθυνσηΠαράδοσηςGUID], [ΔιεύθυνσηΠαράδοσης], [Παρατήρηση], [Παραστατικό], [ΚωδικόςΠαραστατικούGUID], [Εκτυπωμένο], [Κλειδωμένο], [Αριθμημένο], [ΚατηγορίαΦΠΑGUID], [ΤρόποςΠληρωμήςGUID], [ΣκοπόςΔιακίνησης], [ΗμερομηνίαΕξόφλησης], [ΣχετικήΕίσπραξηΠληρωμήΠαρGUID], [ΣεΕκκρεμότητα], [ΠροσΜετασχ], [ΕίναιΑκυρωμένο], [ΑριθμόςΑκυρωτικού], [ΗμερομηνίαΑκυρωτικού], [ΑκυρωτικόΠαραστατικό], [ΑξίαΚίνησηςΕιδών], [ΑξίαΚίνησηςΧρηματ], [ΑΠΧ_GUID], [ΠωλητήςID], [ΩραΑποστολής], [ΑυτοκίνητοID], [ΕιδικόΚείμενο1], [ΕιδικόΚείμενο2], [Αιτιολογία], [ΚαθαρήΑξία], [ΑξίαΦΠΑ], [Κρατήσεις], [Πληρωτέο], [ΚρατήσειςGUID], [Flag1], [ΣΝGuid], [Συναλ1ΑποστολέαςGUID], [Συναλ2ΕντολέαςGUID], [Συναλ3ΠαραλήπτηςGUID], [Συναλ1ΑποστολέαςΧρέωση], [Συναλ2ΕντολέαςΧρέωση], [Συναλ3ΠαραλήπτηςΧρέωση], [Flag2], [Αξία1], [ΑυτοκίνητοΣυναλλGUID], [Σχετικά], [ΑριθμητήςΗμερολογίουGUID], [ΑριθμόςΗμερολογίου], [ΠαραστατικόΗμερολογίου], [ΗμερομηνίαΗμερολογίου], [flag3], [GuidForUpdate], [LastUpdate], [ΣυντΧρεώσηςΣυναλ], [ΣυντΠίστωσηςΣυναλ], [ΣυνδεδεμένοΠαραστGUID], [Συναλ4ΤελικόςΑγοραστήςGUID], [Κείμενο1], [Κείμενο2], [Κείμενο3], [Κείμενο4], [Ημερομηνία1], [Ημερομηνία2], [Ημερομηνία3], [Ημερομηνία4], [Αριθμός1], [Αριθμός2], [Αριθμός3], [Αριθμός4], [ΣυσκευασίαKόλα], [ΣυσκευασίαΕίδος], [ΣυσκευασίαΠεριεχόμενο], [ΣυσκευασίαPicking], [ΑΠΧ_GUID_Από], [ΓΓΠΣΑριθμόςΦοροκάρτας], [ΑκυρωτικόGUID], [Παραλαβών], [Εκδότης], [ΑρΚυκλΣυναλλ], [ΣυνολικήΠοσότητα], [ΕργουGUID], [ΤιμοκατάλογοςGUID], [Πόντοι]) VALUES (@id, @Αριθμός, @ΣυναλλασσόμενοςGUID, @ΗμερομηνίαΔημιουργίας, @ΗμερομηνίαΠαραστατικού, @ΗμερομηνίαΕναρξηςΑποστολής, @ΔιεύθυνσηΠαράδοσηςGUID, @ΔιεύθυνσηΠαράδοσης, @Παρατήρηση, @Παραστατικό, @ΚωδικόςΠαραστατικούGUID, @Εκτυπωμένο, @Κλειδωμένο, @Αριθμημένο, @ΚατηγορίαΦΠΑGUID, @ΤρόποςΠληρωμήςGUID, @ΣκοπόςΔιακίνησης, @ΗμερομηνίαΕξόφλησης, @ΣχετικήΕίσπραξηΠληρωμήΠαρGUID, @ΣεΕκκρεμότητα, @ΠροσΜετασχ, @ΕίναιΑκυρωμένο, @ΑριθμόςΑκυρωτικού, @ΗμερομηνίαΑκυρωτικού, @ΑκυρωτικόΠαραστατικό, @ΑξίαΚίνησηςΕιδών, @ΑξίαΚίνησηςΧρηματ, @ΑΠΧ_GUID, @ΠωλητήςID, @ΩραΑποστολής, @ΑυτοκίνητοID, @ΕιδικόΚείμενο1, @ΕιδικόΚείμενο2, @Αιτιολογία, @ΚαθαρήΑξία, @ΑξίαΦΠΑ, @Κρατήσεις, @Πληρωτέο, @ΚρατήσειςGUID, @Flag1, @ΣΝGuid, @Συναλ1ΑποστολέαςGUID, @Συναλ2ΕντολέαςGUID, @Συναλ3ΠαραλήπτηςGUID, @Συναλ1ΑποστολέαςΧρέωση, @Συναλ2ΕντολέαςΧρέωση, @Συναλ3ΠαραλήπτηςΧρέωση, @Flag2, @Αξία1, @ΑυτοκίνητοΣυναλλGUID, @Σχετικά, @ΑριθμητήςΗμερολογίουGUID, @ΑριθμόςΗμερολογίου, @ΠαραστατικόΗμερολογίου, @ΗμερομηνίαΗμερολογίου, @flag3, @GuidForUpdate, @LastUpdate, @ΣυντΧρεώσηςΣυναλ, @ΣυντΠίστωσηςΣυναλ, @ΣυνδεδεμένοΠαραστGUID, @Συναλ4ΤελικόςΑγοραστήςGUID, @Κείμενο1, @Κείμενο2, @Κείμενο3, @Κείμενο4, @Ημερομηνία1, @Ημερομηνία2, @Ημερομηνία3, @Ημερομηνία4, @Αριθμός1, @Αριθμός2, @Αριθμός3, @Αριθμός4, @ΣυσκευασίαKόλα, @ΣυσκευασίαΕίδος, @ΣυσκευασίαΠεριεχόμενο, @ΣυσκευασίαPicking, @ΑΠΧ_GUID_Από, @ΓΓΠΣΑριθμόςΦοροκάρτας, @ΑκυρωτικόGUID, @Παραλαβών, @Εκδότης, @ΑρΚυκλΣυναλλ, @ΣυνολικήΠοσότητα, @ΕργουGUID, @ΤιμοκατάλογοςGUID, @Πόντοι)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασσόμενοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασσόμενοςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΔημιουργίας", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΔημιουργίας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΠαραστατικού", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΕναρξηςΑποστολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕναρξηςΑποστολής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔιεύθυνσηΠαράδοσηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔιεύθυνσηΠαράδοσηςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔιεύθυνσηΠαράδοσης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔιεύθυνσηΠαράδοσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παρατήρηση", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Παρατήρηση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παραστατικό", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Παραστατικό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςΠαραστατικούGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςΠαραστατικούGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκτυπωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκτυπωμένο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κλειδωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κλειδωμένο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμημένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμημένο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαΦΠΑGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαΦΠΑGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤρόποςΠληρωμήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤρόποςΠληρωμήςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣκοπόςΔιακίνησης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣκοπόςΔιακίνησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΕξόφλησης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕξόφλησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣχετικήΕίσπραξηΠληρωμήΠαρGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣχετικήΕίσπραξηΠληρωμήΠαρGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣεΕκκρεμότητα", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣεΕκκρεμότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠροσΜετασχ", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠροσΜετασχ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίναιΑκυρωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίναιΑκυρωμένο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑριθμόςΑκυρωτικού", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμόςΑκυρωτικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΑκυρωτικού", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΑκυρωτικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑκυρωτικόΠαραστατικό", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑκυρωτικόΠαραστατικό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑξίαΚίνησηςΕιδών", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑξίαΚίνησηςΕιδών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑξίαΚίνησηςΧρηματ", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑξίαΚίνησηςΧρηματ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΠΧ_GUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΠΧ_GUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠωλητήςID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠωλητήςID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΩραΑποστολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΩραΑποστολής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑυτοκίνητοID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑυτοκίνητοID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδικόΚείμενο1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδικόΚείμενο1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδικόΚείμενο2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδικόΚείμενο2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αιτιολογία", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αιτιολογία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚαθαρήΑξία", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚαθαρήΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑξίαΦΠΑ", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑξίαΦΠΑ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κρατήσεις", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κρατήσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πληρωτέο", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πληρωτέο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚρατήσειςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚρατήσειςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Flag1", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flag1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣΝGuid", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣΝGuid", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ1ΑποστολέαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ1ΑποστολέαςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ2ΕντολέαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ2ΕντολέαςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ3ΠαραλήπτηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ3ΠαραλήπτηςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ1ΑποστολέαςΧρέωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ1ΑποστολέαςΧρέωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ2ΕντολέαςΧρέωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ2ΕντολέαςΧρέωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ3ΠαραλήπτηςΧρέωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ3ΠαραλήπτηςΧρέωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Flag2", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flag2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αξία1", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑυτοκίνητοΣυναλλGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑυτοκίνητοΣυναλλGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Σχετικά", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Σχετικά", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑριθμητήςΗμερολογίουGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμητήςΗμερολογίουGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑριθμόςΗμερολογίου", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμόςΗμερολογίου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικόΗμερολογίου", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικόΗμερολογίου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΗμερολογίου", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΗμερολογίου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@flag3", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "flag3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@GuidForUpdate", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GuidForUpdate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυντΧρεώσηςΣυναλ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυντΧρεώσηςΣυναλ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυντΠίστωσηςΣυναλ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυντΠίστωσηςΣυναλ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυνδεδεμένοΠαραστGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυνδεδεμένοΠαραστGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ4ΤελικόςΑγοραστήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ4ΤελικόςΑγοραστήςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία1", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία2", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία3", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία4", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός1", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός2", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός3", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός4", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυσκευασίαKόλα", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυσκευασίαKόλα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυσκευασίαΕίδος", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυσκευασίαΕίδος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυσκευασίαΠεριεχόμενο", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυσκευασίαΠεριεχόμενο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυσκευασίαPicking", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυσκευασίαPicking", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΠΧ_GUID_Από", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΠΧ_GUID_Από", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΓΓΠΣΑριθμόςΦοροκάρτας", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΓΓΠΣΑριθμόςΦοροκάρτας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑκυρωτικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑκυρωτικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παραλαβών", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Παραλαβών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκδότης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκδότης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑρΚυκλΣυναλλ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑρΚυκλΣυναλλ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυνολικήΠοσότητα", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυνολικήΠοσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕργουGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕργουGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμοκατάλογοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤιμοκατάλογοςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πόντοι", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πόντοι", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Παραστατικά] SET [id] = @id, [Αριθμός] = @Αριθμός, [ΣυναλλασσόμενοςGUID] = @ΣυναλλασσόμενοςGUID, [ΗμερομηνίαΔημιουργίας] = @ΗμερομηνίαΔημιουργίας, [ΗμερομηνίαΠαραστατικού] = @ΗμερομηνίαΠαραστατικού, [ΗμερομηνίαΕναρξηςΑποστολής] = @ΗμερομηνίαΕναρξηςΑποστολής, [ΔιεύθυνσηΠαράδοσηςGUID] = @ΔιεύθυνσηΠαράδοσηςGUID, [ΔιεύθυνσηΠαράδοσης] = @ΔιεύθυνσηΠαράδοσης, [Παρατήρηση] = @Παρατήρηση, [Παραστατικό] = @Παραστατικό, [ΚωδικόςΠαραστατικούGUID] = @ΚωδικόςΠαραστατικούGUID, [Εκτυπωμένο] = @Εκτυπωμένο, [Κλειδωμένο] = @Κλειδωμένο, [Αριθμημένο] = @Αριθμημένο, [ΚατηγορίαΦΠΑGUID] = @ΚατηγορίαΦΠΑGUID, [ΤρόποςΠληρωμήςGUID] = @ΤρόποςΠληρωμήςGUID, [ΣκοπόςΔιακίνησης] = @ΣκοπόςΔιακίνησης, [ΗμερομηνίαΕξόφλησης] = @ΗμερομηνίαΕξόφλησης, [ΣχετικήΕίσπραξηΠληρωμήΠαρGUID] = @ΣχετικήΕίσπραξηΠληρωμήΠαρGUID, [ΣεΕκκρεμότητα] = @ΣεΕκκρεμότητα, [ΠροσΜετασχ] = @ΠροσΜετασχ, [ΕίναιΑκυρωμένο] = @ΕίναιΑκυρωμένο, [ΑριθμόςΑκυρωτικού] = @ΑριθμόςΑκυρωτικού, [ΗμερομηνίαΑκυρωτικού] = @ΗμερομηνίαΑκυρωτικού, [ΑκυρωτικόΠαραστατικό] = @ΑκυρωτικόΠαραστατικό, [ΑξίαΚίνησηςΕιδών] = @ΑξίαΚίνησηςΕιδών, [ΑξίαΚίνησηςΧρηματ] = @ΑξίαΚίνησηςΧρηματ, [ΑΠΧ_GUID] = @ΑΠΧ_GUID, [ΠωλητήςID] = @ΠωλητήςID, [ΩραΑποστολής] = @ΩραΑποστολής, [ΑυτοκίνητοID] = @ΑυτοκίνητοID, [ΕιδικόΚείμενο1] = @ΕιδικόΚείμενο1, [ΕιδικόΚείμενο2] = @ΕιδικόΚείμενο2, [Αιτιολογία] = @Αιτιολογία, [ΚαθαρήΑξία] = @ΚαθαρήΑξία, [ΑξίαΦΠΑ] = @ΑξίαΦΠΑ, [Κρατήσεις] = @Κρατήσεις, [Πληρωτέο] = @Πληρωτέο, [ΚρατήσειςGUID] = @ΚρατήσειςGUID, [Flag1] = @Flag1, [ΣΝGuid] = @ΣΝGuid, [Συναλ1ΑποστολέαςGUID] = @Συναλ1ΑποστολέαςGUID, [Συναλ2ΕντολέαςGUID] = @Συναλ2ΕντολέαςGUID, [Συναλ3ΠαραλήπτηςGUID] = @Συναλ3ΠαραλήπτηςGUID, [Συναλ1ΑποστολέαςΧρέωση] = @Συναλ1ΑποστολέαςΧρέωση, [Συναλ2ΕντολέαςΧρέωση] = @Συναλ2ΕντολέαςΧρέωση, [Συναλ3ΠαραλήπτηςΧρέωση] = @Συναλ3ΠαραλήπτηςΧρέωση, [Flag2] = @Flag2, [Αξία1] = @Αξία1, [ΑυτοκίνητοΣυναλλGUID] = @ΑυτοκίνητοΣυναλλGUID, [Σχετικά] = @Σχετικά, [ΑριθμητήςΗμερολογίουGUID] = @ΑριθμητήςΗμερολογίουGUID, [ΑριθμόςΗμερολογίου] = @ΑριθμόςΗμερολογίου, [ΠαραστατικόΗμερολογίου] = @ΠαραστατικόΗμερολογίου, [ΗμερομηνίαΗμερολογίου] = @ΗμερομηνίαΗμερολογίου, [flag3] = @flag3, [GuidForUpdate] = @GuidForUpdate, [LastUpdate] = @LastUpdate, [ΣυντΧρεώσηςΣυναλ] = @ΣυντΧρεώσηςΣυναλ, [ΣυντΠίστωσηςΣυναλ] = @ΣυντΠίστωσηςΣυναλ, [ΣυνδεδεμένοΠαραστGUID] = @ΣυνδεδεμένοΠαραστGUID, [Συναλ4ΤελικόςΑγοραστήςGUID] = @Συναλ4ΤελικόςΑγοραστήςGUID, [Κείμενο1] = @Κείμενο1, [Κείμενο2] = @Κείμενο2, [Κείμενο3] = @Κείμενο3, [Κείμενο4] = @Κείμενο4, [Ημερομηνία1] = @Ημερομηνία1, [Ημερομηνία2] = @Ημερομηνία2, [Ημερομηνία3] = @Ημερομηνία3, [Ημερομηνία4] = @Ημερομηνία4, [Αριθμός1] = @Αριθμός1, [Αριθμός2] = @Αριθμός2, [Αριθμός3] = @Αριθμός3, [Αριθμός4] = @Αριθμός4, [ΣυσκευασίαKόλα] = @ΣυσκευασίαKόλα, [ΣυσκευασίαΕίδος] = @ΣυσκευασίαΕίδος, [ΣυσκευασίαΠεριεχόμενο] = @ΣυσκευασίαΠεριεχόμενο, [ΣυσκευασίαPicking] = @ΣυσκευασίαPicking, [ΑΠΧ_GUID_Από] = @ΑΠΧ_GUID_Από, [ΓΓΠΣΑριθμόςΦοροκάρτας] = @ΓΓΠΣΑριθμόςΦοροκάρτας, [ΑκυρωτικόGUID] = @ΑκυρωτικόGUID, [Παραλαβών] = @Παραλαβών, [Εκδότης] = @Εκδότης, [ΑρΚυκλΣυναλλ] = @ΑρΚυκλΣυναλλ, [ΣυνολικήΠοσότητα] = @ΣυνολικήΠοσότητα, [ΕργουGUID] = @ΕργουGUID, [ΤιμοκατάλογοςGUID] = @ΤιμοκατάλογοςGUID, [Πόντοι] = @Πόντοι WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασσόμενοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασσόμενοςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΔημιουργίας", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΔημιουργίας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΠαραστατικού", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΠαραστατικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΕναρξηςΑποστολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕναρξηςΑποστολής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔιεύθυνσηΠαράδοσηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔιεύθυνσηΠαράδοσηςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔιεύθυνσηΠαράδοσης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔιεύθυνσηΠαράδοσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παρατήρηση", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Παρατήρηση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παραστατικό", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Παραστατικό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςΠαραστατικούGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςΠαραστατικούGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκτυπωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκτυπωμένο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κλειδωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κλειδωμένο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμημένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμημένο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαΦΠΑGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαΦΠΑGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤρόποςΠληρωμήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤρόποςΠληρωμήςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣκοπόςΔιακίνησης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣκοπόςΔιακίνησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΕξόφλησης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕξόφλησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣχετικήΕίσπραξηΠληρωμήΠαρGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣχετικήΕίσπραξηΠληρωμήΠαρGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣεΕκκρεμότητα", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣεΕκκρεμότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠροσΜετασχ", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠροσΜετασχ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίναιΑκυρωμένο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίναιΑκυρωμένο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑριθμόςΑκυρωτικού", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμόςΑκυρωτικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΑκυρωτικού", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΑκυρωτικού", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑκυρωτικόΠαραστατικό", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑκυρωτικόΠαραστατικό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑξίαΚίνησηςΕιδών", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑξίαΚίνησηςΕιδών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑξίαΚίνησηςΧρηματ", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑξίαΚίνησηςΧρηματ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΠΧ_GUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΠΧ_GUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠωλητήςID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠωλητήςID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΩραΑποστολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΩραΑποστολής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑυτοκίνητοID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑυτοκίνητοID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδικόΚείμενο1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδικόΚείμενο1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδικόΚείμενο2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδικόΚείμενο2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αιτιολογία", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αιτιολογία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚαθαρήΑξία", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚαθαρήΑξία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑξίαΦΠΑ", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑξίαΦΠΑ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κρατήσεις", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κρατήσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πληρωτέο", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πληρωτέο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚρατήσειςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚρατήσειςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Flag1", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flag1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣΝGuid", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣΝGuid", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ1ΑποστολέαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ1ΑποστολέαςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ2ΕντολέαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ2ΕντολέαςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ3ΠαραλήπτηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ3ΠαραλήπτηςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ1ΑποστολέαςΧρέωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ1ΑποστολέαςΧρέωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ2ΕντολέαςΧρέωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ2ΕντολέαςΧρέωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ3ΠαραλήπτηςΧρέωση", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ3ΠαραλήπτηςΧρέωση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Flag2", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flag2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αξία1", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αξία1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑυτοκίνητοΣυναλλGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑυτοκίνητοΣυναλλGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Σχετικά", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Σχετικά", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑριθμητήςΗμερολογίουGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμητήςΗμερολογίουGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑριθμόςΗμερολογίου", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑριθμόςΗμερολογίου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαραστατικόΗμερολογίου", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικόΗμερολογίου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΗμερολογίου", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΗμερολογίου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@flag3", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "flag3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@GuidForUpdate", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GuidForUpdate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυντΧρεώσηςΣυναλ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυντΧρεώσηςΣυναλ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυντΠίστωσηςΣυναλ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυντΠίστωσηςΣυναλ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυνδεδεμένοΠαραστGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυνδεδεμένοΠαραστGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συναλ4ΤελικόςΑγοραστήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συναλ4ΤελικόςΑγοραστήςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία1", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία2", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία3", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία4", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός1", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός2", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός3", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός4", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Αριθμός4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυσκευασίαKόλα", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυσκευασίαKόλα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυσκευασίαΕίδος", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυσκευασίαΕίδος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυσκευασίαΠεριεχόμενο", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυσκευασίαΠεριεχόμενο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυσκευασίαPicking", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυσκευασίαPicking", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΠΧ_GUID_Από", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΠΧ_GUID_Από", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΓΓΠΣΑριθμόςΦοροκάρτας", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΓΓΠΣΑριθμόςΦοροκάρτας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑκυρωτικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑκυρωτικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Παραλαβών", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Παραλαβών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εκδότης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εκδότης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑρΚυκλΣυναλλ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑρΚυκλΣυναλλ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυνολικήΠοσότητα", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυνολικήΠοσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕργουGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕργουGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμοκατάλογοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤιμοκατάλογοςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πόντοι", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πόντοι", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [Αριθμός], [ΣυναλλασσόμενοςGUID], [ΗμερομηνίαΔημιουργίας], [ΗμερομηνίαΠαραστατικού], [ΗμερομηνίαΕναρξηςΑποστολής], [ΔιεύθυνσηΠαράδοσηςGUID], [ΔιεύθυνσηΠαράδοσης], [Παρατήρηση], [Παραστατικό], [ΚωδικόςΠαραστατικούGUID], [Εκτυπωμένο], [Κλειδωμένο], [Αριθμημένο], [ΚατηγορίαΦΠΑGUID], [ΤρόποςΠληρωμήςGUID], [ΣκοπόςΔιακίνησης], [ΗμερομηνίαΕξόφλησης], [ΣχετικήΕίσπραξηΠληρωμήΠαρGUID], [ΣεΕκκρεμότητα], [ΠροσΜετασχ], [ΕίναιΑκυρωμένο], [ΑριθμόςΑκυρωτικού], [ΗμερομηνίαΑκυρωτικού], [ΑκυρωτικόΠαραστατικό], [ΑξίαΚίνησηςΕιδών], [ΑξίαΚίνησηςΧρηματ], [ΑΠΧ_GUID], [ΠωλητήςID], [ΩραΑποστολής], [ΑυτοκίνητοID], [ΕιδικόΚείμενο1], [ΕιδικόΚείμενο2], [Αιτιολογία], [ΚαθαρήΑξία], [ΑξίαΦΠΑ], [Κρατήσεις], [Πληρωτέο], [ΚρατήσειςGUID], [Flag1], [ΣΝGuid], [Συναλ1ΑποστολέαςGUID], [Συναλ2ΕντολέαςGUID], [Συναλ3ΠαραλήπτηςGUID], [Συναλ1ΑποστολέαςΧρέωση], [Συναλ2ΕντολέαςΧρέωση], [Συναλ3ΠαραλήπτηςΧρέωση], [Flag2], [Αξία1], [ΑυτοκίνητοΣυναλλGUID], [Σχετικά], [ΑριθμητήςΗμερολογίουGUID], [ΑριθμόςΗμερολογίου], [ΠαραστατικόΗμερολογίου], [ΗμερομηνίαΗμερολογίου], [flag3], [GuidForUpdate], [LastUpdate], [ΣυντΧρεώσηςΣυναλ], [ΣυντΠίστωσηςΣυναλ], [ΣυνδεδεμένοΠαραστGUID], [Συναλ4ΤελικόςΑγοραστήςGUID], [Κείμενο1], [Κείμενο2], [Κείμενο3], [Κείμενο4], [Ημερομηνία1], [Ημερομηνία2], [Ημερομηνία3], [Ημερομηνία4], [Αριθμός1], [Αριθμός2], [Αριθμός3], [Αριθμός4], [ΣυσκευασίαKόλα], [ΣυσκευασίαΕίδος], [ΣυσκευασίαΠεριεχόμενο], [ΣυσκευασίαPicking], [ΑΠΧ_GUID_Από], [ΓΓΠΣΑριθμόςΦοροκάρτας], [AA], [ΑκυρωτικόGUID], [Παραλαβών], [Εκδότης], [ΑρΚυκλΣυναλλ], [ΣυνολικήΠοσότητα], [ΕργουGUID], [ΤιμοκατάλογοςGUID], [Πόντοι] FROM [Παραστατικά]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT [id], [Αριθμός], [ΣυναλλασσόμενοςGUID], [ΗμερομηνίαΔημιουργίας], [ΗμερομηνίαΠαραστατικού], [ΗμερομηνίαΕναρξηςΑποστολής], [ΔιεύθυνσηΠαράδοσηςGUID], [ΔιεύθυνσηΠαράδοσης], [Παρατήρηση], [Παραστατικό], [ΚωδικόςΠαραστατικούGUID], [Εκτυπωμένο], [Κλειδωμένο], [Αριθμημένο], [ΚατηγορίαΦΠΑGUID], [ΤρόποςΠληρωμήςGUID], [ΣκοπόςΔιακίνησης], [ΗμερομηνίαΕξόφλησης], [ΣχετικήΕίσπραξηΠληρωμήΠαρGUID], [ΣεΕκκρεμότητα], [ΠροσΜετασχ], [ΕίναιΑκυρωμένο], [ΑριθμόςΑκυρωτικού], [ΗμερομηνίαΑκυρωτικού], [ΑκυρωτικόΠαραστατικό], [ΑξίαΚίνησηςΕιδών], [ΑξίαΚίνησηςΧρηματ], [ΑΠΧ_GUID], [ΠωλητήςID], [ΩραΑποστολής], [ΑυτοκίνητοID], [ΕιδικόΚείμενο1], [ΕιδικόΚείμενο2], [Αιτιολογία], [ΚαθαρήΑξία], [ΑξίαΦΠΑ], [Κρατήσεις], [Πληρωτέο], [ΚρατήσειςGUID], [Flag1], [ΣΝGuid], [Συναλ1ΑποστολέαςGUID], [Συναλ2ΕντολέαςGUID], [Συναλ3ΠαραλήπτηςGUID], [Συναλ1ΑποστολέαςΧρέωση], [Συναλ2ΕντολέαςΧρέωση], [Συναλ3ΠαραλήπτηςΧρέωση], [Flag2], [Αξία1], [ΑυτοκίνητοΣυναλλGUID], [Σχετικά], [ΑριθμητήςΗμερολογίουGUID], [ΑριθμόςΗμερολογίου], [ΠαραστατικόΗμερολογίου], [ΗμερομηνίαΗμερολογίου], [flag3], [GuidForUpdate], [LastUpdate], [ΣυντΧρεώσηςΣυναλ], [ΣυντΠίστωσηςΣυναλ], [ΣυνδεδεμένοΠαραστGUID], [Συναλ4ΤελικόςΑγοραστήςGUID], [Κείμενο1], [Κείμενο2], [Κείμενο3], [Κείμενο4], [Ημερομηνία1], [Ημερομηνία2], [Ημερομηνία3], [Ημερομηνία4], [Αριθμός1], [Αριθμός2], [Αριθμός3], [Αριθμός4], [ΣυσκευασίαKόλα], [ΣυσκευασίαΕίδος], [ΣυσκευασίαΠεριεχόμενο], [ΣυσκευασίαPicking], [ΑΠΧ_GUID_Από], [ΓΓΠΣΑριθμόςΦοροκάρτας], [AA], [ΑκυρωτικόGUID], [Παραλαβών], [Εκδότης], [ΑρΚυκλΣυναλλ], [ΣυνολικήΠοσότητα], [ΕργουGUID], [ΤιμοκατάλογοςGUID], [Πόντοι] FROM [Παραστατικά] WHERE ([id] = @id)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.ΠαραστατικάDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSet.ΠαραστατικάDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSet.ΠαραστατικάDataTable = New evteno2DataSet.ΠαραστατικάDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function FillBy_id(ByVal dataTable As evteno2DataSet.ΠαραστατικάDataTable, ByVal id As Global.System.Guid) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(id,Global.System.Guid)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetDataBy_id(ByVal id As Global.System.Guid) As evteno2DataSet.ΠαραστατικάDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(id,Global.System.Guid)
            Dim dataTable As evteno2DataSet.ΠαραστατικάDataTable = New evteno2DataSet.ΠαραστατικάDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSet.ΠαραστατικάDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "Παραστατικά")
        End Function

        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ΧρήματαΛογαριασμοίTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter

        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Private _transaction As Global.System.Data.SqlClient.SqlTransaction

        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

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

        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = Global.QuameFen.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΧρήματαΛογαριασμοί"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            tableMapping.ColumnMappings.Add("Ανενεργός", "Ανενεργός")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΧρήματαΛογαριασμοί] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΧρήματαΛογαριασμοί] ([id], [Περιγραφή], [Ανενεργός]) VALUES (@id, @Περιγραφή, @Ανενεργός)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ανενεργός", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ανενεργός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΧρήματαΛογαριασμοί] SET [id] = @id, [Περιγραφή] = @Περιγραφή, [Ανενεργός] = @Ανενεργός WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ανενεργός", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ανενεργός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [Περιγραφή], [Ανενεργός] FROM [ΧρήματαΛογαριασμοί] ORDER BY [Περιγραφή]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.ΧρήματαΛογαριασμοίDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSet.ΧρήματαΛογαριασμοίDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSet.ΧρήματαΛογαριασμοίDataTable = New evteno2DataSet.ΧρήματαΛογαριασμοίDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSet.ΧρήματαΛογαριασμοίDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΧρήματαΛογαριασμοί")
        End Function

        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ΧρήματαΚαταστάσειςTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter

        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Private _transaction As Global.System.Data.SqlClient.SqlTransaction

        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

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

        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = Global.QuameFen.My.MySettings.Default.evteno2ConnectionString
        End Sub

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ΧρήματαΚαταστάσεις"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ΧρήματαΚαταστάσεις] WHERE ([id] = @Original_id)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ΧρήματαΚαταστάσεις] ([id], [Περιγραφή]) VALUES (@id, @Περιγραφή)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ΧρήματαΚαταστάσεις] SET [id] = @id, [Περιγραφή] = @Περιγραφή WHERE ([id] = @Original_id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [id], [Περιγραφή] FROM [ΧρήματαΚαταστάσεις] ORDER BY [Περιγραφή]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.ΧρήματαΚαταστάσειςDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetData() As evteno2DataSet.ΧρήματαΚαταστάσειςDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSet.ΧρήματαΚαταστάσειςDataTable = New evteno2DataSet.ΧρήματαΚαταστάσειςDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSet.ΧρήματαΚαταστάσειςDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "ΧρήματαΚαταστάσεις")
        End Function

        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class

    '''<summary>
    '''TableAdapterManager is used to coordinate TableAdapters in the dataset to enable Hierarchical Update scenarios
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        Private _updateOrder As UpdateOrderOption

        Private _backupDataSetBeforeUpdate As Boolean

        Private _connection As Global.System.Data.IDbConnection

        Private _AppParamsTableAdapter As AppParamsTableAdapter

        Private _ΠαραστατικάTableAdapter As ΠαραστατικάTableAdapter

        Private _ΧρήματαΕίδηTableAdapter As ΧρήματαΕίδηTableAdapter

        Private _ΧρήματαΚαταστάσειςTableAdapter As ΧρήματαΚαταστάσειςTableAdapter

        Private _ΧρήματαTableAdapter As ΧρήματαTableAdapter

        Private _ΧρήματαΛογαριασμοίTableAdapter As ΧρήματαΛογαριασμοίTableAdapter

        Private _ΧρήματαΚινήσειςTableAdapter As ΧρήματαΚινήσειςTableAdapter

        Public Property UpdateOrder() As UpdateOrderOption
            Get
                Return Me._updateOrder
            End Get
            Set
                Me._updateOrder = value
            End Set
        End Property

        Public Property AppParamsTableAdapter() As AppParamsTableAdapter
            Get
                Return Me._AppParamsTableAdapter
            End Get
            Set
                Me._AppParamsTableAdapter = value
            End Set
        End Property

        Public Property ΠαραστατικάTableAdapter() As ΠαραστατικάTableAdapter
            Get
                Return Me._ΠαραστατικάTableAdapter
            End Get
            Set
                Me._ΠαραστατικάTableAdapter = value
            End Set
        End Property

        Public Property ΧρήματαΕίδηTableAdapter() As ΧρήματαΕίδηTableAdapter
            Get
                Return Me._ΧρήματαΕίδηTableAdapter
            End Get
            Set
                Me._ΧρήματαΕίδηTableAdapter = value
            End Set
        End Property

        Public Property ΧρήματαΚαταστάσειςTableAdapter() As ΧρήματαΚαταστάσειςTableAdapter
            Get
                Return Me._ΧρήματαΚαταστάσειςTableAdapter
            End Get
            Set
                Me._ΧρήματαΚαταστάσειςTableAdapter = value
            End Set
        End Property

        Public Property ΧρήματαTableAdapter() As ΧρήματαTableAdapter
            Get
                Return Me._ΧρήματαTableAdapter
            End Get
            Set
                Me._ΧρήματαTableAdapter = value
            End Set
        End Property

        Public Property ΧρήματαΛογαριασμοίTableAdapter() As ΧρήματαΛογαριασμοίTableAdapter
            Get
                Return Me._ΧρήματαΛογαριασμοίTableAdapter
            End Get
            Set
                Me._ΧρήματαΛογαριασμοίTableAdapter = value
            End Set
        End Property

        Public Property ΧρήματαΚινήσειςTableAdapter() As ΧρήματαΚινήσειςTableAdapter
            Get
                Return Me._ΧρήματαΚινήσειςTableAdapter
            End Get
            Set
                Me._ΧρήματαΚινήσειςTableAdapter = value
            End Set
        End Property

        Public Property BackupDataSetBeforeUpdate() As Boolean
            Get
                Return Me._backupDataSetBeforeUpdate
            End Get
            Set
                Me._backupDataSetBeforeUpdate = value
            End Set
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public Property Connection() As Global.System.Data.IDbConnection
            Get
                If (Not (Me._connection) Is Nothing) Then
                    Return Me._connection
                End If
                If ((Not (Me._AppParamsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._AppParamsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._AppParamsTableAdapter.Connection
                End If
                If ((Not (Me._ΠαραστατικάTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΠαραστατικάTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΠαραστατικάTableAdapter.Connection
                End If
                If ((Not (Me._ΧρήματαΕίδηTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΧρήματαΕίδηTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΧρήματαΕίδηTableAdapter.Connection
                End If
                If ((Not (Me._ΧρήματαΚαταστάσειςTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΧρήματαΚαταστάσειςTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΧρήματαΚαταστάσειςTableAdapter.Connection
                End If
                If ((Not (Me._ΧρήματαTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΧρήματαTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΧρήματαTableAdapter.Connection
                End If
                If ((Not (Me._ΧρήματαΛογαριασμοίTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΧρήματαΛογαριασμοίTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΧρήματαΛογαριασμοίTableAdapter.Connection
                End If
                If ((Not (Me._ΧρήματαΚινήσειςTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ΧρήματαΚινήσειςTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ΧρήματαΚινήσειςTableAdapter.Connection
                End If
                Return Nothing
            End Get
            Set
                Me._connection = value
            End Set
        End Property

        '''<summary>
        '''Saves the changes of every table that has an adapter, in one transaction: new and changed rows
        '''first and deleted rows last (or as UpdateOrder says), in the order of the tables here.
        '''</summary>
        Public Overridable Function UpdateAll(ByVal dataSet As evteno2DataSet) As Integer
            If (dataSet Is Nothing) Then
                Throw New Global.System.ArgumentNullException("dataSet")
            End If
            If (dataSet.HasChanges = false) Then
                Return 0
            End If
            Dim workConnection As Global.System.Data.SqlClient.SqlConnection = CType(Me.Connection, Global.System.Data.SqlClient.SqlConnection)
            If (workConnection Is Nothing) Then
                Throw New Global.System.ApplicationException("TableAdapterManager contains no connection information. Set each TableAdapterManager TableAdapter property to a valid TableAdapter instance.")
            End If
            Dim workConnOpened As Boolean = false
            If ((workConnection.State And Global.System.Data.ConnectionState.Closed)  _
                        = Global.System.Data.ConnectionState.Closed) Then
                workConnection.Open
                workConnOpened = true
            End If
            Dim workTransaction As Global.System.Data.SqlClient.SqlTransaction = workConnection.BeginTransaction
            Dim backupDataSet As Global.System.Data.DataSet = Nothing
            If Me.BackupDataSetBeforeUpdate Then
                backupDataSet = New Global.System.Data.DataSet()
                backupDataSet.Merge(dataSet)
            End If
            Dim adapters As New Global.System.Collections.Generic.List(Of Global.System.Tuple(Of Global.System.Data.DataTable, Global.System.Data.SqlClient.SqlDataAdapter))
            Dim revert As New Global.System.Collections.Generic.List(Of Global.System.Action)
            Dim result As Integer = 0
            Try
                If (Not (Me._AppParamsTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._AppParamsTableAdapter.Connection
                    Dim adapter As AppParamsTableAdapter = Me._AppParamsTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._AppParamsTableAdapter.Connection = workConnection
                    Me._AppParamsTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.AppParams, Global.System.Data.DataTable), Me._AppParamsTableAdapter.Adapter))
                End If
                If (Not (Me._ΠαραστατικάTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΠαραστατικάTableAdapter.Connection
                    Dim adapter As ΠαραστατικάTableAdapter = Me._ΠαραστατικάTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΠαραστατικάTableAdapter.Connection = workConnection
                    Me._ΠαραστατικάTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.Παραστατικά, Global.System.Data.DataTable), Me._ΠαραστατικάTableAdapter.Adapter))
                End If
                If (Not (Me._ΧρήματαΕίδηTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΧρήματαΕίδηTableAdapter.Connection
                    Dim adapter As ΧρήματαΕίδηTableAdapter = Me._ΧρήματαΕίδηTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΧρήματαΕίδηTableAdapter.Connection = workConnection
                    Me._ΧρήματαΕίδηTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΧρήματαΕίδη, Global.System.Data.DataTable), Me._ΧρήματαΕίδηTableAdapter.Adapter))
                End If
                If (Not (Me._ΧρήματαΚαταστάσειςTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΧρήματαΚαταστάσειςTableAdapter.Connection
                    Dim adapter As ΧρήματαΚαταστάσειςTableAdapter = Me._ΧρήματαΚαταστάσειςTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΧρήματαΚαταστάσειςTableAdapter.Connection = workConnection
                    Me._ΧρήματαΚαταστάσειςTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΧρήματαΚαταστάσεις, Global.System.Data.DataTable), Me._ΧρήματαΚαταστάσειςTableAdapter.Adapter))
                End If
                If (Not (Me._ΧρήματαTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΧρήματαTableAdapter.Connection
                    Dim adapter As ΧρήματαTableAdapter = Me._ΧρήματαTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΧρήματαTableAdapter.Connection = workConnection
                    Me._ΧρήματαTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.Χρήματα, Global.System.Data.DataTable), Me._ΧρήματαTableAdapter.Adapter))
                End If
                If (Not (Me._ΧρήματαΛογαριασμοίTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΧρήματαΛογαριασμοίTableAdapter.Connection
                    Dim adapter As ΧρήματαΛογαριασμοίTableAdapter = Me._ΧρήματαΛογαριασμοίTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΧρήματαΛογαριασμοίTableAdapter.Connection = workConnection
                    Me._ΧρήματαΛογαριασμοίTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΧρήματαΛογαριασμοί, Global.System.Data.DataTable), Me._ΧρήματαΛογαριασμοίTableAdapter.Adapter))
                End If
                If (Not (Me._ΧρήματαΚινήσειςTableAdapter) Is Nothing) Then
                    Dim connection As Global.System.Data.SqlClient.SqlConnection = Me._ΧρήματαΚινήσειςTableAdapter.Connection
                    Dim adapter As ΧρήματαΚινήσειςTableAdapter = Me._ΧρήματαΚινήσειςTableAdapter
                    revert.Add(Sub()
                                   adapter.Transaction = Nothing
                                   adapter.Connection = connection
                               End Sub)
                    Me._ΧρήματαΚινήσειςTableAdapter.Connection = workConnection
                    Me._ΧρήματαΚινήσειςTableAdapter.Transaction = workTransaction
                    adapters.Add(Global.System.Tuple.Create(CType(dataSet.ΧρήματαΚινήσεις, Global.System.Data.DataTable), Me._ΧρήματαΚινήσειςTableAdapter.Adapter))
                End If
                Dim deletedLast As Boolean = (Me.UpdateOrder = UpdateOrderOption.InsertUpdateDelete)
                For Each a In adapters
                    Dim rows() As Global.System.Data.DataRow = a.Item1.Select(Nothing, Nothing, If(deletedLast, Global.System.Data.DataViewRowState.Added Or Global.System.Data.DataViewRowState.ModifiedCurrent, Global.System.Data.DataViewRowState.ModifiedCurrent))
                    If (rows.Length > 0) Then result = (result + a.Item2.Update(rows))
                Next
                If Not deletedLast Then
                    For Each a In adapters
                        Dim rows() As Global.System.Data.DataRow = a.Item1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                        If (rows.Length > 0) Then result = (result + a.Item2.Update(rows))
                    Next
                End If
                For i As Integer = adapters.Count - 1 To 0 Step -1
                    Dim rows() As Global.System.Data.DataRow = adapters(i).Item1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                    If (rows.Length > 0) Then result = (result + adapters(i).Item2.Update(rows))
                Next
                workTransaction.Commit
                Return result
            Catch ex As Global.System.Exception
                workTransaction.Rollback
                If Me.BackupDataSetBeforeUpdate Then
                    dataSet.Clear
                    dataSet.Merge(backupDataSet)
                End If
                Throw ex
            Finally
                For Each r In revert
                    r()
                Next
                If workConnOpened Then
                    workConnection.Close
                End If
            End Try
        End Function

        '''<summary>
        '''Update Order Option
        '''</summary>
        Public Enum UpdateOrderOption

            InsertUpdateDelete = 0

            UpdateInsertDelete = 1
        End Enum
    End Class

End Namespace
