Partial Public Class evteno2DataSetΠαραστ

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Public Delegate Sub ΠαραστατικάRowChangeEventHandler(ByVal sender As Object, ByVal e As ΠαραστατικάRowChangeEvent)

    Public Delegate Sub ΚινήσειςΕιδώνRowChangeEventHandler(ByVal sender As Object, ByVal e As ΚινήσειςΕιδώνRowChangeEvent)

    Public Delegate Sub ΠαραστατικάΠαράμετροιRowChangeEventHandler(ByVal sender As Object, ByVal e As ΠαραστατικάΠαράμετροιRowChangeEvent)

    Public Delegate Sub ΣυναλΚατΦΠΑRowChangeEventHandler(ByVal sender As Object, ByVal e As ΣυναλΚατΦΠΑRowChangeEvent)

    Public Delegate Sub ΤρόποιΠληρωμήςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΤρόποιΠληρωμήςRowChangeEvent)

    Public Delegate Sub AppParamsRowChangeEventHandler(ByVal sender As Object, ByVal e As AppParamsRowChangeEvent)

    Public Delegate Sub ΣυναλλασσόμενοιRowChangeEventHandler(ByVal sender As Object, ByVal e As ΣυναλλασσόμενοιRowChangeEvent)

    Public Delegate Sub ΕίδηΑποθήκεςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηΑποθήκεςRowChangeEvent)

    Public Delegate Sub ΑυτοκίνηταRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑυτοκίνηταRowChangeEvent)

    Public Delegate Sub ΣυναλλΕίδηΤιμοκΕπικRowChangeEventHandler(ByVal sender As Object, ByVal e As ΣυναλλΕίδηΤιμοκΕπικRowChangeEvent)

    Public Delegate Sub ΠωλητέςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΠωλητέςRowChangeEvent)

    Public Delegate Sub ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEventHandler(ByVal sender As Object, ByVal e As ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEvent)
    Partial Public Class ΠαραστατικάDataTable

        Private columnid As Global.System.Data.DataColumn

        Private columnΑριθμός As Global.System.Data.DataColumn

        Private columnΣυναλλασσόμενοςGUID As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΔημιουργίας As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΠαραστατικού As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΕναρξηςΑποστολής As Global.System.Data.DataColumn

        Private columnΔιεύθυνσηΠαράδοσηςGUID As Global.System.Data.DataColumn

        Private columnΔιεύθυνσηΠαράδοσης As Global.System.Data.DataColumn

        Private columnΠαρατήρηση As Global.System.Data.DataColumn

        Private columnΠαραστατικό As Global.System.Data.DataColumn

        Private columnΚωδικόςΠαραστατικούGUID As Global.System.Data.DataColumn

        Private columnΕκτυπωμένο As Global.System.Data.DataColumn

        Private columnΚλειδωμένο As Global.System.Data.DataColumn

        Private columnΑριθμημένο As Global.System.Data.DataColumn

        Private columnΚατηγορίαΦΠΑGUID As Global.System.Data.DataColumn

        Private columnΤρόποςΠληρωμήςGUID As Global.System.Data.DataColumn

        Private columnΣκοπόςΔιακίνησης As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΕξόφλησης As Global.System.Data.DataColumn

        Private columnΣχετικήΕίσπραξηΠληρωμήΠαρGUID As Global.System.Data.DataColumn

        Private columnΣεΕκκρεμότητα As Global.System.Data.DataColumn

        Private columnΠροσΜετασχ As Global.System.Data.DataColumn

        Private columnΕίναιΑκυρωμένο As Global.System.Data.DataColumn

        Private columnΑριθμόςΑκυρωτικού As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΑκυρωτικού As Global.System.Data.DataColumn

        Private columnΑκυρωτικόΠαραστατικό As Global.System.Data.DataColumn

        Private columnΑξίαΚίνησηςΕιδών As Global.System.Data.DataColumn

        Private columnΑξίαΚίνησηςΧρηματ As Global.System.Data.DataColumn

        Private columnΑΠΧ_GUID As Global.System.Data.DataColumn

        Private columnΠωλητήςID As Global.System.Data.DataColumn

        Private columnΩραΑποστολής As Global.System.Data.DataColumn

        Private columnΑυτοκίνητοID As Global.System.Data.DataColumn

        Private columnΕιδικόΚείμενο1 As Global.System.Data.DataColumn

        Private columnΕιδικόΚείμενο2 As Global.System.Data.DataColumn

        Private columnΑιτιολογία As Global.System.Data.DataColumn

        Private columnΚαθαρήΑξία As Global.System.Data.DataColumn

        Private columnΑξίαΦΠΑ As Global.System.Data.DataColumn

        Private columnΚρατήσεις As Global.System.Data.DataColumn

        Private columnΠληρωτέο As Global.System.Data.DataColumn

        Private columnΚρατήσειςGUID As Global.System.Data.DataColumn

        Private columnFlag1 As Global.System.Data.DataColumn

        Private columnΣΝGuid As Global.System.Data.DataColumn

        Private columnΣυναλ1ΑποστολέαςGUID As Global.System.Data.DataColumn

        Private columnΣυναλ2ΕντολέαςGUID As Global.System.Data.DataColumn

        Private columnΣυναλ3ΠαραλήπτηςGUID As Global.System.Data.DataColumn

        Private columnΣυναλ1ΑποστολέαςΧρέωση As Global.System.Data.DataColumn

        Private columnΣυναλ2ΕντολέαςΧρέωση As Global.System.Data.DataColumn

        Private columnΣυναλ3ΠαραλήπτηςΧρέωση As Global.System.Data.DataColumn

        Private columnFlag2 As Global.System.Data.DataColumn

        Private columnΑξία1 As Global.System.Data.DataColumn

        Private columnΑυτοκίνητοΣυναλλGUID As Global.System.Data.DataColumn

        Private columnΣχετικά As Global.System.Data.DataColumn

        Private columnΑριθμητήςΗμερολογίουGUID As Global.System.Data.DataColumn

        Private columnΑριθμόςΗμερολογίου As Global.System.Data.DataColumn

        Private columnΠαραστατικόΗμερολογίου As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΗμερολογίου As Global.System.Data.DataColumn

        Private columnflag3 As Global.System.Data.DataColumn

        Private columnGuidForUpdate As Global.System.Data.DataColumn

        Private columnLastUpdate As Global.System.Data.DataColumn

        Private columnΣυντΧρεώσηςΣυναλ As Global.System.Data.DataColumn

        Private columnΣυντΠίστωσηςΣυναλ As Global.System.Data.DataColumn

        Private columnΣυνδεδεμένοΠαραστGUID As Global.System.Data.DataColumn

        Private columnΣυναλ4ΤελικόςΑγοραστήςGUID As Global.System.Data.DataColumn

        Private columnΚείμενο1 As Global.System.Data.DataColumn

        Private columnΚείμενο2 As Global.System.Data.DataColumn

        Private columnΚείμενο3 As Global.System.Data.DataColumn

        Private columnΚείμενο4 As Global.System.Data.DataColumn

        Private columnΗμερομηνία1 As Global.System.Data.DataColumn

        Private columnΗμερομηνία2 As Global.System.Data.DataColumn

        Private columnΗμερομηνία3 As Global.System.Data.DataColumn

        Private columnΗμερομηνία4 As Global.System.Data.DataColumn

        Private columnΑριθμός1 As Global.System.Data.DataColumn

        Private columnΑριθμός2 As Global.System.Data.DataColumn

        Private columnΑριθμός3 As Global.System.Data.DataColumn

        Private columnΑριθμός4 As Global.System.Data.DataColumn

        Private columnΣυσκευασίαKόλα As Global.System.Data.DataColumn

        Private columnΣυσκευασίαΕίδος As Global.System.Data.DataColumn

        Private columnΣυσκευασίαΠεριεχόμενο As Global.System.Data.DataColumn

        Private columnΣυσκευασίαPicking As Global.System.Data.DataColumn

        Private columnΑΠΧ_GUID_Από As Global.System.Data.DataColumn

        Private columnΓΓΠΣΑριθμόςΦοροκάρτας As Global.System.Data.DataColumn

        Private columnAA As Global.System.Data.DataColumn

        Private columnΑκυρωτικόGUID As Global.System.Data.DataColumn

        Private columnΠαραλαβών As Global.System.Data.DataColumn

        Private columnΕκδότης As Global.System.Data.DataColumn

        Private columnΑρΚυκλΣυναλλ As Global.System.Data.DataColumn

        Private columnΣυνολικήΠοσότητα As Global.System.Data.DataColumn

        Private columnΕργουGUID As Global.System.Data.DataColumn

        Private columnΤιμοκατάλογοςGUID As Global.System.Data.DataColumn

        Private columnΠόντοι As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Παραστατικά"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΑριθμόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασσόμενοςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασσόμενοςGUID
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΔημιουργίαςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΔημιουργίας
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΠαραστατικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΠαραστατικού
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΕναρξηςΑποστολήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΕναρξηςΑποστολής
            End Get
        End Property

        Public ReadOnly Property ΔιεύθυνσηΠαράδοσηςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιεύθυνσηΠαράδοσηςGUID
            End Get
        End Property

        Public ReadOnly Property ΔιεύθυνσηΠαράδοσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιεύθυνσηΠαράδοσης
            End Get
        End Property

        Public ReadOnly Property ΠαρατήρησηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαρατήρηση
            End Get
        End Property

        Public ReadOnly Property ΠαραστατικόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικό
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςΠαραστατικούGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςΠαραστατικούGUID
            End Get
        End Property

        Public ReadOnly Property ΕκτυπωμένοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκτυπωμένο
            End Get
        End Property

        Public ReadOnly Property ΚλειδωμένοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚλειδωμένο
            End Get
        End Property

        Public ReadOnly Property ΑριθμημένοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμημένο
            End Get
        End Property

        Public ReadOnly Property ΚατηγορίαΦΠΑGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚατηγορίαΦΠΑGUID
            End Get
        End Property

        Public ReadOnly Property ΤρόποςΠληρωμήςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤρόποςΠληρωμήςGUID
            End Get
        End Property

        Public ReadOnly Property ΣκοπόςΔιακίνησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣκοπόςΔιακίνησης
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΕξόφλησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΕξόφλησης
            End Get
        End Property

        Public ReadOnly Property ΣχετικήΕίσπραξηΠληρωμήΠαρGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣχετικήΕίσπραξηΠληρωμήΠαρGUID
            End Get
        End Property

        Public ReadOnly Property ΣεΕκκρεμότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣεΕκκρεμότητα
            End Get
        End Property

        Public ReadOnly Property ΠροσΜετασχColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠροσΜετασχ
            End Get
        End Property

        Public ReadOnly Property ΕίναιΑκυρωμένοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕίναιΑκυρωμένο
            End Get
        End Property

        Public ReadOnly Property ΑριθμόςΑκυρωτικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμόςΑκυρωτικού
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΑκυρωτικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΑκυρωτικού
            End Get
        End Property

        Public ReadOnly Property ΑκυρωτικόΠαραστατικόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑκυρωτικόΠαραστατικό
            End Get
        End Property

        Public ReadOnly Property ΑξίαΚίνησηςΕιδώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξίαΚίνησηςΕιδών
            End Get
        End Property

        Public ReadOnly Property ΑξίαΚίνησηςΧρηματColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξίαΚίνησηςΧρηματ
            End Get
        End Property

        Public ReadOnly Property ΑΠΧ_GUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΠΧ_GUID
            End Get
        End Property

        Public ReadOnly Property ΠωλητήςIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠωλητήςID
            End Get
        End Property

        Public ReadOnly Property ΩραΑποστολήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΩραΑποστολής
            End Get
        End Property

        Public ReadOnly Property ΑυτοκίνητοIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑυτοκίνητοID
            End Get
        End Property

        Public ReadOnly Property ΕιδικόΚείμενο1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδικόΚείμενο1
            End Get
        End Property

        Public ReadOnly Property ΕιδικόΚείμενο2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδικόΚείμενο2
            End Get
        End Property

        Public ReadOnly Property ΑιτιολογίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑιτιολογία
            End Get
        End Property

        Public ReadOnly Property ΚαθαρήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚαθαρήΑξία
            End Get
        End Property

        Public ReadOnly Property ΑξίαΦΠΑColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξίαΦΠΑ
            End Get
        End Property

        Public ReadOnly Property ΚρατήσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚρατήσεις
            End Get
        End Property

        Public ReadOnly Property ΠληρωτέοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠληρωτέο
            End Get
        End Property

        Public ReadOnly Property ΚρατήσειςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚρατήσειςGUID
            End Get
        End Property

        Public ReadOnly Property Flag1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlag1
            End Get
        End Property

        Public ReadOnly Property ΣΝGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣΝGuid
            End Get
        End Property

        Public ReadOnly Property Συναλ1ΑποστολέαςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλ1ΑποστολέαςGUID
            End Get
        End Property

        Public ReadOnly Property Συναλ2ΕντολέαςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλ2ΕντολέαςGUID
            End Get
        End Property

        Public ReadOnly Property Συναλ3ΠαραλήπτηςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλ3ΠαραλήπτηςGUID
            End Get
        End Property

        Public ReadOnly Property Συναλ1ΑποστολέαςΧρέωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλ1ΑποστολέαςΧρέωση
            End Get
        End Property

        Public ReadOnly Property Συναλ2ΕντολέαςΧρέωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλ2ΕντολέαςΧρέωση
            End Get
        End Property

        Public ReadOnly Property Συναλ3ΠαραλήπτηςΧρέωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλ3ΠαραλήπτηςΧρέωση
            End Get
        End Property

        Public ReadOnly Property Flag2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlag2
            End Get
        End Property

        Public ReadOnly Property Αξία1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξία1
            End Get
        End Property

        Public ReadOnly Property ΑυτοκίνητοΣυναλλGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑυτοκίνητοΣυναλλGUID
            End Get
        End Property

        Public ReadOnly Property ΣχετικάColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣχετικά
            End Get
        End Property

        Public ReadOnly Property ΑριθμητήςΗμερολογίουGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμητήςΗμερολογίουGUID
            End Get
        End Property

        Public ReadOnly Property ΑριθμόςΗμερολογίουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμόςΗμερολογίου
            End Get
        End Property

        Public ReadOnly Property ΠαραστατικόΗμερολογίουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικόΗμερολογίου
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΗμερολογίουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΗμερολογίου
            End Get
        End Property

        Public ReadOnly Property flag3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnflag3
            End Get
        End Property

        Public ReadOnly Property GuidForUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuidForUpdate
            End Get
        End Property

        Public ReadOnly Property LastUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdate
            End Get
        End Property

        Public ReadOnly Property ΣυντΧρεώσηςΣυναλColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυντΧρεώσηςΣυναλ
            End Get
        End Property

        Public ReadOnly Property ΣυντΠίστωσηςΣυναλColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυντΠίστωσηςΣυναλ
            End Get
        End Property

        Public ReadOnly Property ΣυνδεδεμένοΠαραστGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυνδεδεμένοΠαραστGUID
            End Get
        End Property

        Public ReadOnly Property Συναλ4ΤελικόςΑγοραστήςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλ4ΤελικόςΑγοραστήςGUID
            End Get
        End Property

        Public ReadOnly Property Κείμενο1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο1
            End Get
        End Property

        Public ReadOnly Property Κείμενο2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο2
            End Get
        End Property

        Public ReadOnly Property Κείμενο3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο3
            End Get
        End Property

        Public ReadOnly Property Κείμενο4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο4
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία1
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία2
            End Get
        End Property

        Public Overloads Function AddΠαραστατικάRow(ByVal id As Global.System.Guid, ByVal Αριθμός As Long, ByVal ΣυναλλασσόμενοςGUID As Global.System.Guid, ByVal ΗμερομηνίαΔημιουργίας As Date, ByVal ΗμερομηνίαΠαραστατικού As Date, ByVal ΗμερομηνίαΕναρξηςΑποστολής As Date, ByVal ΔιεύθυνσηΠαράδοσηςGUID As Global.System.Guid, ByVal ΔιεύθυνσηΠαράδοσης As String, ByVal Παρατήρηση As String, ByVal Παραστατικό As String, ByVal ΚωδικόςΠαραστατικούGUID As Global.System.Guid, ByVal Εκτυπωμένο As Boolean, ByVal Κλειδωμένο As Boolean, ByVal Αριθμημένο As Boolean, ByVal ΚατηγορίαΦΠΑGUID As Global.System.Guid, ByVal ΤρόποςΠληρωμήςGUID As Global.System.Guid, ByVal ΣκοπόςΔιακίνησης As String, ByVal ΗμερομηνίαΕξόφλησης As Date, ByVal ΣχετικήΕίσπραξηΠληρωμήΠαρGUID As Global.System.Guid, ByVal ΣεΕκκρεμότητα As Boolean, ByVal ΠροσΜετασχ As Global.System.Guid, ByVal ΕίναιΑκυρωμένο As Boolean, ByVal ΑριθμόςΑκυρωτικού As Long, ByVal ΗμερομηνίαΑκυρωτικού As Date, ByVal ΑκυρωτικόΠαραστατικό As String, ByVal ΑξίαΚίνησηςΕιδών As Decimal, ByVal ΑξίαΚίνησηςΧρηματ As Decimal, ByVal ΑΠΧ_GUID As Global.System.Guid, ByVal ΠωλητήςID As Global.System.Guid, ByVal ΩραΑποστολής As Date, ByVal ΑυτοκίνητοID As Global.System.Guid, ByVal ΕιδικόΚείμενο1 As String, ByVal ΕιδικόΚείμενο2 As String, ByVal Αιτιολογία As String, ByVal ΚαθαρήΑξία As Decimal, ByVal ΑξίαΦΠΑ As Decimal, ByVal Κρατήσεις As Decimal, ByVal Πληρωτέο As Decimal, ByVal ΚρατήσειςGUID As Global.System.Guid, ByVal Flag1 As Boolean, ByVal ΣΝGuid As Global.System.Guid, ByVal Συναλ1ΑποστολέαςGUID As Global.System.Guid, ByVal Συναλ2ΕντολέαςGUID As Global.System.Guid, ByVal Συναλ3ΠαραλήπτηςGUID As Global.System.Guid, ByVal Συναλ1ΑποστολέαςΧρέωση As Boolean, ByVal Συναλ2ΕντολέαςΧρέωση As Boolean, ByVal Συναλ3ΠαραλήπτηςΧρέωση As Boolean, ByVal Flag2 As Boolean, ByVal Αξία1 As Single, ByVal ΑυτοκίνητοΣυναλλGUID As Global.System.Guid, ByVal Σχετικά As String, ByVal ΑριθμητήςΗμερολογίουGUID As Global.System.Guid, ByVal ΑριθμόςΗμερολογίου As Integer, ByVal ΠαραστατικόΗμερολογίου As String, ByVal ΗμερομηνίαΗμερολογίου As Date, ByVal flag3 As Boolean, ByVal GuidForUpdate As Global.System.Guid, ByVal LastUpdate As Date, ByVal ΣυντΧρεώσηςΣυναλ As Integer, ByVal ΣυντΠίστωσηςΣυναλ As Integer, ByVal ΣυνδεδεμένοΠαραστGUID As Global.System.Guid, ByVal Συναλ4ΤελικόςΑγοραστήςGUID As Global.System.Guid, ByVal Κείμενο1 As String, ByVal Κείμενο2 As String, ByVal Κείμενο3 As String, ByVal Κείμενο4 As String, ByVal Ημερομηνία1 As Date, ByVal Ημερομηνία2 As Date, ByVal Ημερομηνία3 As Date, ByVal Ημερομηνία4 As Date, ByVal Αριθμός1 As Single, ByVal Αριθμός2 As Single, ByVal Αριθμός3 As Single, ByVal Αριθμός4 As Single, ByVal ΣυσκευασίαKόλα As Single, ByVal ΣυσκευασίαΕίδος As String, ByVal ΣυσκευασίαΠεριεχόμενο As String, ByVal ΣυσκευασίαPicking As String, ByVal ΑΠΧ_GUID_Από As Global.System.Guid, ByVal ΓΓΠΣΑριθμόςΦοροκάρτας As String, ByVal AA As Integer, ByVal ΑκυρωτικόGUID As Global.System.Guid, ByVal Παραλαβών As String, ByVal Εκδότης As String, ByVal ΑρΚυκλΣυναλλ As String, ByVal ΣυνολικήΠοσότητα As Decimal, ByVal ΕργουGUID As Global.System.Guid, ByVal ΤιμοκατάλογοςGUID As Global.System.Guid, ByVal Πόντοι As Decimal) As ΠαραστατικάRow
            Dim rowΠαραστατικάRow As ΠαραστατικάRow = CType(Me.NewRow,ΠαραστατικάRow)
            Dim columnValuesArray() As Object = New Object() {id, Αριθμός, ΣυναλλασσόμενοςGUID, ΗμερομηνίαΔημιουργίας, ΗμερομηνίαΠαραστατικού, ΗμερομηνίαΕναρξηςΑποστολής, ΔιεύθυνσηΠαράδοσηςGUID, ΔιεύθυνσηΠαράδοσης, Παρατήρηση, Παραστατικό, ΚωδικόςΠαραστατικούGUID, Εκτυπωμένο, Κλειδωμένο, Αριθμημένο, ΚατηγορίαΦΠΑGUID, ΤρόποςΠληρωμήςGUID, ΣκοπόςΔιακίνησης, ΗμερομηνίαΕξόφλησης, ΣχετικήΕίσπραξηΠληρωμήΠαρGUID, ΣεΕκκρεμότητα, ΠροσΜετασχ, ΕίναιΑκυρωμένο, ΑριθμόςΑκυρωτικού, ΗμερομηνίαΑκυρωτικού, ΑκυρωτικόΠαραστατικό, ΑξίαΚίνησηςΕιδών, ΑξίαΚίνησηςΧρηματ, ΑΠΧ_GUID, ΠωλητήςID, ΩραΑποστολής, ΑυτοκίνητοID, ΕιδικόΚείμενο1, ΕιδικόΚείμενο2, Αιτιολογία, ΚαθαρήΑξία, ΑξίαΦΠΑ, Κρατήσεις, Πληρωτέο, ΚρατήσειςGUID, Flag1, ΣΝGuid, Συναλ1ΑποστολέαςGUID, Συναλ2ΕντολέαςGUID, Συναλ3ΠαραλήπτηςGUID, Συναλ1ΑποστολέαςΧρέωση, Συναλ2ΕντολέαςΧρέωση, Συναλ3ΠαραλήπτηςΧρέωση, Flag2, Αξία1, ΑυτοκίνητοΣυναλλGUID, Σχετικά, ΑριθμητήςΗμερολογίουGUID, ΑριθμόςΗμερολογίου, ΠαραστατικόΗμερολογίου, ΗμερομηνίαΗμερολογίου, flag3, GuidForUpdate, LastUpdate, ΣυντΧρεώσηςΣυναλ, ΣυντΠίστωσηςΣυναλ, ΣυνδεδεμένοΠαραστGUID, Συναλ4ΤελικόςΑγοραστήςGUID, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Ημερομηνία1, Ημερομηνία2, Ημερομηνία3, Ημερομηνία4, Αριθμός1, Αριθμός2, Αριθμός3, Αριθμός4, ΣυσκευασίαKόλα, ΣυσκευασίαΕίδος, ΣυσκευασίαΠεριεχόμενο, ΣυσκευασίαPicking, ΑΠΧ_GUID_Από, ΓΓΠΣΑριθμόςΦοροκάρτας, AA, ΑκυρωτικόGUID, Παραλαβών, Εκδότης, ΑρΚυκλΣυναλλ, ΣυνολικήΠοσότητα, ΕργουGUID, ΤιμοκατάλογοςGUID, Πόντοι}
            rowΠαραστατικάRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΠαραστατικάRow)
            Return rowΠαραστατικάRow
        End Function
    End Class
    Partial Public Class ΠαραστατικάRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΠαραστατικά = CType(Me.Table,ΠαραστατικάDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΠαραστατικά.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΠαραστατικά.idColumn) = value
            End Set
        End Property

        Public Property Αριθμός() As Long
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑριθμόςColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑριθμόςColumn) = value
            End Set
        End Property

        Public Property ΣυναλλασσόμενοςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυναλλασσόμενοςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασσόμενοςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυναλλασσόμενοςGUIDColumn) = value
            End Set
        End Property

        Public Property ΗμερομηνίαΔημιουργίας() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΗμερομηνίαΔημιουργίαςColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΔημιουργίας' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΗμερομηνίαΔημιουργίαςColumn) = value
            End Set
        End Property

        Public Property ΗμερομηνίαΠαραστατικού() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΗμερομηνίαΠαραστατικούColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΠαραστατικού' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΗμερομηνίαΠαραστατικούColumn) = value
            End Set
        End Property

        Public Property ΗμερομηνίαΕναρξηςΑποστολής() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΗμερομηνίαΕναρξηςΑποστολήςColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΕναρξηςΑποστολής' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΗμερομηνίαΕναρξηςΑποστολήςColumn) = value
            End Set
        End Property

        Public Property ΔιεύθυνσηΠαράδοσηςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΔιεύθυνσηΠαράδοσηςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔιεύθυνσηΠαράδοσηςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΔιεύθυνσηΠαράδοσηςGUIDColumn) = value
            End Set
        End Property

        Public Property ΔιεύθυνσηΠαράδοσης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΔιεύθυνσηΠαράδοσηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔιεύθυνσηΠαράδοσης' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΔιεύθυνσηΠαράδοσηςColumn) = value
            End Set
        End Property

        Public Property Παρατήρηση() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΠαρατήρησηColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Παρατήρηση' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΠαρατήρησηColumn) = value
            End Set
        End Property

        Public Property ΣυσκευασίαKόλα() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυσκευασίαKόλαColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυσκευασίαKόλα' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυσκευασίαKόλαColumn) = value
            End Set
        End Property

        Public Property ΣυσκευασίαΕίδος() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυσκευασίαΕίδοςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυσκευασίαΕίδος' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυσκευασίαΕίδοςColumn) = value
            End Set
        End Property

        Public Property ΣυσκευασίαΠεριεχόμενο() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυσκευασίαΠεριεχόμενοColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυσκευασίαΠεριεχόμενο' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυσκευασίαΠεριεχόμενοColumn) = value
            End Set
        End Property

        Public Property ΣυσκευασίαPicking() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυσκευασίαPickingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυσκευασίαPicking' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυσκευασίαPickingColumn) = value
            End Set
        End Property

        Public Property ΑΠΧ_GUID_Από() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑΠΧ_GUID_ΑπόColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΠΧ_GUID_Από' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑΠΧ_GUID_ΑπόColumn) = value
            End Set
        End Property

        Public Property ΓΓΠΣΑριθμόςΦοροκάρτας() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΓΓΠΣΑριθμόςΦοροκάρταςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΓΓΠΣΑριθμόςΦοροκάρτας' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΓΓΠΣΑριθμόςΦοροκάρταςColumn) = value
            End Set
        End Property

        Public Property AA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.AAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AA' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.AAColumn) = value
            End Set
        End Property

        Public Property ΑκυρωτικόGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑκυρωτικόGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑκυρωτικόGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑκυρωτικόGUIDColumn) = value
            End Set
        End Property

        Public Property Παραλαβών() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΠαραλαβώνColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Παραλαβών' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΠαραλαβώνColumn) = value
            End Set
        End Property

        Public Property Εκδότης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΕκδότηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εκδότης' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΕκδότηςColumn) = value
            End Set
        End Property

        Public Property ΑρΚυκλΣυναλλ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΑρΚυκλΣυναλλColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑρΚυκλΣυναλλ' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΑρΚυκλΣυναλλColumn) = value
            End Set
        End Property

        Public Property ΣυνολικήΠοσότητα() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΣυνολικήΠοσότηταColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυνολικήΠοσότητα' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΣυνολικήΠοσότηταColumn) = value
            End Set
        End Property

        Public Property ΕργουGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΕργουGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕργουGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΕργουGUIDColumn) = value
            End Set
        End Property

        Public Property ΤιμοκατάλογοςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΤιμοκατάλογοςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤιμοκατάλογοςGUID' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΤιμοκατάλογοςGUIDColumn) = value
            End Set
        End Property

        Public Property Πόντοι() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικά.ΠόντοιColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πόντοι' in table 'Παραστατικά' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικά.ΠόντοιColumn) = value
            End Set
        End Property

        Public Function IsΑριθμόςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑριθμόςColumn)
        End Function

        Public Sub SetΑριθμόςNull()
            Me(Me.tableΠαραστατικά.ΑριθμόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασσόμενοςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυναλλασσόμενοςGUIDColumn)
        End Function

        Public Sub SetΣυναλλασσόμενοςGUIDNull()
            Me(Me.tableΠαραστατικά.ΣυναλλασσόμενοςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΔημιουργίαςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΗμερομηνίαΔημιουργίαςColumn)
        End Function

        Public Sub SetΗμερομηνίαΔημιουργίαςNull()
            Me(Me.tableΠαραστατικά.ΗμερομηνίαΔημιουργίαςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΠαραστατικούNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΗμερομηνίαΠαραστατικούColumn)
        End Function

        Public Sub SetΗμερομηνίαΠαραστατικούNull()
            Me(Me.tableΠαραστατικά.ΗμερομηνίαΠαραστατικούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΕναρξηςΑποστολήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΗμερομηνίαΕναρξηςΑποστολήςColumn)
        End Function

        Public Sub SetΗμερομηνίαΕναρξηςΑποστολήςNull()
            Me(Me.tableΠαραστατικά.ΗμερομηνίαΕναρξηςΑποστολήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιεύθυνσηΠαράδοσηςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΔιεύθυνσηΠαράδοσηςGUIDColumn)
        End Function

        Public Sub SetΔιεύθυνσηΠαράδοσηςGUIDNull()
            Me(Me.tableΠαραστατικά.ΔιεύθυνσηΠαράδοσηςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιεύθυνσηΠαράδοσηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΔιεύθυνσηΠαράδοσηςColumn)
        End Function

        Public Sub SetΔιεύθυνσηΠαράδοσηςNull()
            Me(Me.tableΠαραστατικά.ΔιεύθυνσηΠαράδοσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαρατήρησηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΠαρατήρησηColumn)
        End Function

        Public Sub SetΠαρατήρησηNull()
            Me(Me.tableΠαραστατικά.ΠαρατήρησηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικόNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΠαραστατικόColumn)
        End Function

        Public Sub SetΠαραστατικόNull()
            Me(Me.tableΠαραστατικά.ΠαραστατικόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςΠαραστατικούGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΚωδικόςΠαραστατικούGUIDColumn)
        End Function

        Public Sub SetΚωδικόςΠαραστατικούGUIDNull()
            Me(Me.tableΠαραστατικά.ΚωδικόςΠαραστατικούGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕκτυπωμένοNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΕκτυπωμένοColumn)
        End Function

        Public Sub SetΕκτυπωμένοNull()
            Me(Me.tableΠαραστατικά.ΕκτυπωμένοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚλειδωμένοNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΚλειδωμένοColumn)
        End Function

        Public Sub SetΚλειδωμένοNull()
            Me(Me.tableΠαραστατικά.ΚλειδωμένοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμημένοNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑριθμημένοColumn)
        End Function

        Public Sub SetΑριθμημένοNull()
            Me(Me.tableΠαραστατικά.ΑριθμημένοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚατηγορίαΦΠΑGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΚατηγορίαΦΠΑGUIDColumn)
        End Function

        Public Sub SetΚατηγορίαΦΠΑGUIDNull()
            Me(Me.tableΠαραστατικά.ΚατηγορίαΦΠΑGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤρόποςΠληρωμήςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΤρόποςΠληρωμήςGUIDColumn)
        End Function

        Public Sub SetΤρόποςΠληρωμήςGUIDNull()
            Me(Me.tableΠαραστατικά.ΤρόποςΠληρωμήςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣκοπόςΔιακίνησηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣκοπόςΔιακίνησηςColumn)
        End Function

        Public Sub SetΣκοπόςΔιακίνησηςNull()
            Me(Me.tableΠαραστατικά.ΣκοπόςΔιακίνησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΕξόφλησηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΗμερομηνίαΕξόφλησηςColumn)
        End Function

        Public Sub SetΗμερομηνίαΕξόφλησηςNull()
            Me(Me.tableΠαραστατικά.ΗμερομηνίαΕξόφλησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣχετικήΕίσπραξηΠληρωμήΠαρGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣχετικήΕίσπραξηΠληρωμήΠαρGUIDColumn)
        End Function

        Public Sub SetΣχετικήΕίσπραξηΠληρωμήΠαρGUIDNull()
            Me(Me.tableΠαραστατικά.ΣχετικήΕίσπραξηΠληρωμήΠαρGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣεΕκκρεμότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣεΕκκρεμότηταColumn)
        End Function

        Public Sub SetΣεΕκκρεμότηταNull()
            Me(Me.tableΠαραστατικά.ΣεΕκκρεμότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠροσΜετασχNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΠροσΜετασχColumn)
        End Function

        Public Sub SetΠροσΜετασχNull()
            Me(Me.tableΠαραστατικά.ΠροσΜετασχColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕίναιΑκυρωμένοNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΕίναιΑκυρωμένοColumn)
        End Function

        Public Sub SetΕίναιΑκυρωμένοNull()
            Me(Me.tableΠαραστατικά.ΕίναιΑκυρωμένοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμόςΑκυρωτικούNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑριθμόςΑκυρωτικούColumn)
        End Function

        Public Sub SetΑριθμόςΑκυρωτικούNull()
            Me(Me.tableΠαραστατικά.ΑριθμόςΑκυρωτικούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΑκυρωτικούNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΗμερομηνίαΑκυρωτικούColumn)
        End Function

        Public Sub SetΗμερομηνίαΑκυρωτικούNull()
            Me(Me.tableΠαραστατικά.ΗμερομηνίαΑκυρωτικούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑκυρωτικόΠαραστατικόNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑκυρωτικόΠαραστατικόColumn)
        End Function

        Public Sub SetΑκυρωτικόΠαραστατικόNull()
            Me(Me.tableΠαραστατικά.ΑκυρωτικόΠαραστατικόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξίαΚίνησηςΕιδώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑξίαΚίνησηςΕιδώνColumn)
        End Function

        Public Sub SetΑξίαΚίνησηςΕιδώνNull()
            Me(Me.tableΠαραστατικά.ΑξίαΚίνησηςΕιδώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξίαΚίνησηςΧρηματNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑξίαΚίνησηςΧρηματColumn)
        End Function

        Public Sub SetΑξίαΚίνησηςΧρηματNull()
            Me(Me.tableΠαραστατικά.ΑξίαΚίνησηςΧρηματColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΠΧ_GUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑΠΧ_GUIDColumn)
        End Function

        Public Sub SetΑΠΧ_GUIDNull()
            Me(Me.tableΠαραστατικά.ΑΠΧ_GUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠωλητήςIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΠωλητήςIDColumn)
        End Function

        Public Sub SetΠωλητήςIDNull()
            Me(Me.tableΠαραστατικά.ΠωλητήςIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΩραΑποστολήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΩραΑποστολήςColumn)
        End Function

        Public Sub SetΩραΑποστολήςNull()
            Me(Me.tableΠαραστατικά.ΩραΑποστολήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑυτοκίνητοIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑυτοκίνητοIDColumn)
        End Function

        Public Sub SetΑυτοκίνητοIDNull()
            Me(Me.tableΠαραστατικά.ΑυτοκίνητοIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδικόΚείμενο1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΕιδικόΚείμενο1Column)
        End Function

        Public Sub SetΕιδικόΚείμενο1Null()
            Me(Me.tableΠαραστατικά.ΕιδικόΚείμενο1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδικόΚείμενο2Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΕιδικόΚείμενο2Column)
        End Function

        Public Sub SetΕιδικόΚείμενο2Null()
            Me(Me.tableΠαραστατικά.ΕιδικόΚείμενο2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑιτιολογίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑιτιολογίαColumn)
        End Function

        Public Sub SetΑιτιολογίαNull()
            Me(Me.tableΠαραστατικά.ΑιτιολογίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚαθαρήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΚαθαρήΑξίαColumn)
        End Function

        Public Sub SetΚαθαρήΑξίαNull()
            Me(Me.tableΠαραστατικά.ΚαθαρήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξίαΦΠΑNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑξίαΦΠΑColumn)
        End Function

        Public Sub SetΑξίαΦΠΑNull()
            Me(Me.tableΠαραστατικά.ΑξίαΦΠΑColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚρατήσειςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΚρατήσειςColumn)
        End Function

        Public Sub SetΚρατήσειςNull()
            Me(Me.tableΠαραστατικά.ΚρατήσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠληρωτέοNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΠληρωτέοColumn)
        End Function

        Public Sub SetΠληρωτέοNull()
            Me(Me.tableΠαραστατικά.ΠληρωτέοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚρατήσειςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΚρατήσειςGUIDColumn)
        End Function

        Public Sub SetΚρατήσειςGUIDNull()
            Me(Me.tableΠαραστατικά.ΚρατήσειςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFlag1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Flag1Column)
        End Function

        Public Sub SetFlag1Null()
            Me(Me.tableΠαραστατικά.Flag1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣΝGuidNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣΝGuidColumn)
        End Function

        Public Sub SetΣΝGuidNull()
            Me(Me.tableΠαραστατικά.ΣΝGuidColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλ1ΑποστολέαςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Συναλ1ΑποστολέαςGUIDColumn)
        End Function

        Public Sub SetΣυναλ1ΑποστολέαςGUIDNull()
            Me(Me.tableΠαραστατικά.Συναλ1ΑποστολέαςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλ2ΕντολέαςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Συναλ2ΕντολέαςGUIDColumn)
        End Function

        Public Sub SetΣυναλ2ΕντολέαςGUIDNull()
            Me(Me.tableΠαραστατικά.Συναλ2ΕντολέαςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλ3ΠαραλήπτηςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Συναλ3ΠαραλήπτηςGUIDColumn)
        End Function

        Public Sub SetΣυναλ3ΠαραλήπτηςGUIDNull()
            Me(Me.tableΠαραστατικά.Συναλ3ΠαραλήπτηςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλ1ΑποστολέαςΧρέωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Συναλ1ΑποστολέαςΧρέωσηColumn)
        End Function

        Public Sub SetΣυναλ1ΑποστολέαςΧρέωσηNull()
            Me(Me.tableΠαραστατικά.Συναλ1ΑποστολέαςΧρέωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλ2ΕντολέαςΧρέωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Συναλ2ΕντολέαςΧρέωσηColumn)
        End Function

        Public Sub SetΣυναλ2ΕντολέαςΧρέωσηNull()
            Me(Me.tableΠαραστατικά.Συναλ2ΕντολέαςΧρέωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλ3ΠαραλήπτηςΧρέωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Συναλ3ΠαραλήπτηςΧρέωσηColumn)
        End Function

        Public Sub SetΣυναλ3ΠαραλήπτηςΧρέωσηNull()
            Me(Me.tableΠαραστατικά.Συναλ3ΠαραλήπτηςΧρέωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFlag2Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Flag2Column)
        End Function

        Public Sub SetFlag2Null()
            Me(Me.tableΠαραστατικά.Flag2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξία1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Αξία1Column)
        End Function

        Public Sub SetΑξία1Null()
            Me(Me.tableΠαραστατικά.Αξία1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑυτοκίνητοΣυναλλGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑυτοκίνητοΣυναλλGUIDColumn)
        End Function

        Public Sub SetΑυτοκίνητοΣυναλλGUIDNull()
            Me(Me.tableΠαραστατικά.ΑυτοκίνητοΣυναλλGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣχετικάNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣχετικάColumn)
        End Function

        Public Sub SetΣχετικάNull()
            Me(Me.tableΠαραστατικά.ΣχετικάColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμητήςΗμερολογίουGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑριθμητήςΗμερολογίουGUIDColumn)
        End Function

        Public Sub SetΑριθμητήςΗμερολογίουGUIDNull()
            Me(Me.tableΠαραστατικά.ΑριθμητήςΗμερολογίουGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμόςΗμερολογίουNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑριθμόςΗμερολογίουColumn)
        End Function

        Public Sub SetΑριθμόςΗμερολογίουNull()
            Me(Me.tableΠαραστατικά.ΑριθμόςΗμερολογίουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικόΗμερολογίουNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΠαραστατικόΗμερολογίουColumn)
        End Function

        Public Sub SetΠαραστατικόΗμερολογίουNull()
            Me(Me.tableΠαραστατικά.ΠαραστατικόΗμερολογίουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΗμερολογίουNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΗμερομηνίαΗμερολογίουColumn)
        End Function

        Public Sub SetΗμερομηνίαΗμερολογίουNull()
            Me(Me.tableΠαραστατικά.ΗμερομηνίαΗμερολογίουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Isflag3Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.flag3Column)
        End Function

        Public Sub Setflag3Null()
            Me(Me.tableΠαραστατικά.flag3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGuidForUpdateNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.GuidForUpdateColumn)
        End Function

        Public Sub SetGuidForUpdateNull()
            Me(Me.tableΠαραστατικά.GuidForUpdateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.LastUpdateColumn)
        End Function

        Public Sub SetLastUpdateNull()
            Me(Me.tableΠαραστατικά.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυντΧρεώσηςΣυναλNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυντΧρεώσηςΣυναλColumn)
        End Function

        Public Sub SetΣυντΧρεώσηςΣυναλNull()
            Me(Me.tableΠαραστατικά.ΣυντΧρεώσηςΣυναλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυντΠίστωσηςΣυναλNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυντΠίστωσηςΣυναλColumn)
        End Function

        Public Sub SetΣυντΠίστωσηςΣυναλNull()
            Me(Me.tableΠαραστατικά.ΣυντΠίστωσηςΣυναλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυνδεδεμένοΠαραστGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυνδεδεμένοΠαραστGUIDColumn)
        End Function

        Public Sub SetΣυνδεδεμένοΠαραστGUIDNull()
            Me(Me.tableΠαραστατικά.ΣυνδεδεμένοΠαραστGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλ4ΤελικόςΑγοραστήςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Συναλ4ΤελικόςΑγοραστήςGUIDColumn)
        End Function

        Public Sub SetΣυναλ4ΤελικόςΑγοραστήςGUIDNull()
            Me(Me.tableΠαραστατικά.Συναλ4ΤελικόςΑγοραστήςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Κείμενο1Column)
        End Function

        Public Sub SetΚείμενο1Null()
            Me(Me.tableΠαραστατικά.Κείμενο1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο2Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Κείμενο2Column)
        End Function

        Public Sub SetΚείμενο2Null()
            Me(Me.tableΠαραστατικά.Κείμενο2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο3Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Κείμενο3Column)
        End Function

        Public Sub SetΚείμενο3Null()
            Me(Me.tableΠαραστατικά.Κείμενο3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο4Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Κείμενο4Column)
        End Function

        Public Sub SetΚείμενο4Null()
            Me(Me.tableΠαραστατικά.Κείμενο4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Ημερομηνία1Column)
        End Function

        Public Sub SetΗμερομηνία1Null()
            Me(Me.tableΠαραστατικά.Ημερομηνία1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία2Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Ημερομηνία2Column)
        End Function

        Public Sub SetΗμερομηνία2Null()
            Me(Me.tableΠαραστατικά.Ημερομηνία2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία3Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Ημερομηνία3Column)
        End Function

        Public Sub SetΗμερομηνία3Null()
            Me(Me.tableΠαραστατικά.Ημερομηνία3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία4Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Ημερομηνία4Column)
        End Function

        Public Sub SetΗμερομηνία4Null()
            Me(Me.tableΠαραστατικά.Ημερομηνία4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Αριθμός1Column)
        End Function

        Public Sub SetΑριθμός1Null()
            Me(Me.tableΠαραστατικά.Αριθμός1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός2Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Αριθμός2Column)
        End Function

        Public Sub SetΑριθμός2Null()
            Me(Me.tableΠαραστατικά.Αριθμός2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός3Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Αριθμός3Column)
        End Function

        Public Sub SetΑριθμός3Null()
            Me(Me.tableΠαραστατικά.Αριθμός3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός4Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.Αριθμός4Column)
        End Function

        Public Sub SetΑριθμός4Null()
            Me(Me.tableΠαραστατικά.Αριθμός4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυσκευασίαKόλαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυσκευασίαKόλαColumn)
        End Function

        Public Sub SetΣυσκευασίαKόλαNull()
            Me(Me.tableΠαραστατικά.ΣυσκευασίαKόλαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυσκευασίαΕίδοςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυσκευασίαΕίδοςColumn)
        End Function

        Public Sub SetΣυσκευασίαΕίδοςNull()
            Me(Me.tableΠαραστατικά.ΣυσκευασίαΕίδοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυσκευασίαΠεριεχόμενοNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυσκευασίαΠεριεχόμενοColumn)
        End Function

        Public Sub SetΣυσκευασίαΠεριεχόμενοNull()
            Me(Me.tableΠαραστατικά.ΣυσκευασίαΠεριεχόμενοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυσκευασίαPickingNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυσκευασίαPickingColumn)
        End Function

        Public Sub SetΣυσκευασίαPickingNull()
            Me(Me.tableΠαραστατικά.ΣυσκευασίαPickingColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΠΧ_GUID_ΑπόNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑΠΧ_GUID_ΑπόColumn)
        End Function

        Public Sub SetΑΠΧ_GUID_ΑπόNull()
            Me(Me.tableΠαραστατικά.ΑΠΧ_GUID_ΑπόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΓΓΠΣΑριθμόςΦοροκάρταςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΓΓΠΣΑριθμόςΦοροκάρταςColumn)
        End Function

        Public Sub SetΓΓΠΣΑριθμόςΦοροκάρταςNull()
            Me(Me.tableΠαραστατικά.ΓΓΠΣΑριθμόςΦοροκάρταςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAANull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.AAColumn)
        End Function

        Public Sub SetAANull()
            Me(Me.tableΠαραστατικά.AAColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑκυρωτικόGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑκυρωτικόGUIDColumn)
        End Function

        Public Sub SetΑκυρωτικόGUIDNull()
            Me(Me.tableΠαραστατικά.ΑκυρωτικόGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραλαβώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΠαραλαβώνColumn)
        End Function

        Public Sub SetΠαραλαβώνNull()
            Me(Me.tableΠαραστατικά.ΠαραλαβώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕκδότηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΕκδότηςColumn)
        End Function

        Public Sub SetΕκδότηςNull()
            Me(Me.tableΠαραστατικά.ΕκδότηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑρΚυκλΣυναλλNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΑρΚυκλΣυναλλColumn)
        End Function

        Public Sub SetΑρΚυκλΣυναλλNull()
            Me(Me.tableΠαραστατικά.ΑρΚυκλΣυναλλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυνολικήΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΣυνολικήΠοσότηταColumn)
        End Function

        Public Sub SetΣυνολικήΠοσότηταNull()
            Me(Me.tableΠαραστατικά.ΣυνολικήΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕργουGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΕργουGUIDColumn)
        End Function

        Public Sub SetΕργουGUIDNull()
            Me(Me.tableΠαραστατικά.ΕργουGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤιμοκατάλογοςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΤιμοκατάλογοςGUIDColumn)
        End Function

        Public Sub SetΤιμοκατάλογοςGUIDNull()
            Me(Me.tableΠαραστατικά.ΤιμοκατάλογοςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠόντοιNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικά.ΠόντοιColumn)
        End Function

        Public Sub SetΠόντοιNull()
            Me(Me.tableΠαραστατικά.ΠόντοιColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function GetΚινήσειςΕιδώνRows() As ΚινήσειςΕιδώνRow()
            If (Me.Table.ChildRelations("Παραστατικά_ΚινήσειςΕιδών") Is Nothing) Then
                Return New ΚινήσειςΕιδώνRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Παραστατικά_ΚινήσειςΕιδών")),ΚινήσειςΕιδώνRow())
            End If
        End Function
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΠαραστατικάRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΠαραστατικάRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΠαραστατικάRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΠαραστατικάRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    Partial Public Class ΚινήσειςΕιδώνDataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "ΚινήσειςΕιδών"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΠαραστατικόGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικόGUID
            End Get
        End Property

        Public ReadOnly Property ΕίδουςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕίδουςGUID
            End Get
        End Property

        Public ReadOnly Property ΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΤιμήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤιμή
            End Get
        End Property

        Public ReadOnly Property ΑξίαΕκπτωσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξίαΕκπτωσης
            End Get
        End Property

        Public ReadOnly Property ΚατηγορίαΦΠΑΕιδώνGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚατηγορίαΦΠΑΕιδώνGUID
            End Get
        End Property

        Public ReadOnly Property ΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξία
            End Get
        End Property

        Public ReadOnly Property ΑξίαΦΠΑColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξίαΦΠΑ
            End Get
        End Property

        Public ReadOnly Property ΤελικήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤελικήΑξία
            End Get
        End Property

        Public ReadOnly Property ΣχόλιοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣχόλιο
            End Get
        End Property

        Public ReadOnly Property ΠοσοστόΕκπτωσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠοσοστόΕκπτωσης
            End Get
        End Property

        Public ReadOnly Property ΣειράColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣειρά
            End Get
        End Property

        Public ReadOnly Property ΧρώμαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρώμαGUID
            End Get
        End Property

        Public ReadOnly Property ΜέγεθοςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜέγεθοςGUID
            End Get
        End Property

        Public ReadOnly Property ΠαρτίδαςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαρτίδαςGUID
            End Get
        End Property

        Public ReadOnly Property ΑυτόματοΣχόλιοΓραμμήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑυτόματοΣχόλιοΓραμμής
            End Get
        End Property

        Public ReadOnly Property ΑΠΧ_GUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΠΧ_GUID
            End Get
        End Property

        Public ReadOnly Property ΜονάδαΜέτρησηςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜονάδαΜέτρησηςGUID
            End Get
        End Property

        Public ReadOnly Property ΠοσότηταΜονάδαΜέτρησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠοσότηταΜονάδαΜέτρησης
            End Get
        End Property

        Public ReadOnly Property ΠοσοστόΕκπτ1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠοσοστόΕκπτ1
            End Get
        End Property

        Public ReadOnly Property ΑξίαΕκπτ1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξίαΕκπτ1
            End Get
        End Property

        Public ReadOnly Property ΕιδικόΚείμενο1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδικόΚείμενο1
            End Get
        End Property

        Public ReadOnly Property ΕιδικόΚείμενο2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδικόΚείμενο2
            End Get
        End Property

        Public ReadOnly Property ΠοσοστόΚρατήσεωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠοσοστόΚρατήσεων
            End Get
        End Property

        Public ReadOnly Property ΑξίαΚρατήσεωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑξίαΚρατήσεων
            End Get
        End Property

        Public ReadOnly Property ΕιδικήΑξία1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδικήΑξία1
            End Get
        End Property

        Public ReadOnly Property ΕιδικήΑξία2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδικήΑξία2
            End Get
        End Property

        Public ReadOnly Property ΕιδικήΑξία3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδικήΑξία3
            End Get
        End Property

        Public ReadOnly Property Int1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnInt1
            End Get
        End Property

        Public ReadOnly Property ΣΝΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣΝΕίδους
            End Get
        End Property

        Public ReadOnly Property ΤιμήΜονΜέτρησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤιμήΜονΜέτρησης
            End Get
        End Property

        Public ReadOnly Property LastUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdate
            End Get
        End Property

        Public ReadOnly Property Num1ForRecalcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum1ForRecalc
            End Get
        End Property

        Public ReadOnly Property ΣυντΧρεώσηςΠοσότηταςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυντΧρεώσηςΠοσότητας
            End Get
        End Property

        Public ReadOnly Property ΣυντΠίστωσηςΠοσότηταςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυντΠίστωσηςΠοσότητας
            End Get
        End Property

        Public ReadOnly Property ΣυντΧρεώσηςΑξίαςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυντΧρεώσηςΑξίας
            End Get
        End Property

        Public ReadOnly Property ΣυντΠίστωσηςΑξίαςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυντΠίστωσηςΑξίας
            End Get
        End Property

        Public ReadOnly Property ΑκυρωμένοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑκυρωμένο
            End Get
        End Property

        Public ReadOnly Property Κείμενο1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο1
            End Get
        End Property

        Public ReadOnly Property Κείμενο2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο2
            End Get
        End Property

        Public ReadOnly Property Κείμενο3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο3
            End Get
        End Property

        Public ReadOnly Property Κείμενο4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο4
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία1
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία2
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία3
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία4
            End Get
        End Property

        Public ReadOnly Property Αριθμός1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός1
            End Get
        End Property

        Public ReadOnly Property Αριθμός2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός2
            End Get
        End Property

        Public ReadOnly Property Αριθμός3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός3
            End Get
        End Property

        Public ReadOnly Property Αριθμός4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός4
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςΕίδους
            End Get
        End Property

        Public ReadOnly Property CEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCE
            End Get
        End Property

        Public ReadOnly Property ΕλεγχοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕλεγχος
            End Get
        End Property

        Public ReadOnly Property ΕργουGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕργουGUID
            End Get
        End Property

        Public ReadOnly Property ΣυνΚαθαρόΒάροςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυνΚαθαρόΒάρος
            End Get
        End Property

        Public ReadOnly Property ΣυνΜικτόΒάροςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυνΜικτόΒάρος
            End Get
        End Property

        Public ReadOnly Property ΚόλαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚόλα
            End Get
        End Property

        Public ReadOnly Property ΕίδηΚλάσηΦΠΑColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕίδηΚλάσηΦΠΑ
            End Get
        End Property

        Public ReadOnly Property ΔώροColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔώρο
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφήΕίδους
            End Get
        End Property
    End Class
    Partial Public Class ΚινήσειςΕιδώνRow

        Public Function IsΕίδουςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΕίδουςGUIDColumn)
        End Function

        Public Sub SetΕίδουςGUIDNull()
            Me(Me.tableΚινήσειςΕιδών.ΕίδουςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΠοσότηταColumn)
        End Function

        Public Sub SetΠοσότηταNull()
            Me(Me.tableΚινήσειςΕιδών.ΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤιμήNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΤιμήColumn)
        End Function

        Public Sub SetΤιμήNull()
            Me(Me.tableΚινήσειςΕιδών.ΤιμήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξίαΕκπτωσηςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΑξίαΕκπτωσηςColumn)
        End Function

        Public Sub SetΑξίαΕκπτωσηςNull()
            Me(Me.tableΚινήσειςΕιδών.ΑξίαΕκπτωσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚατηγορίαΦΠΑΕιδώνGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΚατηγορίαΦΠΑΕιδώνGUIDColumn)
        End Function

        Public Sub SetΚατηγορίαΦΠΑΕιδώνGUIDNull()
            Me(Me.tableΚινήσειςΕιδών.ΚατηγορίαΦΠΑΕιδώνGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΑξίαColumn)
        End Function

        Public Sub SetΑξίαNull()
            Me(Me.tableΚινήσειςΕιδών.ΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξίαΦΠΑNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΑξίαΦΠΑColumn)
        End Function

        Public Sub SetΑξίαΦΠΑNull()
            Me(Me.tableΚινήσειςΕιδών.ΑξίαΦΠΑColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤελικήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΤελικήΑξίαColumn)
        End Function

        Public Sub SetΤελικήΑξίαNull()
            Me(Me.tableΚινήσειςΕιδών.ΤελικήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣχόλιοNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΣχόλιοColumn)
        End Function

        Public Sub SetΣχόλιοNull()
            Me(Me.tableΚινήσειςΕιδών.ΣχόλιοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠοσοστόΕκπτωσηςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΠοσοστόΕκπτωσηςColumn)
        End Function

        Public Sub SetΠοσοστόΕκπτωσηςNull()
            Me(Me.tableΚινήσειςΕιδών.ΠοσοστόΕκπτωσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣειράNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΣειράColumn)
        End Function

        Public Sub SetΣειράNull()
            Me(Me.tableΚινήσειςΕιδών.ΣειράColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρώμαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΧρώμαGUIDColumn)
        End Function

        Public Sub SetΧρώμαGUIDNull()
            Me(Me.tableΚινήσειςΕιδών.ΧρώμαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜέγεθοςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΜέγεθοςGUIDColumn)
        End Function

        Public Sub SetΜέγεθοςGUIDNull()
            Me(Me.tableΚινήσειςΕιδών.ΜέγεθοςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαρτίδαςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΠαρτίδαςGUIDColumn)
        End Function

        Public Sub SetΠαρτίδαςGUIDNull()
            Me(Me.tableΚινήσειςΕιδών.ΠαρτίδαςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑυτόματοΣχόλιοΓραμμήςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΑυτόματοΣχόλιοΓραμμήςColumn)
        End Function

        Public Sub SetΑυτόματοΣχόλιοΓραμμήςNull()
            Me(Me.tableΚινήσειςΕιδών.ΑυτόματοΣχόλιοΓραμμήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΠΧ_GUIDNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΑΠΧ_GUIDColumn)
        End Function

        Public Sub SetΑΠΧ_GUIDNull()
            Me(Me.tableΚινήσειςΕιδών.ΑΠΧ_GUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜονάδαΜέτρησηςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΜονάδαΜέτρησηςGUIDColumn)
        End Function

        Public Sub SetΜονάδαΜέτρησηςGUIDNull()
            Me(Me.tableΚινήσειςΕιδών.ΜονάδαΜέτρησηςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠοσότηταΜονάδαΜέτρησηςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΠοσότηταΜονάδαΜέτρησηςColumn)
        End Function

        Public Sub SetΠοσότηταΜονάδαΜέτρησηςNull()
            Me(Me.tableΚινήσειςΕιδών.ΠοσότηταΜονάδαΜέτρησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠοσοστόΕκπτ1Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΠοσοστόΕκπτ1Column)
        End Function

        Public Sub SetΠοσοστόΕκπτ1Null()
            Me(Me.tableΚινήσειςΕιδών.ΠοσοστόΕκπτ1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξίαΕκπτ1Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΑξίαΕκπτ1Column)
        End Function

        Public Sub SetΑξίαΕκπτ1Null()
            Me(Me.tableΚινήσειςΕιδών.ΑξίαΕκπτ1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδικόΚείμενο1Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΕιδικόΚείμενο1Column)
        End Function

        Public Sub SetΕιδικόΚείμενο1Null()
            Me(Me.tableΚινήσειςΕιδών.ΕιδικόΚείμενο1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδικόΚείμενο2Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΕιδικόΚείμενο2Column)
        End Function

        Public Sub SetΕιδικόΚείμενο2Null()
            Me(Me.tableΚινήσειςΕιδών.ΕιδικόΚείμενο2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠοσοστόΚρατήσεωνNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΠοσοστόΚρατήσεωνColumn)
        End Function

        Public Sub SetΠοσοστόΚρατήσεωνNull()
            Me(Me.tableΚινήσειςΕιδών.ΠοσοστόΚρατήσεωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξίαΚρατήσεωνNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΑξίαΚρατήσεωνColumn)
        End Function

        Public Sub SetΑξίαΚρατήσεωνNull()
            Me(Me.tableΚινήσειςΕιδών.ΑξίαΚρατήσεωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδικήΑξία1Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΕιδικήΑξία1Column)
        End Function

        Public Sub SetΕιδικήΑξία1Null()
            Me(Me.tableΚινήσειςΕιδών.ΕιδικήΑξία1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδικήΑξία2Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΕιδικήΑξία2Column)
        End Function

        Public Sub SetΕιδικήΑξία2Null()
            Me(Me.tableΚινήσειςΕιδών.ΕιδικήΑξία2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδικήΑξία3Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΕιδικήΑξία3Column)
        End Function

        Public Sub SetΕιδικήΑξία3Null()
            Me(Me.tableΚινήσειςΕιδών.ΕιδικήΑξία3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsInt1Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.Int1Column)
        End Function

        Public Sub SetInt1Null()
            Me(Me.tableΚινήσειςΕιδών.Int1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣΝΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΣΝΕίδουςColumn)
        End Function

        Public Sub SetΣΝΕίδουςNull()
            Me(Me.tableΚινήσειςΕιδών.ΣΝΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤιμήΜονΜέτρησηςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΤιμήΜονΜέτρησηςColumn)
        End Function

        Public Sub SetΤιμήΜονΜέτρησηςNull()
            Me(Me.tableΚινήσειςΕιδών.ΤιμήΜονΜέτρησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.LastUpdateColumn)
        End Function

        Public Sub SetLastUpdateNull()
            Me(Me.tableΚινήσειςΕιδών.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNum1ForRecalcNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.Num1ForRecalcColumn)
        End Function

        Public Sub SetNum1ForRecalcNull()
            Me(Me.tableΚινήσειςΕιδών.Num1ForRecalcColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυντΧρεώσηςΠοσότηταςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΣυντΧρεώσηςΠοσότηταςColumn)
        End Function

        Public Sub SetΣυντΧρεώσηςΠοσότηταςNull()
            Me(Me.tableΚινήσειςΕιδών.ΣυντΧρεώσηςΠοσότηταςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυντΠίστωσηςΠοσότηταςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΣυντΠίστωσηςΠοσότηταςColumn)
        End Function

        Public Sub SetΣυντΠίστωσηςΠοσότηταςNull()
            Me(Me.tableΚινήσειςΕιδών.ΣυντΠίστωσηςΠοσότηταςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυντΧρεώσηςΑξίαςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΣυντΧρεώσηςΑξίαςColumn)
        End Function

        Public Sub SetΣυντΧρεώσηςΑξίαςNull()
            Me(Me.tableΚινήσειςΕιδών.ΣυντΧρεώσηςΑξίαςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυντΠίστωσηςΑξίαςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΣυντΠίστωσηςΑξίαςColumn)
        End Function

        Public Sub SetΣυντΠίστωσηςΑξίαςNull()
            Me(Me.tableΚινήσειςΕιδών.ΣυντΠίστωσηςΑξίαςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑκυρωμένοNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΑκυρωμένοColumn)
        End Function

        Public Sub SetΑκυρωμένοNull()
            Me(Me.tableΚινήσειςΕιδών.ΑκυρωμένοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο1Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.Κείμενο1Column)
        End Function

        Public Sub SetΚείμενο1Null()
            Me(Me.tableΚινήσειςΕιδών.Κείμενο1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο2Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.Κείμενο2Column)
        End Function

        Public Sub SetΚείμενο2Null()
            Me(Me.tableΚινήσειςΕιδών.Κείμενο2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο3Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.Κείμενο3Column)
        End Function

        Public Sub SetΚείμενο3Null()
            Me(Me.tableΚινήσειςΕιδών.Κείμενο3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο4Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.Κείμενο4Column)
        End Function

        Public Sub SetΚείμενο4Null()
            Me(Me.tableΚινήσειςΕιδών.Κείμενο4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία1Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.Ημερομηνία1Column)
        End Function

        Public Sub SetΗμερομηνία1Null()
            Me(Me.tableΚινήσειςΕιδών.Ημερομηνία1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία2Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.Ημερομηνία2Column)
        End Function

        Public Sub SetΗμερομηνία2Null()
            Me(Me.tableΚινήσειςΕιδών.Ημερομηνία2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία3Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.Ημερομηνία3Column)
        End Function

        Public Sub SetΗμερομηνία3Null()
            Me(Me.tableΚινήσειςΕιδών.Ημερομηνία3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία4Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.Ημερομηνία4Column)
        End Function

        Public Sub SetΗμερομηνία4Null()
            Me(Me.tableΚινήσειςΕιδών.Ημερομηνία4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός1Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.Αριθμός1Column)
        End Function

        Public Sub SetΑριθμός1Null()
            Me(Me.tableΚινήσειςΕιδών.Αριθμός1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός2Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.Αριθμός2Column)
        End Function

        Public Sub SetΑριθμός2Null()
            Me(Me.tableΚινήσειςΕιδών.Αριθμός2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός3Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.Αριθμός3Column)
        End Function

        Public Sub SetΑριθμός3Null()
            Me(Me.tableΚινήσειςΕιδών.Αριθμός3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός4Null() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.Αριθμός4Column)
        End Function

        Public Sub SetΑριθμός4Null()
            Me(Me.tableΚινήσειςΕιδών.Αριθμός4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΚωδικόςΕίδουςColumn)
        End Function

        Public Sub SetΚωδικόςΕίδουςNull()
            Me(Me.tableΚινήσειςΕιδών.ΚωδικόςΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCENull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.CEColumn)
        End Function

        Public Sub SetCENull()
            Me(Me.tableΚινήσειςΕιδών.CEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕλεγχοςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΕλεγχοςColumn)
        End Function

        Public Sub SetΕλεγχοςNull()
            Me(Me.tableΚινήσειςΕιδών.ΕλεγχοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕργουGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΕργουGUIDColumn)
        End Function

        Public Sub SetΕργουGUIDNull()
            Me(Me.tableΚινήσειςΕιδών.ΕργουGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυνΚαθαρόΒάροςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΣυνΚαθαρόΒάροςColumn)
        End Function

        Public Sub SetΣυνΚαθαρόΒάροςNull()
            Me(Me.tableΚινήσειςΕιδών.ΣυνΚαθαρόΒάροςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυνΜικτόΒάροςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΣυνΜικτόΒάροςColumn)
        End Function

        Public Sub SetΣυνΜικτόΒάροςNull()
            Me(Me.tableΚινήσειςΕιδών.ΣυνΜικτόΒάροςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚόλαNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΚόλαColumn)
        End Function

        Public Sub SetΚόλαNull()
            Me(Me.tableΚινήσειςΕιδών.ΚόλαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕίδηΚλάσηΦΠΑNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΕίδηΚλάσηΦΠΑColumn)
        End Function

        Public Sub SetΕίδηΚλάσηΦΠΑNull()
            Me(Me.tableΚινήσειςΕιδών.ΕίδηΚλάσηΦΠΑColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔώροNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΔώροColumn)
        End Function

        Public Sub SetΔώροNull()
            Me(Me.tableΚινήσειςΕιδών.ΔώροColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΠεριγραφήΕίδουςColumn)
        End Function

        Public Sub SetΠεριγραφήΕίδουςNull()
            Me(Me.tableΚινήσειςΕιδών.ΠεριγραφήΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήΜονΜέτρησηςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΠεριγραφήΜονΜέτρησηςColumn)
        End Function

        Public Sub SetΠεριγραφήΜονΜέτρησηςNull()
            Me(Me.tableΚινήσειςΕιδών.ΠεριγραφήΜονΜέτρησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑναλογίαΜονΜέτρησηςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΑναλογίαΜονΜέτρησηςColumn)
        End Function

        Public Sub SetΑναλογίαΜονΜέτρησηςNull()
            Me(Me.tableΚινήσειςΕιδών.ΑναλογίαΜονΜέτρησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυνδεδεμένοςΛογαριασμόςNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΣυνδεδεμένοςΛογαριασμόςColumn)
        End Function

        Public Sub SetΣυνδεδεμένοςΛογαριασμόςNull()
            Me(Me.tableΚινήσειςΕιδών.ΣυνδεδεμένοςΛογαριασμόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυνΚαθαρόΒάροςΚιβωτίουNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΣυνΚαθαρόΒάροςΚιβωτίουColumn)
        End Function

        Public Sub SetΣυνΚαθαρόΒάροςΚιβωτίουNull()
            Me(Me.tableΚινήσειςΕιδών.ΣυνΚαθαρόΒάροςΚιβωτίουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυνΜικτόΒάροςΚιβωτίουNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΣυνΜικτόΒάροςΚιβωτίουColumn)
        End Function

        Public Sub SetΣυνΜικτόΒάροςΚιβωτίουNull()
            Me(Me.tableΚινήσειςΕιδών.ΣυνΜικτόΒάροςΚιβωτίουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣχόλιαNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΣχόλιαColumn)
        End Function

        Public Sub SetΣχόλιαNull()
            Me(Me.tableΚινήσειςΕιδών.ΣχόλιαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυντΠοσότΠαραγγΠωλNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΣυντΠοσότΠαραγγΠωλColumn)
        End Function

        Public Sub SetΣυντΠοσότΠαραγγΠωλNull()
            Me(Me.tableΚινήσειςΕιδών.ΣυντΠοσότΠαραγγΠωλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυντΠοσότΠαραγγΑγοNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΣυντΠοσότΠαραγγΑγοColumn)
        End Function

        Public Sub SetΣυντΠοσότΠαραγγΑγοNull()
            Me(Me.tableΚινήσειςΕιδών.ΣυντΠοσότΠαραγγΑγοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΟξύτηταNull() As Boolean
            Return Me.IsNull(Me.tableΚινήσειςΕιδών.ΟξύτηταColumn)
        End Function

        Public Sub SetΟξύτηταNull()
            Me(Me.tableΚινήσειςΕιδών.ΟξύτηταColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΚινήσειςΕιδώνRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΚινήσειςΕιδώνRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΚινήσειςΕιδώνRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΚινήσειςΕιδώνRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    Partial Public Class ΠαραστατικάΠαράμετροιDataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "ΠαραστατικάΠαράμετροι"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικός
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφή
            End Get
        End Property

        Public ReadOnly Property ΕναλΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕναλΠεριγραφή
            End Get
        End Property

        Public ReadOnly Property ΑυτόματηΑρίθμησηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑυτόματηΑρίθμηση
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςΑριθμητήGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςΑριθμητήGUID
            End Get
        End Property

        Public ReadOnly Property ΑνενεργόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑνενεργό
            End Get
        End Property

        Public ReadOnly Property ΥποκατάστημαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΥποκατάστημαGUID
            End Get
        End Property

        Public ReadOnly Property ΕκτύπωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκτύπωση
            End Get
        End Property

        Public ReadOnly Property ΦόρμαΕκτύπωσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΦόρμαΕκτύπωσης
            End Get
        End Property

        Public ReadOnly Property ΕκτυπωτήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκτυπωτής
            End Get
        End Property

        Public ReadOnly Property ΑντίγραφαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑντίγραφα
            End Get
        End Property

        Public ReadOnly Property ΟμάδαΠαραστατικώνGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΟμάδαΠαραστατικώνGUID
            End Get
        End Property

        Public ReadOnly Property ΕπιρεάζειGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπιρεάζειGUID
            End Get
        End Property

        Public ReadOnly Property ΣκοπόςΔιακίνησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣκοπόςΔιακίνησης
            End Get
        End Property

        Public ReadOnly Property ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητεςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες
            End Get
        End Property

        Public ReadOnly Property ΔιαγραφήΕνδιάμεσουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιαγραφήΕνδιάμεσου
            End Get
        End Property

        Public ReadOnly Property ΕκκρεμότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκκρεμότητα
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςΑριθμητήΑκυρωτικούGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςΑριθμητήΑκυρωτικούGUID
            End Get
        End Property

        Public ReadOnly Property ΕκτύπωσηΣεΤαμειακήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕκτύπωσηΣεΤαμειακή
            End Get
        End Property

        Public ReadOnly Property ΠελάτηςΛιανικήςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠελάτηςΛιανικήςGUID
            End Get
        End Property

        Public ReadOnly Property ΧρησημοποιείΤιμήΛιανικήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρησημοποιείΤιμήΛιανικής
            End Get
        End Property

        Public ReadOnly Property ΑρχείοΤαμειακήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑρχείοΤαμειακής
            End Get
        End Property

        Public ReadOnly Property ΦορητόΤερματικόGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΦορητόΤερματικόGUID
            End Get
        End Property

        Public ReadOnly Property ΕίσπραξηGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕίσπραξηGUID
            End Get
        End Property

        Public ReadOnly Property ΤρόποςΠληρωμήςΓιαΜετρητάGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤρόποςΠληρωμήςΓιαΜετρητάGUID
            End Get
        End Property

        Public ReadOnly Property ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID
            End Get
        End Property

        Public ReadOnly Property ΑΠΧ_GUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΠΧ_GUID
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΑπόPOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΑπόPOS
            End Get
        End Property

        Public ReadOnly Property ΣυστήματοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυστήματος
            End Get
        End Property

        Public ReadOnly Property ΥπολογισμόςΑπόΤελικήΑξίαΓραμμήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΥπολογισμόςΑπόΤελικήΑξίαΓραμμής
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΑπόPDAWiFiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΑπόPDAWiFi
            End Get
        End Property

        Public ReadOnly Property ΗμερολόγιοΛογιστικήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερολόγιοΛογιστικής
            End Get
        End Property

        Public ReadOnly Property ΛογαριασμόςΤαμείουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΛογαριασμόςΤαμείου
            End Get
        End Property

        Public ReadOnly Property ΜοντέλοΣύνδεσηςΓΛGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜοντέλοΣύνδεσηςΓΛGUID
            End Get
        End Property

        Public ReadOnly Property ΣύνδεσηΜεΛογιστικήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣύνδεσηΜεΛογιστική
            End Get
        End Property

        Public ReadOnly Property ΕνεργοποίησηMarkupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕνεργοποίησηMarkup
            End Get
        End Property

        Public ReadOnly Property ΑποστολήSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποστολήSN
            End Get
        End Property

        Public ReadOnly Property ΠαραλαβήSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραλαβήSN
            End Get
        End Property

        Public ReadOnly Property ΕνδοδιακίνησηSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕνδοδιακίνησηSN
            End Get
        End Property

        Public ReadOnly Property ΑναλώσειςSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑναλώσειςSN
            End Get
        End Property

        Public ReadOnly Property ΔαπάνεςSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔαπάνεςSN
            End Get
        End Property

        Public ReadOnly Property ΚΕΠΥΟColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚΕΠΥΟ
            End Get
        End Property

        Public ReadOnly Property Παραστατικό2GUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικό2GUID
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΓιαΦορτωτικέςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΓιαΦορτωτικές
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβιςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβις
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΓιαΣυνεργείοΑυτοκινήτωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΓιαΣυνεργείοΑυτοκινήτων
            End Get
        End Property

        Public ReadOnly Property ΑυτοκίνητοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑυτοκίνητο
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΓιαΗμερολόγιοΜεταφοράςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΓιαΗμερολόγιοΜεταφοράς
            End Get
        End Property

        Public ReadOnly Property ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμής
            End Get
        End Property

        Public ReadOnly Property ΑφοράΕκπτωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑφοράΕκπτωση
            End Get
        End Property

        Public ReadOnly Property ΣεΠαραστατικόΕσωτερικήςΔιακίνησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣεΠαραστατικόΕσωτερικήςΔιακίνησης
            End Get
        End Property

        Public ReadOnly Property ΣυνδεδεμένοςΚωδΠαραστGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυνδεδεμένοςΚωδΠαραστGUID
            End Get
        End Property

        Public ReadOnly Property ΠεριορισμόςΕιδώνΛογΟμάδωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριορισμόςΕιδώνΛογΟμάδων
            End Get
        End Property

        Public ReadOnly Property ΚατηγορίαΣυναλλασσομένωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚατηγορίαΣυναλλασσομένων
            End Get
        End Property

        Public ReadOnly Property ΑποκλειστικόςΥπολογιστήςΠουΤυπώνειColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποκλειστικόςΥπολογιστήςΠουΤυπώνει
            End Get
        End Property

        Public ReadOnly Property Κείμενο1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο1
            End Get
        End Property

        Public ReadOnly Property Κείμενο2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο2
            End Get
        End Property

        Public ReadOnly Property Κείμενο3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο3
            End Get
        End Property

        Public ReadOnly Property Κείμενο4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο4
            End Get
        End Property

        Public ReadOnly Property Κείμενο5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο5
            End Get
        End Property

        Public ReadOnly Property ΔημιουργείΕξόφλησηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔημιουργείΕξόφληση
            End Get
        End Property

        Public ReadOnly Property ΓΓΠΣΚωδικόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΓΓΠΣΚωδικός
            End Get
        End Property
    End Class
    Partial Public Class ΠαραστατικάΠαράμετροιRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΠαραστατικάΠαράμετροι = CType(Me.Table,ΠαραστατικάΠαράμετροιDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.idColumn) = value
            End Set
        End Property

        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Property ΕναλΠεριγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕναλΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕναλΠεριγραφή' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕναλΠεριγραφήColumn) = value
            End Set
        End Property

        Public Property ΑυτόματηΑρίθμηση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑυτόματηΑρίθμησηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑυτόματηΑρίθμηση' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑυτόματηΑρίθμησηColumn) = value
            End Set
        End Property

        Public Property ΚωδικόςΑριθμητήGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςΑριθμητήGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήGUIDColumn) = value
            End Set
        End Property

        Public Property Ανενεργό() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑνενεργόColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ανενεργό' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑνενεργόColumn) = value
            End Set
        End Property

        Public Property ΥποκατάστημαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΥποκατάστημαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΥποκατάστημαGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΥποκατάστημαGUIDColumn) = value
            End Set
        End Property

        Public Property Εκτύπωση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εκτύπωση' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηColumn) = value
            End Set
        End Property

        Public Property ΦόρμαΕκτύπωσης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΦόρμαΕκτύπωσης' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσηςColumn) = value
            End Set
        End Property

        Public Property Εκτυπωτής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτυπωτήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εκτυπωτής' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτυπωτήςColumn) = value
            End Set
        End Property

        Public Property ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn) = value
            End Set
        End Property

        Public Property ΤύποςΣυναλλαγής() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΤύποςΣυναλλαγήςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤύποςΣυναλλαγής' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΤύποςΣυναλλαγήςColumn) = value
            End Set
        End Property

        Public Property ΣΝΤαμειακήςΜηχανής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΣΝΤαμειακήςΜηχανήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣΝΤαμειακήςΜηχανής' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΣΝΤαμειακήςΜηχανήςColumn) = value
            End Set
        End Property

        Public Property ΠαραγωγήςΠαραλαβή() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραλαβήColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραγωγήςΠαραλαβή' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραλαβήColumn) = value
            End Set
        End Property

        Public Property ΠαραγωγήςΑνάλωση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωσηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραγωγήςΑνάλωση' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωσηColumn) = value
            End Set
        End Property

        Public Property ΠαραγωγήςΑνάλωση2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωση2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραγωγήςΑνάλωση2' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωση2Column) = value
            End Set
        End Property

        Public Property ΠαραγωγήςΠαραγωγή() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραγωγήColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραγωγήςΠαραγωγή' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραγωγήColumn) = value
            End Set
        End Property

        Public Property ΜηΤιμολογημένα() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΜηΤιμολογημέναColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜηΤιμολογημένα' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΜηΤιμολογημέναColumn) = value
            End Set
        End Property

        Public Property ΑνεκτέλεστεςΠαραγγελίες() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίεςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑνεκτέλεστεςΠαραγγελίες' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίεςColumn) = value
            End Set
        End Property

        Public Property ΥποχρεωτικήΕμφάνισηΤρΠληρωμής() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΥποχρεωτικήΕμφάνισηΤρΠληρωμήςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΥποχρεωτικήΕμφάνισηΤρΠληρωμής' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΥποχρεωτικήΕμφάνισηΤρΠληρωμήςColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΣΔΑ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΣΔΑColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΣΔΑ' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΣΔΑColumn) = value
            End Set
        End Property

        Public Property ΧρήσηΣΔΕ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΣΔΕColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΣΔΕ' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΣΔΕColumn) = value
            End Set
        End Property

        Public Property ΠροειδοποίησηΓιαΊδιώτης() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠροειδοποίησηΓιαΊδιώτηςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠροειδοποίησηΓιαΊδιώτης' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠροειδοποίησηΓιαΊδιώτηςColumn) = value
            End Set
        End Property

        Public Property ΠρόσημοΠόντων() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠρόσημοΠόντωνColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠρόσημοΠόντων' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠρόσημοΠόντωνColumn) = value
            End Set
        End Property

        Public Property ΜηΤιμολογημένα1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΜηΤιμολογημένα1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜηΤιμολογημένα1' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΜηΤιμολογημένα1Column) = value
            End Set
        End Property

        Public Property ΑνεκτέλεστεςΠαραγγελίες1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίες1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑνεκτέλεστεςΠαραγγελίες1' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίες1Column) = value
            End Set
        End Property

        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςColumn)
        End Function

        Public Sub SetΚωδικόςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕναλΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕναλΠεριγραφήColumn)
        End Function

        Public Sub SetΕναλΠεριγραφήNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕναλΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑυτόματηΑρίθμησηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑυτόματηΑρίθμησηColumn)
        End Function

        Public Sub SetΑυτόματηΑρίθμησηNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑυτόματηΑρίθμησηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςΑριθμητήGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήGUIDColumn)
        End Function

        Public Sub SetΚωδικόςΑριθμητήGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑνενεργόNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑνενεργόColumn)
        End Function

        Public Sub SetΑνενεργόNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑνενεργόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΥποκατάστημαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΥποκατάστημαGUIDColumn)
        End Function

        Public Sub SetΥποκατάστημαGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΥποκατάστημαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕκτύπωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηColumn)
        End Function

        Public Sub SetΕκτύπωσηNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΦόρμαΕκτύπωσηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσηςColumn)
        End Function

        Public Sub SetΦόρμαΕκτύπωσηςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕκτυπωτήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕκτυπωτήςColumn)
        End Function

        Public Sub SetΕκτυπωτήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτυπωτήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑντίγραφαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑντίγραφαColumn)
        End Function

        Public Sub SetΑντίγραφαNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑντίγραφαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΟμάδαΠαραστατικώνGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUIDColumn)
        End Function

        Public Sub SetΟμάδαΠαραστατικώνGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπιρεάζειGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕπιρεάζειGUIDColumn)
        End Function

        Public Sub SetΕπιρεάζειGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕπιρεάζειGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣκοπόςΔιακίνησηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣκοπόςΔιακίνησηςColumn)
        End Function

        Public Sub SetΣκοπόςΔιακίνησηςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣκοπόςΔιακίνησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητεςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητεςColumn)
        End Function

        Public Sub SetΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητεςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητεςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιαγραφήΕνδιάμεσουNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΔιαγραφήΕνδιάμεσουColumn)
        End Function

        Public Sub SetΔιαγραφήΕνδιάμεσουNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΔιαγραφήΕνδιάμεσουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕκκρεμότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕκκρεμότηταColumn)
        End Function

        Public Sub SetΕκκρεμότηταNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕκκρεμότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςΑριθμητήΑκυρωτικούGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήΑκυρωτικούGUIDColumn)
        End Function

        Public Sub SetΚωδικόςΑριθμητήΑκυρωτικούGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήΑκυρωτικούGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕκτύπωσηΣεΤαμειακήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηΣεΤαμειακήColumn)
        End Function

        Public Sub SetΕκτύπωσηΣεΤαμειακήNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηΣεΤαμειακήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠελάτηςΛιανικήςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠελάτηςΛιανικήςGUIDColumn)
        End Function

        Public Sub SetΠελάτηςΛιανικήςGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠελάτηςΛιανικήςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρησημοποιείΤιμήΛιανικήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρησημοποιείΤιμήΛιανικήςColumn)
        End Function

        Public Sub SetΧρησημοποιείΤιμήΛιανικήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρησημοποιείΤιμήΛιανικήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑρχείοΤαμειακήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑρχείοΤαμειακήςColumn)
        End Function

        Public Sub SetΑρχείοΤαμειακήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑρχείοΤαμειακήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΦορητόΤερματικόGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΦορητόΤερματικόGUIDColumn)
        End Function

        Public Sub SetΦορητόΤερματικόGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΦορητόΤερματικόGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕίσπραξηGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕίσπραξηGUIDColumn)
        End Function

        Public Sub SetΕίσπραξηGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕίσπραξηGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤρόποςΠληρωμήςΓιαΜετρητάGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΜετρητάGUIDColumn)
        End Function

        Public Sub SetΤρόποςΠληρωμήςΓιαΜετρητάGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΜετρητάGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUIDColumn)
        End Function

        Public Sub SetΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΠΧ_GUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑΠΧ_GUIDColumn)
        End Function

        Public Sub SetΑΠΧ_GUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑΠΧ_GUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΑπόPOSNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΑπόPOSColumn)
        End Function

        Public Sub SetΧρήσηΑπόPOSNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΑπόPOSColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυστήματοςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣυστήματοςColumn)
        End Function

        Public Sub SetΣυστήματοςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣυστήματοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΥπολογισμόςΑπόΤελικήΑξίαΓραμμήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΥπολογισμόςΑπόΤελικήΑξίαΓραμμήςColumn)
        End Function

        Public Sub SetΥπολογισμόςΑπόΤελικήΑξίαΓραμμήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΥπολογισμόςΑπόΤελικήΑξίαΓραμμήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΑπόPDAWiFiNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΑπόPDAWiFiColumn)
        End Function

        Public Sub SetΧρήσηΑπόPDAWiFiNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΑπόPDAWiFiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερολόγιοΛογιστικήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΗμερολόγιοΛογιστικήςColumn)
        End Function

        Public Sub SetΗμερολόγιοΛογιστικήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΗμερολόγιοΛογιστικήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΛογαριασμόςΤαμείουNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΛογαριασμόςΤαμείουColumn)
        End Function

        Public Sub SetΛογαριασμόςΤαμείουNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΛογαριασμόςΤαμείουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜοντέλοΣύνδεσηςΓΛGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΜοντέλοΣύνδεσηςΓΛGUIDColumn)
        End Function

        Public Sub SetΜοντέλοΣύνδεσηςΓΛGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΜοντέλοΣύνδεσηςΓΛGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣύνδεσηΜεΛογιστικήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣύνδεσηΜεΛογιστικήColumn)
        End Function

        Public Sub SetΣύνδεσηΜεΛογιστικήNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣύνδεσηΜεΛογιστικήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕνεργοποίησηMarkupNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕνεργοποίησηMarkupColumn)
        End Function

        Public Sub SetΕνεργοποίησηMarkupNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕνεργοποίησηMarkupColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποστολήSNNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑποστολήSNColumn)
        End Function

        Public Sub SetΑποστολήSNNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑποστολήSNColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραλαβήSNNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠαραλαβήSNColumn)
        End Function

        Public Sub SetΠαραλαβήSNNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραλαβήSNColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕνδοδιακίνησηSNNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕνδοδιακίνησηSNColumn)
        End Function

        Public Sub SetΕνδοδιακίνησηSNNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕνδοδιακίνησηSNColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑναλώσειςSNNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑναλώσειςSNColumn)
        End Function

        Public Sub SetΑναλώσειςSNNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑναλώσειςSNColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔαπάνεςSNNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΔαπάνεςSNColumn)
        End Function

        Public Sub SetΔαπάνεςSNNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΔαπάνεςSNColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚΕΠΥΟNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΚΕΠΥΟColumn)
        End Function

        Public Sub SetΚΕΠΥΟNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΚΕΠΥΟColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικό2GUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.Παραστατικό2GUIDColumn)
        End Function

        Public Sub SetΠαραστατικό2GUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.Παραστατικό2GUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΓιαΦορτωτικέςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΦορτωτικέςColumn)
        End Function

        Public Sub SetΧρήσηΓιαΦορτωτικέςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΦορτωτικέςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβιςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβιςColumn)
        End Function

        Public Sub SetΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβιςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΠαραλαβήΣυσκευήςΣέρβιςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΓιαΣυνεργείοΑυτοκινήτωνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΣυνεργείοΑυτοκινήτωνColumn)
        End Function

        Public Sub SetΧρήσηΓιαΣυνεργείοΑυτοκινήτωνNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΣυνεργείοΑυτοκινήτωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑυτοκίνητοNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑυτοκίνητοColumn)
        End Function

        Public Sub SetΑυτοκίνητοNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑυτοκίνητοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΓιαΗμερολόγιοΜεταφοράςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΗμερολόγιοΜεταφοράςColumn)
        End Function

        Public Sub SetΧρήσηΓιαΗμερολόγιοΜεταφοράςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΓιαΗμερολόγιοΜεταφοράςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμήςColumn)
        End Function

        Public Sub SetΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΥπολογισμόςΠοσότηταςΑπόΤελικήΑξίαΓραμμήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑφοράΕκπτωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑφοράΕκπτωσηColumn)
        End Function

        Public Sub SetΑφοράΕκπτωσηNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑφοράΕκπτωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣεΠαραστατικόΕσωτερικήςΔιακίνησηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣεΠαραστατικόΕσωτερικήςΔιακίνησηςColumn)
        End Function

        Public Sub SetΣεΠαραστατικόΕσωτερικήςΔιακίνησηςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣεΠαραστατικόΕσωτερικήςΔιακίνησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυνδεδεμένοςΚωδΠαραστGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣυνδεδεμένοςΚωδΠαραστGUIDColumn)
        End Function

        Public Sub SetΣυνδεδεμένοςΚωδΠαραστGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣυνδεδεμένοςΚωδΠαραστGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριορισμόςΕιδώνΛογΟμάδωνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠεριορισμόςΕιδώνΛογΟμάδωνColumn)
        End Function

        Public Sub SetΠεριορισμόςΕιδώνΛογΟμάδωνNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριορισμόςΕιδώνΛογΟμάδωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚατηγορίαΣυναλλασσομένωνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΚατηγορίαΣυναλλασσομένωνColumn)
        End Function

        Public Sub SetΚατηγορίαΣυναλλασσομένωνNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΚατηγορίαΣυναλλασσομένωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποκλειστικόςΥπολογιστήςΠουΤυπώνειNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑποκλειστικόςΥπολογιστήςΠουΤυπώνειColumn)
        End Function

        Public Sub SetΑποκλειστικόςΥπολογιστήςΠουΤυπώνειNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑποκλειστικόςΥπολογιστήςΠουΤυπώνειColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.Κείμενο1Column)
        End Function

        Public Sub SetΚείμενο1Null()
            Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο2Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.Κείμενο2Column)
        End Function

        Public Sub SetΚείμενο2Null()
            Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο3Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.Κείμενο3Column)
        End Function

        Public Sub SetΚείμενο3Null()
            Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο4Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.Κείμενο4Column)
        End Function

        Public Sub SetΚείμενο4Null()
            Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο5Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.Κείμενο5Column)
        End Function

        Public Sub SetΚείμενο5Null()
            Me(Me.tableΠαραστατικάΠαράμετροι.Κείμενο5Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔημιουργείΕξόφλησηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΔημιουργείΕξόφλησηColumn)
        End Function

        Public Sub SetΔημιουργείΕξόφλησηNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΔημιουργείΕξόφλησηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΓΓΠΣΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΚωδικόςColumn)
        End Function

        Public Sub SetΓΓΠΣΚωδικόςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΓΓΠΣΣειράΘεώρησηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησηςColumn)
        End Function

        Public Sub SetΓΓΠΣΣειράΘεώρησηςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήΠαραστατικούNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήΠαραστατικούColumn)
        End Function

        Public Sub SetΠεριγραφήΠαραστατικούNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠεριγραφήΠαραστατικούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυντελεστήςΕσόδωνΕξόδωνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣυντελεστήςΕσόδωνΕξόδωνColumn)
        End Function

        Public Sub SetΣυντελεστήςΕσόδωνΕξόδωνNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣυντελεστήςΕσόδωνΕξόδωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΓιαΠαραλαβήΑπόInternetNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΓιαΠαραλαβήΑπόInternetColumn)
        End Function

        Public Sub SetΓιαΠαραλαβήΑπόInternetNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΓιαΠαραλαβήΑπόInternetColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικούNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικούColumn)
        End Function

        Public Sub SetΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικούNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΚωδικούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφήςColumn)
        End Function

        Public Sub SetΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΦίλτροΛίσταςΑναζήτησηςΒάσειΠεριγραφήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn)
        End Function

        Public Sub SetΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤύποςΣυναλλαγήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΤύποςΣυναλλαγήςColumn)
        End Function

        Public Sub SetΤύποςΣυναλλαγήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΤύποςΣυναλλαγήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣΝΤαμειακήςΜηχανήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΣΝΤαμειακήςΜηχανήςColumn)
        End Function

        Public Sub SetΣΝΤαμειακήςΜηχανήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΣΝΤαμειακήςΜηχανήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραγωγήςΠαραλαβήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραλαβήColumn)
        End Function

        Public Sub SetΠαραγωγήςΠαραλαβήNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραλαβήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραγωγήςΑνάλωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωσηColumn)
        End Function

        Public Sub SetΠαραγωγήςΑνάλωσηNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραγωγήςΑνάλωση2Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωση2Column)
        End Function

        Public Sub SetΠαραγωγήςΑνάλωση2Null()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΑνάλωση2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραγωγήςΠαραγωγήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραγωγήColumn)
        End Function

        Public Sub SetΠαραγωγήςΠαραγωγήNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραγωγήςΠαραγωγήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜηΤιμολογημέναNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΜηΤιμολογημέναColumn)
        End Function

        Public Sub SetΜηΤιμολογημέναNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΜηΤιμολογημέναColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑνεκτέλεστεςΠαραγγελίεςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίεςColumn)
        End Function

        Public Sub SetΑνεκτέλεστεςΠαραγγελίεςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίεςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΥποχρεωτικήΕμφάνισηΤρΠληρωμήςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΥποχρεωτικήΕμφάνισηΤρΠληρωμήςColumn)
        End Function

        Public Sub SetΥποχρεωτικήΕμφάνισηΤρΠληρωμήςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΥποχρεωτικήΕμφάνισηΤρΠληρωμήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΣΔΑNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΣΔΑColumn)
        End Function

        Public Sub SetΧρήσηΣΔΑNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΣΔΑColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΣΔΕNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΣΔΕColumn)
        End Function

        Public Sub SetΧρήσηΣΔΕNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΣΔΕColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠροειδοποίησηΓιαΊδιώτηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠροειδοποίησηΓιαΊδιώτηςColumn)
        End Function

        Public Sub SetΠροειδοποίησηΓιαΊδιώτηςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠροειδοποίησηΓιαΊδιώτηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠρόσημοΠόντωνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΠρόσημοΠόντωνColumn)
        End Function

        Public Sub SetΠρόσημοΠόντωνNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΠρόσημοΠόντωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜηΤιμολογημένα1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΜηΤιμολογημένα1Column)
        End Function

        Public Sub SetΜηΤιμολογημένα1Null()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΜηΤιμολογημένα1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑνεκτέλεστεςΠαραγγελίες1Null() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίες1Column)
        End Function

        Public Sub SetΑνεκτέλεστεςΠαραγγελίες1Null()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑνεκτέλεστεςΠαραγγελίες1Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΠαραστατικάΠαράμετροιRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΠαραστατικάΠαράμετροιRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΠαραστατικάΠαράμετροιRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΠαραστατικάΠαράμετροιRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ΣυναλΚατΦΠΑDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΣυναλΚατΦΠΑRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΣυναλΚατΦΠΑ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφή
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΣυναλΚατΦΠΑRow
            Get
                Return CType(Me.Rows(index),ΣυναλΚατΦΠΑRow)
            End Get
        End Property

        Public Event ΣυναλΚατΦΠΑRowChanging As ΣυναλΚατΦΠΑRowChangeEventHandler

        Public Event ΣυναλΚατΦΠΑRowChanged As ΣυναλΚατΦΠΑRowChangeEventHandler

        Public Event ΣυναλΚατΦΠΑRowDeleting As ΣυναλΚατΦΠΑRowChangeEventHandler

        Public Event ΣυναλΚατΦΠΑRowDeleted As ΣυναλΚατΦΠΑRowChangeEventHandler

        Public Overloads Sub AddΣυναλΚατΦΠΑRow(ByVal row As ΣυναλΚατΦΠΑRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΣυναλΚατΦΠΑRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String) As ΣυναλΚατΦΠΑRow
            Dim rowΣυναλΚατΦΠΑRow As ΣυναλΚατΦΠΑRow = CType(Me.NewRow,ΣυναλΚατΦΠΑRow)
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή}
            rowΣυναλΚατΦΠΑRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΣυναλΚατΦΠΑRow)
            Return rowΣυναλΚατΦΠΑRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΣυναλΚατΦΠΑRow
            Return CType(Me.Rows.Find(New Object() {id}),ΣυναλΚατΦΠΑRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΣυναλΚατΦΠΑDataTable = CType(MyBase.Clone,ΣυναλΚατΦΠΑDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΣυναλΚατΦΠΑDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΣυναλΚατΦΠΑRow() As ΣυναλΚατΦΠΑRow
            Return CType(Me.NewRow,ΣυναλΚατΦΠΑRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΣυναλΚατΦΠΑRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΣυναλΚατΦΠΑRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΣυναλΚατΦΠΑRowChanged(Me, New ΣυναλΚατΦΠΑRowChangeEvent(CType(e.Row,ΣυναλΚατΦΠΑRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΣυναλΚατΦΠΑRowChanging(Me, New ΣυναλΚατΦΠΑRowChangeEvent(CType(e.Row,ΣυναλΚατΦΠΑRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΣυναλΚατΦΠΑRowDeleted(Me, New ΣυναλΚατΦΠΑRowChangeEvent(CType(e.Row,ΣυναλΚατΦΠΑRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΣυναλΚατΦΠΑRowDeleting(Me, New ΣυναλΚατΦΠΑRowChangeEvent(CType(e.Row,ΣυναλΚατΦΠΑRow), e.Action))
        End Sub

        Public Sub RemoveΣυναλΚατΦΠΑRow(ByVal row As ΣυναλΚατΦΠΑRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΣυναλΚατΦΠΑRow
        Inherits Global.System.Data.DataRow

        Private tableΣυναλΚατΦΠΑ As ΣυναλΚατΦΠΑDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΣυναλΚατΦΠΑ = CType(Me.Table,ΣυναλΚατΦΠΑDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΣυναλΚατΦΠΑ.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΣυναλΚατΦΠΑ.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλΚατΦΠΑ.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΣυναλΚατΦΠΑ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλΚατΦΠΑ.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλΚατΦΠΑ.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΣυναλΚατΦΠΑ.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΣυναλΚατΦΠΑRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΣυναλΚατΦΠΑRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΣυναλΚατΦΠΑRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΣυναλΚατΦΠΑRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ΤρόποιΠληρωμήςDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΤρόποιΠληρωμήςRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Private columnΕμφάνισηΚίνησηςΕίσπραξης As Global.System.Data.DataColumn

        Private columnΠαραστατικούΚωδικόςGUID As Global.System.Data.DataColumn

        Private columnΗμέρεςΕξόφλησης As Global.System.Data.DataColumn

        Private columnΠαραστατικούΚωδικόςGUIDΑγορών As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΤρόποιΠληρωμής"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφή
            End Get
        End Property

        Public ReadOnly Property ΕμφάνισηΚίνησηςΕίσπραξηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕμφάνισηΚίνησηςΕίσπραξης
            End Get
        End Property

        Public ReadOnly Property ΠαραστατικούΚωδικόςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικούΚωδικόςGUID
            End Get
        End Property

        Public ReadOnly Property ΗμέρεςΕξόφλησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμέρεςΕξόφλησης
            End Get
        End Property

        Public ReadOnly Property ΠαραστατικούΚωδικόςGUIDΑγορώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικούΚωδικόςGUIDΑγορών
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΤρόποιΠληρωμήςRow
            Get
                Return CType(Me.Rows(index),ΤρόποιΠληρωμήςRow)
            End Get
        End Property

        Public Event ΤρόποιΠληρωμήςRowChanging As ΤρόποιΠληρωμήςRowChangeEventHandler

        Public Event ΤρόποιΠληρωμήςRowChanged As ΤρόποιΠληρωμήςRowChangeEventHandler

        Public Event ΤρόποιΠληρωμήςRowDeleting As ΤρόποιΠληρωμήςRowChangeEventHandler

        Public Event ΤρόποιΠληρωμήςRowDeleted As ΤρόποιΠληρωμήςRowChangeEventHandler

        Public Overloads Sub AddΤρόποιΠληρωμήςRow(ByVal row As ΤρόποιΠληρωμήςRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΤρόποιΠληρωμήςRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String, ByVal ΕμφάνισηΚίνησηςΕίσπραξης As Boolean, ByVal ΠαραστατικούΚωδικόςGUID As Global.System.Guid, ByVal ΗμέρεςΕξόφλησης As Integer, ByVal ΠαραστατικούΚωδικόςGUIDΑγορών As Global.System.Guid) As ΤρόποιΠληρωμήςRow
            Dim rowΤρόποιΠληρωμήςRow As ΤρόποιΠληρωμήςRow = CType(Me.NewRow,ΤρόποιΠληρωμήςRow)
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή, ΕμφάνισηΚίνησηςΕίσπραξης, ΠαραστατικούΚωδικόςGUID, ΗμέρεςΕξόφλησης, ΠαραστατικούΚωδικόςGUIDΑγορών}
            rowΤρόποιΠληρωμήςRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΤρόποιΠληρωμήςRow)
            Return rowΤρόποιΠληρωμήςRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΤρόποιΠληρωμήςRow
            Return CType(Me.Rows.Find(New Object() {id}),ΤρόποιΠληρωμήςRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΤρόποιΠληρωμήςDataTable = CType(MyBase.Clone,ΤρόποιΠληρωμήςDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΤρόποιΠληρωμήςDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnΕμφάνισηΚίνησηςΕίσπραξης = MyBase.Columns("ΕμφάνισηΚίνησηςΕίσπραξης")
            Me.columnΠαραστατικούΚωδικόςGUID = MyBase.Columns("ΠαραστατικούΚωδικόςGUID")
            Me.columnΗμέρεςΕξόφλησης = MyBase.Columns("ΗμέρεςΕξόφλησης")
            Me.columnΠαραστατικούΚωδικόςGUIDΑγορών = MyBase.Columns("ΠαραστατικούΚωδικόςGUIDΑγορών")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.columnΕμφάνισηΚίνησηςΕίσπραξης = New Global.System.Data.DataColumn("ΕμφάνισηΚίνησηςΕίσπραξης", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕμφάνισηΚίνησηςΕίσπραξης)
            Me.columnΠαραστατικούΚωδικόςGUID = New Global.System.Data.DataColumn("ΠαραστατικούΚωδικόςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικούΚωδικόςGUID)
            Me.columnΗμέρεςΕξόφλησης = New Global.System.Data.DataColumn("ΗμέρεςΕξόφλησης", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΗμέρεςΕξόφλησης)
            Me.columnΠαραστατικούΚωδικόςGUIDΑγορών = New Global.System.Data.DataColumn("ΠαραστατικούΚωδικόςGUIDΑγορών", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠαραστατικούΚωδικόςGUIDΑγορών)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΤρόποιΠληρωμήςRow() As ΤρόποιΠληρωμήςRow
            Return CType(Me.NewRow,ΤρόποιΠληρωμήςRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΤρόποιΠληρωμήςRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΤρόποιΠληρωμήςRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΤρόποιΠληρωμήςRowChanged(Me, New ΤρόποιΠληρωμήςRowChangeEvent(CType(e.Row,ΤρόποιΠληρωμήςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΤρόποιΠληρωμήςRowChanging(Me, New ΤρόποιΠληρωμήςRowChangeEvent(CType(e.Row,ΤρόποιΠληρωμήςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΤρόποιΠληρωμήςRowDeleted(Me, New ΤρόποιΠληρωμήςRowChangeEvent(CType(e.Row,ΤρόποιΠληρωμήςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΤρόποιΠληρωμήςRowDeleting(Me, New ΤρόποιΠληρωμήςRowChangeEvent(CType(e.Row,ΤρόποιΠληρωμήςRow), e.Action))
        End Sub

        Public Sub RemoveΤρόποιΠληρωμήςRow(ByVal row As ΤρόποιΠληρωμήςRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΤρόποιΠληρωμήςRow
        Inherits Global.System.Data.DataRow

        Private tableΤρόποιΠληρωμής As ΤρόποιΠληρωμήςDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΤρόποιΠληρωμής = CType(Me.Table,ΤρόποιΠληρωμήςDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΤρόποιΠληρωμής.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΤρόποιΠληρωμής.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΤρόποιΠληρωμής.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΤρόποιΠληρωμής' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΤρόποιΠληρωμής.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Property ΕμφάνισηΚίνησηςΕίσπραξης() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΤρόποιΠληρωμής.ΕμφάνισηΚίνησηςΕίσπραξηςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕμφάνισηΚίνησηςΕίσπραξης' in table 'ΤρόποιΠληρωμής' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΤρόποιΠληρωμής.ΕμφάνισηΚίνησηςΕίσπραξηςColumn) = value
            End Set
        End Property

        Public Property ΠαραστατικούΚωδικόςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικούΚωδικόςGUID' in table 'ΤρόποιΠληρωμής' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDColumn) = value
            End Set
        End Property

        Public Property ΗμέρεςΕξόφλησης() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΤρόποιΠληρωμής.ΗμέρεςΕξόφλησηςColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμέρεςΕξόφλησης' in table 'ΤρόποιΠληρωμής' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΤρόποιΠληρωμής.ΗμέρεςΕξόφλησηςColumn) = value
            End Set
        End Property

        Public Property ΠαραστατικούΚωδικόςGUIDΑγορών() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDΑγορώνColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικούΚωδικόςGUIDΑγορών' in table 'ΤρόποιΠληρωμής' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDΑγορώνColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΤρόποιΠληρωμής.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΤρόποιΠληρωμής.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕμφάνισηΚίνησηςΕίσπραξηςNull() As Boolean
            Return Me.IsNull(Me.tableΤρόποιΠληρωμής.ΕμφάνισηΚίνησηςΕίσπραξηςColumn)
        End Function

        Public Sub SetΕμφάνισηΚίνησηςΕίσπραξηςNull()
            Me(Me.tableΤρόποιΠληρωμής.ΕμφάνισηΚίνησηςΕίσπραξηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικούΚωδικόςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDColumn)
        End Function

        Public Sub SetΠαραστατικούΚωδικόςGUIDNull()
            Me(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμέρεςΕξόφλησηςNull() As Boolean
            Return Me.IsNull(Me.tableΤρόποιΠληρωμής.ΗμέρεςΕξόφλησηςColumn)
        End Function

        Public Sub SetΗμέρεςΕξόφλησηςNull()
            Me(Me.tableΤρόποιΠληρωμής.ΗμέρεςΕξόφλησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικούΚωδικόςGUIDΑγορώνNull() As Boolean
            Return Me.IsNull(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDΑγορώνColumn)
        End Function

        Public Sub SetΠαραστατικούΚωδικόςGUIDΑγορώνNull()
            Me(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDΑγορώνColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΤρόποιΠληρωμήςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΤρόποιΠληρωμήςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΤρόποιΠληρωμήςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΤρόποιΠληρωμήςRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    Partial Public Class AppParamsDataTable

        Private columnid As Global.System.Data.DataColumn

        Private columnΤίτλος1 As Global.System.Data.DataColumn

        Private columnΤίτλος2 As Global.System.Data.DataColumn

        Private columnΔιεύθυνση1 As Global.System.Data.DataColumn

        Private columnΔιεύθυνση2 As Global.System.Data.DataColumn

        Private columnΤΚ As Global.System.Data.DataColumn

        Private columnΠόλη As Global.System.Data.DataColumn

        Private columnΠεριοχή As Global.System.Data.DataColumn

        Private columnΤηλέφωνο As Global.System.Data.DataColumn

        Private columnΔΟΥ As Global.System.Data.DataColumn

        Private columnΑΦΜ As Global.System.Data.DataColumn

        Private columnDataBaseVersion As Global.System.Data.DataColumn

        Private columnΠαραστGUIDΧρέωσηςΣυναλ As Global.System.Data.DataColumn

        Private columnΠαραστGUIDΠίστωσηςΣυναλ As Global.System.Data.DataColumn

        Private columnΠαραστGUIDΑπογραφΑποθ As Global.System.Data.DataColumn

        Private columnGUIDΣυναλΕμείς As Global.System.Data.DataColumn

        Private columnΠαραστGUIDΔιορθωτικήΑποθ As Global.System.Data.DataColumn

        Private columnΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών As Global.System.Data.DataColumn

        Private columnΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ As Global.System.Data.DataColumn

        Private columnΟμάδαΜενού As Global.System.Data.DataColumn

        Private columnΥποκατάστημαGUID As Global.System.Data.DataColumn

        Private columnΠαραστGUIDΣύνθεση As Global.System.Data.DataColumn

        Private columnΚωδικόςΔΟΥ As Global.System.Data.DataColumn

        Private columnΔεκαδικάΠοσοτήτων As Global.System.Data.DataColumn

        Private columnΔεκαδικάΤιμών As Global.System.Data.DataColumn

        Private columnΔεκαδικάΑξιών As Global.System.Data.DataColumn

        Private columnΔεκαδικάΠοσοστών As Global.System.Data.DataColumn

        Private columnΑυτόματηΔιόρθωσηΕλληνικών As Global.System.Data.DataColumn

        Private columnΛογιστικοποίησηΕως As Global.System.Data.DataColumn

        Private columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικής As Global.System.Data.DataColumn

        Private columnΕλεγχοςΥπολοίπουΕίδους As Global.System.Data.DataColumn

        Private columnΕλεγχοςΥπολοίπουΠαρτίδας As Global.System.Data.DataColumn

        Private columnΕλεγχοςΗμερομηνίαςΠαρτίδας As Global.System.Data.DataColumn

        Private columnΕλεγχοςΥπολοίπουΣΝ As Global.System.Data.DataColumn

        Private columnΕλεγχοςΥπολοίπουΣυναλ As Global.System.Data.DataColumn

        Private columnΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα As Global.System.Data.DataColumn

        Private columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού As Global.System.Data.DataColumn

        Private columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού As Global.System.Data.DataColumn

        Private columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού As Global.System.Data.DataColumn

        Private columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού As Global.System.Data.DataColumn

        Private columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού As Global.System.Data.DataColumn

        Private columnΔιαχωριστικόΛογαριασμώνΛογιστικής As Global.System.Data.DataColumn

        Private columnΚλειδωμένηΑναλογίαΜεΕναλλΜΜ As Global.System.Data.DataColumn

        Private columnΑρθραΚαιΑπόΤαΑκυρωμένα As Global.System.Data.DataColumn

        Private columnΟχιΕλληνικάΣτονΚωδικόΕίδους As Global.System.Data.DataColumn

        Private columnΧρήσηΤιμοκαταλόγων As Global.System.Data.DataColumn

        Private columnΧρήσηΚρατήσεων As Global.System.Data.DataColumn

        Private columnΠεριγραφήΜονΜέτρησης As Global.System.Data.DataColumn

        Private columnΧρήσηΑυτοκινήτων As Global.System.Data.DataColumn

        Private columnΧρήσηΣειριακών As Global.System.Data.DataColumn

        Private columnΧρήσηΠαρτίδων As Global.System.Data.DataColumn

        Private columnΧρήσηWiFiΜετρήσεων As Global.System.Data.DataColumn

        Private columnΧρήσηΕιδώνDropDown As Global.System.Data.DataColumn

        Private columnΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους As Global.System.Data.DataColumn

        Private columnΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους As Global.System.Data.DataColumn

        Private columnΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους As Global.System.Data.DataColumn

        Private columnΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους As Global.System.Data.DataColumn

        Private columnΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους As Global.System.Data.DataColumn

        Private columnΤιμήΠόντου As Global.System.Data.DataColumn

        Private columnDC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx As Global.System.Data.DataColumn

        Private columnDC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας As Global.System.Data.DataColumn

        Private columnDC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς As Global.System.Data.DataColumn

        Private columnDC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx As Global.System.Data.DataColumn

        Private columnΠοσοστόΈκπτωσηςΣεΠόντους As Global.System.Data.DataColumn

        Private columnΔιαθέσιμηΜεταβολήΑξίαςΜετρητών As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AppParams"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property Τίτλος1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤίτλος1
            End Get
        End Property

        Public ReadOnly Property Τίτλος2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤίτλος2
            End Get
        End Property

        Public ReadOnly Property Διεύθυνση1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιεύθυνση1
            End Get
        End Property

        Public ReadOnly Property Διεύθυνση2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιεύθυνση2
            End Get
        End Property

        Public ReadOnly Property ΤΚColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤΚ
            End Get
        End Property

        Public ReadOnly Property ΠόληColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠόλη
            End Get
        End Property

        Public ReadOnly Property ΠεριοχήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριοχή
            End Get
        End Property

        Public ReadOnly Property ΤηλέφωνοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤηλέφωνο
            End Get
        End Property

        Public ReadOnly Property ΔΟΥColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔΟΥ
            End Get
        End Property

        Public ReadOnly Property ΑΦΜColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΦΜ
            End Get
        End Property

        Public ReadOnly Property DataBaseVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataBaseVersion
            End Get
        End Property

        Public ReadOnly Property ΠαραστGUIDΧρέωσηςΣυναλColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστGUIDΧρέωσηςΣυναλ
            End Get
        End Property

        Public ReadOnly Property ΠαραστGUIDΠίστωσηςΣυναλColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστGUIDΠίστωσηςΣυναλ
            End Get
        End Property

        Public ReadOnly Property ΠαραστGUIDΑπογραφΑποθColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστGUIDΑπογραφΑποθ
            End Get
        End Property

        Public ReadOnly Property GUIDΣυναλΕμείςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGUIDΣυναλΕμείς
            End Get
        End Property

        Public ReadOnly Property ΠαραστGUIDΔιορθωτικήΑποθColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστGUIDΔιορθωτικήΑποθ
            End Get
        End Property

        Public ReadOnly Property ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών
            End Get
        End Property

        Public ReadOnly Property ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ
            End Get
        End Property

        Public ReadOnly Property ΟμάδαΜενούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΟμάδαΜενού
            End Get
        End Property

        Public ReadOnly Property ΥποκατάστημαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΥποκατάστημαGUID
            End Get
        End Property

        Public ReadOnly Property ΠαραστGUIDΣύνθεσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστGUIDΣύνθεση
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςΔΟΥColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςΔΟΥ
            End Get
        End Property

        Public ReadOnly Property ΔεκαδικάΠοσοτήτωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔεκαδικάΠοσοτήτων
            End Get
        End Property

        Public ReadOnly Property ΔεκαδικάΤιμώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔεκαδικάΤιμών
            End Get
        End Property

        Public ReadOnly Property ΔεκαδικάΑξιώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔεκαδικάΑξιών
            End Get
        End Property

        Public ReadOnly Property ΔεκαδικάΠοσοστώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔεκαδικάΠοσοστών
            End Get
        End Property

        Public ReadOnly Property ΑυτόματηΔιόρθωσηΕλληνικώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑυτόματηΔιόρθωσηΕλληνικών
            End Get
        End Property

        Public ReadOnly Property ΛογιστικοποίησηΕωςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΛογιστικοποίησηΕως
            End Get
        End Property

        Public ReadOnly Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικής
            End Get
        End Property

        Public ReadOnly Property ΕλεγχοςΥπολοίπουΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕλεγχοςΥπολοίπουΕίδους
            End Get
        End Property

        Public ReadOnly Property ΕλεγχοςΥπολοίπουΠαρτίδαςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕλεγχοςΥπολοίπουΠαρτίδας
            End Get
        End Property

        Public ReadOnly Property ΕλεγχοςΗμερομηνίαςΠαρτίδαςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕλεγχοςΗμερομηνίαςΠαρτίδας
            End Get
        End Property

        Public ReadOnly Property ΕλεγχοςΥπολοίπουΣΝColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕλεγχοςΥπολοίπουΣΝ
            End Get
        End Property

        Public ReadOnly Property ΕλεγχοςΥπολοίπουΣυναλColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕλεγχοςΥπολοίπουΣυναλ
            End Get
        End Property

        Public ReadOnly Property ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα
            End Get
        End Property

        Public ReadOnly Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού
            End Get
        End Property

        Public ReadOnly Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού
            End Get
        End Property

        Public ReadOnly Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού
            End Get
        End Property

        Public ReadOnly Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού
            End Get
        End Property

        Public ReadOnly Property ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού
            End Get
        End Property

        Public ReadOnly Property ΔιαχωριστικόΛογαριασμώνΛογιστικήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιαχωριστικόΛογαριασμώνΛογιστικής
            End Get
        End Property

        Public ReadOnly Property ΚλειδωμένηΑναλογίαΜεΕναλλΜΜColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚλειδωμένηΑναλογίαΜεΕναλλΜΜ
            End Get
        End Property

        Public ReadOnly Property ΑρθραΚαιΑπόΤαΑκυρωμέναColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑρθραΚαιΑπόΤαΑκυρωμένα
            End Get
        End Property

        Public ReadOnly Property ΟχιΕλληνικάΣτονΚωδικόΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΟχιΕλληνικάΣτονΚωδικόΕίδους
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΤιμοκαταλόγωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΤιμοκαταλόγων
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΚρατήσεωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΚρατήσεων
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήΜονΜέτρησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφήΜονΜέτρησης
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΑυτοκινήτωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΑυτοκινήτων
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΣειριακώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΣειριακών
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΠαρτίδωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΠαρτίδων
            End Get
        End Property

        Public ReadOnly Property ΧρήσηWiFiΜετρήσεωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηWiFiΜετρήσεων
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΕιδώνDropDownColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΕιδώνDropDown
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους
            End Get
        End Property

        Public ReadOnly Property ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους
            End Get
        End Property

        Public ReadOnly Property ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους
            End Get
        End Property

        Public ReadOnly Property ΤιμήΠόντουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤιμήΠόντου
            End Get
        End Property

        Public ReadOnly Property DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx
            End Get
        End Property

        Public ReadOnly Property DC_Service_Evteno2Labels_Εκτυπωτής_ΕτικέταςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας
            End Get
        End Property

        Public ReadOnly Property DC_Service_Evteno2Labels_Εκτυπωτής_ΑναφοράςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς
            End Get
        End Property

        Public ReadOnly Property DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx
            End Get
        End Property

        Public ReadOnly Property ΠοσοστόΈκπτωσηςΣεΠόντουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠοσοστόΈκπτωσηςΣεΠόντους
            End Get
        End Property

        Public ReadOnly Property ΔιαθέσιμηΜεταβολήΑξίαςΜετρητώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιαθέσιμηΜεταβολήΑξίαςΜετρητών
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AppParamsRow
            Get
                Return CType(Me.Rows(index),AppParamsRow)
            End Get
        End Property

        Public Event AppParamsRowChanging As AppParamsRowChangeEventHandler

        Public Event AppParamsRowChanged As AppParamsRowChangeEventHandler

        Public Event AppParamsRowDeleting As AppParamsRowChangeEventHandler

        Public Event AppParamsRowDeleted As AppParamsRowChangeEventHandler

        Public Overloads Sub AddAppParamsRow(ByVal row As AppParamsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAppParamsRow(ByVal id As Global.System.Guid, ByVal Τίτλος1 As String, ByVal Τίτλος2 As String, ByVal Διεύθυνση1 As String, ByVal Διεύθυνση2 As String, ByVal ΤΚ As String, ByVal Πόλη As String, ByVal Περιοχή As String, ByVal Τηλέφωνο As String, ByVal ΔΟΥ As String, ByVal ΑΦΜ As String, ByVal DataBaseVersion As String, ByVal ΠαραστGUIDΧρέωσηςΣυναλ As Global.System.Guid, ByVal ΠαραστGUIDΠίστωσηςΣυναλ As Global.System.Guid, ByVal ΠαραστGUIDΑπογραφΑποθ As Global.System.Guid, ByVal GUIDΣυναλΕμείς As Global.System.Guid, ByVal ΠαραστGUIDΔιορθωτικήΑποθ As Global.System.Guid, ByVal ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών As Integer, ByVal ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ As Integer, ByVal ΟμάδαΜενού As String, ByVal ΥποκατάστημαGUID As Global.System.Guid, ByVal ΠαραστGUIDΣύνθεση As Global.System.Guid, ByVal ΚωδικόςΔΟΥ As String, ByVal ΔεκαδικάΠοσοτήτων As Integer, ByVal ΔεκαδικάΤιμών As Integer, ByVal ΔεκαδικάΑξιών As Integer, ByVal ΔεκαδικάΠοσοστών As Integer, ByVal ΑυτόματηΔιόρθωσηΕλληνικών As Boolean, ByVal ΛογιστικοποίησηΕως As Date, ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής As Integer, ByVal ΕλεγχοςΥπολοίπουΕίδους As Integer, ByVal ΕλεγχοςΥπολοίπουΠαρτίδας As Integer, ByVal ΕλεγχοςΗμερομηνίαςΠαρτίδας As Integer, ByVal ΕλεγχοςΥπολοίπουΣΝ As Integer, ByVal ΕλεγχοςΥπολοίπουΣυναλ As Integer, ByVal ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα As Integer, ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού As Integer, ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού As Integer, ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού As Integer, ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού As Integer, ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού As Integer, ByVal ΔιαχωριστικόΛογαριασμώνΛογιστικής As String, ByVal ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ As Boolean, ByVal ΑρθραΚαιΑπόΤαΑκυρωμένα As Boolean, ByVal ΟχιΕλληνικάΣτονΚωδικόΕίδους As Boolean, ByVal ΧρήσηΤιμοκαταλόγων As Boolean, ByVal ΧρήσηΚρατήσεων As Boolean, ByVal ΠεριγραφήΜονΜέτρησης As String, ByVal ΧρήσηΑυτοκινήτων As Boolean, ByVal ΧρήσηΣειριακών As Boolean, ByVal ΧρήσηΠαρτίδων As Boolean, ByVal ΧρήσηWiFiΜετρήσεων As Boolean, ByVal ΧρήσηΕιδώνDropDown As Boolean, ByVal ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους As Boolean, ByVal ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους As Boolean, ByVal ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους As Boolean, ByVal ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους As Boolean, ByVal ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους As Boolean, ByVal ΤιμήΠόντου As Decimal, ByVal DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx As String, ByVal DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας As String, ByVal DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς As String, ByVal DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx As String, ByVal ΠοσοστόΈκπτωσηςΣεΠόντους As Decimal, ByVal ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών As Boolean) As AppParamsRow
            Dim rowAppParamsRow As AppParamsRow = CType(Me.NewRow,AppParamsRow)
            Dim columnValuesArray() As Object = New Object() {id, Τίτλος1, Τίτλος2, Διεύθυνση1, Διεύθυνση2, ΤΚ, Πόλη, Περιοχή, Τηλέφωνο, ΔΟΥ, ΑΦΜ, DataBaseVersion, ΠαραστGUIDΧρέωσηςΣυναλ, ΠαραστGUIDΠίστωσηςΣυναλ, ΠαραστGUIDΑπογραφΑποθ, GUIDΣυναλΕμείς, ΠαραστGUIDΔιορθωτικήΑποθ, ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών, ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ, ΟμάδαΜενού, ΥποκατάστημαGUID, ΠαραστGUIDΣύνθεση, ΚωδικόςΔΟΥ, ΔεκαδικάΠοσοτήτων, ΔεκαδικάΤιμών, ΔεκαδικάΑξιών, ΔεκαδικάΠοσοστών, ΑυτόματηΔιόρθωσηΕλληνικών, ΛογιστικοποίησηΕως, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής, ΕλεγχοςΥπολοίπουΕίδους, ΕλεγχοςΥπολοίπουΠαρτίδας, ΕλεγχοςΗμερομηνίαςΠαρτίδας, ΕλεγχοςΥπολοίπουΣΝ, ΕλεγχοςΥπολοίπουΣυναλ, ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού, ΔιαχωριστικόΛογαριασμώνΛογιστικής, ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ, ΑρθραΚαιΑπόΤαΑκυρωμένα, ΟχιΕλληνικάΣτονΚωδικόΕίδους, ΧρήσηΤιμοκαταλόγων, ΧρήσηΚρατήσεων, ΠεριγραφήΜονΜέτρησης, ΧρήσηΑυτοκινήτων, ΧρήσηΣειριακών, ΧρήσηΠαρτίδων, ΧρήσηWiFiΜετρήσεων, ΧρήσηΕιδώνDropDown, ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους, ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους, ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους, ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους, ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους, ΤιμήΠόντου, DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx, DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας, DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς, DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx, ΠοσοστόΈκπτωσηςΣεΠόντους, ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών}
            rowAppParamsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAppParamsRow)
            Return rowAppParamsRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As AppParamsRow
            Return CType(Me.Rows.Find(New Object() {id}),AppParamsRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AppParamsDataTable = CType(MyBase.Clone,AppParamsDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AppParamsDataTable()
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AppParamsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent AppParamsRowChanged(Me, New AppParamsRowChangeEvent(CType(e.Row,AppParamsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AppParamsRowChanging(Me, New AppParamsRowChangeEvent(CType(e.Row,AppParamsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AppParamsRowDeleted(Me, New AppParamsRowChangeEvent(CType(e.Row,AppParamsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AppParamsRowDeleting(Me, New AppParamsRowChangeEvent(CType(e.Row,AppParamsRow), e.Action))
        End Sub

        Public Sub RemoveAppParamsRow(ByVal row As AppParamsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class AppParamsRow

        Public Property ΠοσοστόΈκπτωσηςΣεΠόντους() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΠοσοστόΈκπτωσηςΣεΠόντουςColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠοσοστόΈκπτωσηςΣεΠόντους' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΠοσοστόΈκπτωσηςΣεΠόντουςColumn) = value
            End Set
        End Property

        Public Property ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAppParams.ΔιαθέσιμηΜεταβολήΑξίαςΜετρητώνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών' in table 'AppParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppParams.ΔιαθέσιμηΜεταβολήΑξίαςΜετρητώνColumn) = value
            End Set
        End Property

        Public Function IsΤίτλος1Null() As Boolean
            Return Me.IsNull(Me.tableAppParams.Τίτλος1Column)
        End Function

        Public Sub SetΤίτλος1Null()
            Me(Me.tableAppParams.Τίτλος1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤίτλος2Null() As Boolean
            Return Me.IsNull(Me.tableAppParams.Τίτλος2Column)
        End Function

        Public Sub SetΤίτλος2Null()
            Me(Me.tableAppParams.Τίτλος2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιεύθυνση1Null() As Boolean
            Return Me.IsNull(Me.tableAppParams.Διεύθυνση1Column)
        End Function

        Public Sub SetΔιεύθυνση1Null()
            Me(Me.tableAppParams.Διεύθυνση1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιεύθυνση2Null() As Boolean
            Return Me.IsNull(Me.tableAppParams.Διεύθυνση2Column)
        End Function

        Public Sub SetΔιεύθυνση2Null()
            Me(Me.tableAppParams.Διεύθυνση2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤΚNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΤΚColumn)
        End Function

        Public Sub SetΤΚNull()
            Me(Me.tableAppParams.ΤΚColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠόληNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠόληColumn)
        End Function

        Public Sub SetΠόληNull()
            Me(Me.tableAppParams.ΠόληColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριοχήNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠεριοχήColumn)
        End Function

        Public Sub SetΠεριοχήNull()
            Me(Me.tableAppParams.ΠεριοχήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤηλέφωνοNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΤηλέφωνοColumn)
        End Function

        Public Sub SetΤηλέφωνοNull()
            Me(Me.tableAppParams.ΤηλέφωνοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔΟΥNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΔΟΥColumn)
        End Function

        Public Sub SetΔΟΥNull()
            Me(Me.tableAppParams.ΔΟΥColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΦΜNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΑΦΜColumn)
        End Function

        Public Sub SetΑΦΜNull()
            Me(Me.tableAppParams.ΑΦΜColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataBaseVersionNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.DataBaseVersionColumn)
        End Function

        Public Sub SetDataBaseVersionNull()
            Me(Me.tableAppParams.DataBaseVersionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστGUIDΧρέωσηςΣυναλNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠαραστGUIDΧρέωσηςΣυναλColumn)
        End Function

        Public Sub SetΠαραστGUIDΧρέωσηςΣυναλNull()
            Me(Me.tableAppParams.ΠαραστGUIDΧρέωσηςΣυναλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστGUIDΠίστωσηςΣυναλNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠαραστGUIDΠίστωσηςΣυναλColumn)
        End Function

        Public Sub SetΠαραστGUIDΠίστωσηςΣυναλNull()
            Me(Me.tableAppParams.ΠαραστGUIDΠίστωσηςΣυναλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστGUIDΑπογραφΑποθNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠαραστGUIDΑπογραφΑποθColumn)
        End Function

        Public Sub SetΠαραστGUIDΑπογραφΑποθNull()
            Me(Me.tableAppParams.ΠαραστGUIDΑπογραφΑποθColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGUIDΣυναλΕμείςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.GUIDΣυναλΕμείςColumn)
        End Function

        Public Sub SetGUIDΣυναλΕμείςNull()
            Me(Me.tableAppParams.GUIDΣυναλΕμείςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστGUIDΔιορθωτικήΑποθNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠαραστGUIDΔιορθωτικήΑποθColumn)
        End Function

        Public Sub SetΠαραστGUIDΔιορθωτικήΑποθNull()
            Me(Me.tableAppParams.ΠαραστGUIDΔιορθωτικήΑποθColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδώνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδώνColumn)
        End Function

        Public Sub SetΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδώνNull()
            Me(Me.tableAppParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλColumn)
        End Function

        Public Sub SetΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλNull()
            Me(Me.tableAppParams.ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΟμάδαΜενούNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΟμάδαΜενούColumn)
        End Function

        Public Sub SetΟμάδαΜενούNull()
            Me(Me.tableAppParams.ΟμάδαΜενούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΥποκατάστημαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΥποκατάστημαGUIDColumn)
        End Function

        Public Sub SetΥποκατάστημαGUIDNull()
            Me(Me.tableAppParams.ΥποκατάστημαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστGUIDΣύνθεσηNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠαραστGUIDΣύνθεσηColumn)
        End Function

        Public Sub SetΠαραστGUIDΣύνθεσηNull()
            Me(Me.tableAppParams.ΠαραστGUIDΣύνθεσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςΔΟΥNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΚωδικόςΔΟΥColumn)
        End Function

        Public Sub SetΚωδικόςΔΟΥNull()
            Me(Me.tableAppParams.ΚωδικόςΔΟΥColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔεκαδικάΠοσοτήτωνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΔεκαδικάΠοσοτήτωνColumn)
        End Function

        Public Sub SetΔεκαδικάΠοσοτήτωνNull()
            Me(Me.tableAppParams.ΔεκαδικάΠοσοτήτωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔεκαδικάΤιμώνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΔεκαδικάΤιμώνColumn)
        End Function

        Public Sub SetΔεκαδικάΤιμώνNull()
            Me(Me.tableAppParams.ΔεκαδικάΤιμώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔεκαδικάΑξιώνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΔεκαδικάΑξιώνColumn)
        End Function

        Public Sub SetΔεκαδικάΑξιώνNull()
            Me(Me.tableAppParams.ΔεκαδικάΑξιώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔεκαδικάΠοσοστώνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΔεκαδικάΠοσοστώνColumn)
        End Function

        Public Sub SetΔεκαδικάΠοσοστώνNull()
            Me(Me.tableAppParams.ΔεκαδικάΠοσοστώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑυτόματηΔιόρθωσηΕλληνικώνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΑυτόματηΔιόρθωσηΕλληνικώνColumn)
        End Function

        Public Sub SetΑυτόματηΔιόρθωσηΕλληνικώνNull()
            Me(Me.tableAppParams.ΑυτόματηΔιόρθωσηΕλληνικώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΛογιστικοποίησηΕωςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΛογιστικοποίησηΕωςColumn)
        End Function

        Public Sub SetΛογιστικοποίησηΕωςNull()
            Me(Me.tableAppParams.ΛογιστικοποίησηΕωςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςColumn)
        End Function

        Public Sub SetΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςNull()
            Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕλεγχοςΥπολοίπουΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΕλεγχοςΥπολοίπουΕίδουςColumn)
        End Function

        Public Sub SetΕλεγχοςΥπολοίπουΕίδουςNull()
            Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕλεγχοςΥπολοίπουΠαρτίδαςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΕλεγχοςΥπολοίπουΠαρτίδαςColumn)
        End Function

        Public Sub SetΕλεγχοςΥπολοίπουΠαρτίδαςNull()
            Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΠαρτίδαςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕλεγχοςΗμερομηνίαςΠαρτίδαςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΕλεγχοςΗμερομηνίαςΠαρτίδαςColumn)
        End Function

        Public Sub SetΕλεγχοςΗμερομηνίαςΠαρτίδαςNull()
            Me(Me.tableAppParams.ΕλεγχοςΗμερομηνίαςΠαρτίδαςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕλεγχοςΥπολοίπουΣΝNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣΝColumn)
        End Function

        Public Sub SetΕλεγχοςΥπολοίπουΣΝNull()
            Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣΝColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕλεγχοςΥπολοίπουΣυναλNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣυναλColumn)
        End Function

        Public Sub SetΕλεγχοςΥπολοίπουΣυναλNull()
            Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣυναλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕλεγχοςΥπολοίπουΣυναλΚαιΆληκταNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκταColumn)
        End Function

        Public Sub SetΕλεγχοςΥπολοίπουΣυναλΚαιΆληκταNull()
            Me(Me.tableAppParams.ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμούNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμούColumn)
        End Function

        Public Sub SetΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμούNull()
            Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμούNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμούColumn)
        End Function

        Public Sub SetΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμούNull()
            Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμούNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμούColumn)
        End Function

        Public Sub SetΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμούNull()
            Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμούNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμούColumn)
        End Function

        Public Sub SetΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμούNull()
            Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμούNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμούColumn)
        End Function

        Public Sub SetΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμούNull()
            Me(Me.tableAppParams.ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιαχωριστικόΛογαριασμώνΛογιστικήςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΔιαχωριστικόΛογαριασμώνΛογιστικήςColumn)
        End Function

        Public Sub SetΔιαχωριστικόΛογαριασμώνΛογιστικήςNull()
            Me(Me.tableAppParams.ΔιαχωριστικόΛογαριασμώνΛογιστικήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚλειδωμένηΑναλογίαΜεΕναλλΜΜNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΚλειδωμένηΑναλογίαΜεΕναλλΜΜColumn)
        End Function

        Public Sub SetΚλειδωμένηΑναλογίαΜεΕναλλΜΜNull()
            Me(Me.tableAppParams.ΚλειδωμένηΑναλογίαΜεΕναλλΜΜColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑρθραΚαιΑπόΤαΑκυρωμέναNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΑρθραΚαιΑπόΤαΑκυρωμέναColumn)
        End Function

        Public Sub SetΑρθραΚαιΑπόΤαΑκυρωμέναNull()
            Me(Me.tableAppParams.ΑρθραΚαιΑπόΤαΑκυρωμέναColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΟχιΕλληνικάΣτονΚωδικόΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΟχιΕλληνικάΣτονΚωδικόΕίδουςColumn)
        End Function

        Public Sub SetΟχιΕλληνικάΣτονΚωδικόΕίδουςNull()
            Me(Me.tableAppParams.ΟχιΕλληνικάΣτονΚωδικόΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΤιμοκαταλόγωνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΤιμοκαταλόγωνColumn)
        End Function

        Public Sub SetΧρήσηΤιμοκαταλόγωνNull()
            Me(Me.tableAppParams.ΧρήσηΤιμοκαταλόγωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΚρατήσεωνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΚρατήσεωνColumn)
        End Function

        Public Sub SetΧρήσηΚρατήσεωνNull()
            Me(Me.tableAppParams.ΧρήσηΚρατήσεωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήΜονΜέτρησηςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠεριγραφήΜονΜέτρησηςColumn)
        End Function

        Public Sub SetΠεριγραφήΜονΜέτρησηςNull()
            Me(Me.tableAppParams.ΠεριγραφήΜονΜέτρησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΑυτοκινήτωνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΑυτοκινήτωνColumn)
        End Function

        Public Sub SetΧρήσηΑυτοκινήτωνNull()
            Me(Me.tableAppParams.ΧρήσηΑυτοκινήτωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΣειριακώνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΣειριακώνColumn)
        End Function

        Public Sub SetΧρήσηΣειριακώνNull()
            Me(Me.tableAppParams.ΧρήσηΣειριακώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΠαρτίδωνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΠαρτίδωνColumn)
        End Function

        Public Sub SetΧρήσηΠαρτίδωνNull()
            Me(Me.tableAppParams.ΧρήσηΠαρτίδωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηWiFiΜετρήσεωνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηWiFiΜετρήσεωνColumn)
        End Function

        Public Sub SetΧρήσηWiFiΜετρήσεωνNull()
            Me(Me.tableAppParams.ΧρήσηWiFiΜετρήσεωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΕιδώνDropDownNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΕιδώνDropDownColumn)
        End Function

        Public Sub SetΧρήσηΕιδώνDropDownNull()
            Me(Me.tableAppParams.ΧρήσηΕιδώνDropDownColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδουςColumn)
        End Function

        Public Sub SetΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδουςNull()
            Me(Me.tableAppParams.ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδουςColumn)
        End Function

        Public Sub SetΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδουςNull()
            Me(Me.tableAppParams.ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδουςColumn)
        End Function

        Public Sub SetΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδουςNull()
            Me(Me.tableAppParams.ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδουςColumn)
        End Function

        Public Sub SetΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδουςNull()
            Me(Me.tableAppParams.ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδουςColumn)
        End Function

        Public Sub SetΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδουςNull()
            Me(Me.tableAppParams.ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤιμήΠόντουNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΤιμήΠόντουColumn)
        End Function

        Public Sub SetΤιμήΠόντουNull()
            Me(Me.tableAppParams.ΤιμήΠόντουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repxNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repxColumn)
        End Function

        Public Sub SetDC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repxNull()
            Me(Me.tableAppParams.DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repxColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDC_Service_Evteno2Labels_Εκτυπωτής_ΕτικέταςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.DC_Service_Evteno2Labels_Εκτυπωτής_ΕτικέταςColumn)
        End Function

        Public Sub SetDC_Service_Evteno2Labels_Εκτυπωτής_ΕτικέταςNull()
            Me(Me.tableAppParams.DC_Service_Evteno2Labels_Εκτυπωτής_ΕτικέταςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDC_Service_Evteno2Labels_Εκτυπωτής_ΑναφοράςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.DC_Service_Evteno2Labels_Εκτυπωτής_ΑναφοράςColumn)
        End Function

        Public Sub SetDC_Service_Evteno2Labels_Εκτυπωτής_ΑναφοράςNull()
            Me(Me.tableAppParams.DC_Service_Evteno2Labels_Εκτυπωτής_ΑναφοράςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repxNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repxColumn)
        End Function

        Public Sub SetDC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repxNull()
            Me(Me.tableAppParams.DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repxColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠοσοστόΈκπτωσηςΣεΠόντουςNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΠοσοστόΈκπτωσηςΣεΠόντουςColumn)
        End Function

        Public Sub SetΠοσοστόΈκπτωσηςΣεΠόντουςNull()
            Me(Me.tableAppParams.ΠοσοστόΈκπτωσηςΣεΠόντουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιαθέσιμηΜεταβολήΑξίαςΜετρητώνNull() As Boolean
            Return Me.IsNull(Me.tableAppParams.ΔιαθέσιμηΜεταβολήΑξίαςΜετρητώνColumn)
        End Function

        Public Sub SetΔιαθέσιμηΜεταβολήΑξίαςΜετρητώνNull()
            Me(Me.tableAppParams.ΔιαθέσιμηΜεταβολήΑξίαςΜετρητώνColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class AppParamsRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As AppParamsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AppParamsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AppParamsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    Partial Public Class ΣυναλλασσόμενοιDataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "Συναλλασσόμενοι"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΠόληColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠόλη
            End Get
        End Property

        Public ReadOnly Property ΚατηγορίαΦΠΑGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚατηγορίαΦΠΑGUID
            End Get
        End Property

        Public ReadOnly Property ΑΦΜColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΦΜ
            End Get
        End Property

        Public ReadOnly Property ΤΚColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤΚ
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικός
            End Get
        End Property

        Public ReadOnly Property ΑνενεργόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑνενεργός
            End Get
        End Property

        Public ReadOnly Property ΔΟΥGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔΟΥGUID
            End Get
        End Property

        Public ReadOnly Property ΕπωνυμίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπωνυμία
            End Get
        End Property

        Public ReadOnly Property ΚατηγορίαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚατηγορίαGUID
            End Get
        End Property

        Public ReadOnly Property WebSiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWebSite
            End Get
        End Property

        Public ReadOnly Property ΤηλέφωναColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤηλέφωνα
            End Get
        End Property

        Public ReadOnly Property ΤηλέφωνοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤηλέφωνο
            End Get
        End Property

        Public ReadOnly Property ΕναλΚωδικόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕναλΚωδικός
            End Get
        End Property

        Public ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property

        Public ReadOnly Property ΔιεύθυνσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔιεύθυνση
            End Get
        End Property

        Public ReadOnly Property ΣχόλιαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣχόλια
            End Get
        End Property

        Public ReadOnly Property ΤρόποςΠληρωμήςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤρόποςΠληρωμήςGUID
            End Get
        End Property

        Public ReadOnly Property ΕπάγγελμαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπάγγελμα
            End Get
        End Property

        Public ReadOnly Property ΔΟΥColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔΟΥ
            End Get
        End Property

        Public ReadOnly Property ΥπόλοιποColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΥπόλοιπο
            End Get
        End Property

        Public ReadOnly Property ΠωλητήςIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠωλητήςID
            End Get
        End Property

        Public ReadOnly Property ΠοσοστόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠοσοστό
            End Get
        End Property

        Public ReadOnly Property ΛογαριασμόςΓενΛογΩςΠελάτηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΛογαριασμόςΓενΛογΩςΠελάτης
            End Get
        End Property

        Public ReadOnly Property ΛογαριασμόςΓενΛογΩςΠρομηθευτήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΛογαριασμόςΓενΛογΩςΠρομηθευτής
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΜεταβολήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΜεταβολής
            End Get
        End Property

        Public ReadOnly Property ΤιμοκατάλογοςΠωλGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤιμοκατάλογοςΠωλGUID
            End Get
        End Property

        Public ReadOnly Property ΤιμοκατάλογοςΑγοGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤιμοκατάλογοςΑγοGUID
            End Get
        End Property

        Public ReadOnly Property ΕξαιρείταιΚΕΠΥΟColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕξαιρείταιΚΕΠΥΟ
            End Get
        End Property

        Public ReadOnly Property ΚινητόΤηλColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚινητόΤηλ
            End Get
        End Property

        Public ReadOnly Property Ομάδα1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΟμάδα1
            End Get
        End Property

        Public ReadOnly Property ΝομόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΝομός
            End Get
        End Property

        Public ReadOnly Property emailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnemail
            End Get
        End Property

        Public ReadOnly Property ΕιδικόςΤιμοκατάλογοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδικόςΤιμοκατάλογος
            End Get
        End Property

        Public ReadOnly Property ΟριοΠίστωσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΟριοΠίστωσης
            End Get
        End Property

        Public ReadOnly Property ΕλεγχοςΠλαφόνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕλεγχοςΠλαφόν
            End Get
        End Property

        Public ReadOnly Property ΣτοιχείαΤραπεζώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣτοιχείαΤραπεζών
            End Get
        End Property

        Public ReadOnly Property Αριθμός1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός1
            End Get
        End Property

        Public ReadOnly Property Αριθμός2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός2
            End Get
        End Property

        Public ReadOnly Property Αριθμός3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός3
            End Get
        End Property

        Public ReadOnly Property Αριθμός4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός4
            End Get
        End Property

        Public ReadOnly Property Αριθμός5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός5
            End Get
        End Property

        Public ReadOnly Property Κείμενο1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο1
            End Get
        End Property

        Public ReadOnly Property Κείμενο2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο2
            End Get
        End Property

        Public ReadOnly Property Κείμενο3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο3
            End Get
        End Property

        Public ReadOnly Property Κείμενο4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο4
            End Get
        End Property

        Public ReadOnly Property Κείμενο5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο5
            End Get
        End Property

        Public ReadOnly Property Πίνακας1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠίνακας1
            End Get
        End Property

        Public ReadOnly Property Πίνακας2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠίνακας2
            End Get
        End Property

        Public ReadOnly Property Πίνακας3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠίνακας3
            End Get
        End Property

        Public ReadOnly Property Πίνακας4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠίνακας4
            End Get
        End Property

        Public ReadOnly Property Πίνακας5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠίνακας5
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία1
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία2
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία3
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία4
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία5
            End Get
        End Property

        Public ReadOnly Property Αριθμός6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός6
            End Get
        End Property

        Public ReadOnly Property Αριθμός7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός7
            End Get
        End Property

        Public ReadOnly Property Αριθμός8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός8
            End Get
        End Property

        Public ReadOnly Property Αριθμός9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός9
            End Get
        End Property

        Public ReadOnly Property Αριθμός10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός10
            End Get
        End Property

        Public ReadOnly Property Κείμενο6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο6
            End Get
        End Property

        Public ReadOnly Property Κείμενο7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο7
            End Get
        End Property

        Public ReadOnly Property Κείμενο8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο8
            End Get
        End Property

        Public ReadOnly Property Κείμενο9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο9
            End Get
        End Property

        Public ReadOnly Property Κείμενο10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο10
            End Get
        End Property

        Public ReadOnly Property Πίνακας6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠίνακας6
            End Get
        End Property

        Public ReadOnly Property Πίνακας7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠίνακας7
            End Get
        End Property

        Public ReadOnly Property Πίνακας8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠίνακας8
            End Get
        End Property

        Public ReadOnly Property Πίνακας9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠίνακας9
            End Get
        End Property

        Public ReadOnly Property Πίνακας10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠίνακας10
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία6
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία7
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία8
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία9
            End Get
        End Property

        Public ReadOnly Property Ημερομηνία10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνία10
            End Get
        End Property

        Public ReadOnly Property ΚεντρικόGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚεντρικόGUID
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΑνοίγματοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΑνοίγματος
            End Get
        End Property

        Public ReadOnly Property ΓΓΠΣΑριθμόςΦοροκάρταςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΓΓΠΣΑριθμόςΦοροκάρτας
            End Get
        End Property

        Public ReadOnly Property ΚλειδίΕπικοινωνίαςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚλειδίΕπικοινωνίαςGUID
            End Get
        End Property

        Public ReadOnly Property ΧώραColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧώρα
            End Get
        End Property

        Public ReadOnly Property ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις
            End Get
        End Property

        Public ReadOnly Property ΣυναλλΟμάδαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλΟμάδαGUID
            End Get
        End Property

        Public ReadOnly Property ΣυναλλΚατηγορίαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλΚατηγορίαGUID
            End Get
        End Property

        Public ReadOnly Property ΣυναλλΥποκατηγορίαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλΥποκατηγορίαGUID
            End Get
        End Property

        Public ReadOnly Property LastUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdate
            End Get
        End Property

        Public ReadOnly Property Αριθμός11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός11
            End Get
        End Property

        Public ReadOnly Property Αριθμός12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός12
            End Get
        End Property

        Public ReadOnly Property Αριθμός13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός13
            End Get
        End Property

        Public ReadOnly Property Αριθμός14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός14
            End Get
        End Property

        Public ReadOnly Property Αριθμός15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός15
            End Get
        End Property

        Public ReadOnly Property Αριθμός16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός16
            End Get
        End Property

        Public ReadOnly Property Αριθμός17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός17
            End Get
        End Property

        Public ReadOnly Property Αριθμός18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός18
            End Get
        End Property

        Public ReadOnly Property Αριθμός19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός19
            End Get
        End Property

        Public ReadOnly Property ΕχειΚάρταΜέλουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕχειΚάρταΜέλους
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςSearchAnyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςSearchAny
            End Get
        End Property

        Public ReadOnly Property ΕπωνυμίαSearchAnyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπωνυμίαSearchAny
            End Get
        End Property

        Public ReadOnly Property ΜόνοΓιαΔιακίνησηΕιδώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜόνοΓιαΔιακίνησηΕιδών
            End Get
        End Property

        Public ReadOnly Property ΜόνοΤαΕίδηΤουΤιμοκαταλόγουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜόνοΤαΕίδηΤουΤιμοκαταλόγου
            End Get
        End Property

        Public ReadOnly Property ΥπεύθυνοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΥπεύθυνος
            End Get
        End Property

        Public ReadOnly Property ΕίδηΦασόνΕπικGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕίδηΦασόνΕπικGUID
            End Get
        End Property

        Public ReadOnly Property ΛογιστικήΟμάδαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΛογιστικήΟμάδαGUID
            End Get
        End Property

        Public ReadOnly Property ΊδιώτηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΊδιώτης
            End Get
        End Property

        Public ReadOnly Property ΌριοΠόντωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΌριοΠόντων
            End Get
        End Property

        Public ReadOnly Property dtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΣυναλλασσόμενοιRow
            Get
                Return CType(Me.Rows(index),ΣυναλλασσόμενοιRow)
            End Get
        End Property

        Public Event ΣυναλλασσόμενοιRowChanging As ΣυναλλασσόμενοιRowChangeEventHandler

        Public Event ΣυναλλασσόμενοιRowChanged As ΣυναλλασσόμενοιRowChangeEventHandler

        Public Event ΣυναλλασσόμενοιRowDeleting As ΣυναλλασσόμενοιRowChangeEventHandler

        Public Event ΣυναλλασσόμενοιRowDeleted As ΣυναλλασσόμενοιRowChangeEventHandler

        Public Overloads Sub AddΣυναλλασσόμενοιRow(ByVal row As ΣυναλλασσόμενοιRow)
            Me.Rows.Add(row)
        End Sub
    End Class
    Partial Public Class ΣυναλλασσόμενοιRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΣυναλλασσόμενοι = CType(Me.Table,ΣυναλλασσόμενοιDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΣυναλλασσόμενοι.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.idColumn) = value
            End Set
        End Property

        Public Property Πόλη() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΠόληColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πόλη' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΠόληColumn) = value
            End Set
        End Property

        Public Property ΚατηγορίαΦΠΑGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΚατηγορίαΦΠΑGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚατηγορίαΦΠΑGUID' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΚατηγορίαΦΠΑGUIDColumn) = value
            End Set
        End Property

        Public Property ΑΦΜ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΑΦΜColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΦΜ' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΑΦΜColumn) = value
            End Set
        End Property

        Public Property ΤΚ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΤΚColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤΚ' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΤΚColumn) = value
            End Set
        End Property

        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΚωδικόςColumn) = value
            End Set
        End Property

        Public Property ΌριοΠόντων() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΌριοΠόντωνColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΌριοΠόντων' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΌριοΠόντωνColumn) = value
            End Set
        End Property

        Public Property dt() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.dtColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dt' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.dtColumn) = value
            End Set
        End Property

        Public Function IsΠόληNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΠόληColumn)
        End Function

        Public Sub SetΠόληNull()
            Me(Me.tableΣυναλλασσόμενοι.ΠόληColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚατηγορίαΦΠΑGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΚατηγορίαΦΠΑGUIDColumn)
        End Function

        Public Sub SetΚατηγορίαΦΠΑGUIDNull()
            Me(Me.tableΣυναλλασσόμενοι.ΚατηγορίαΦΠΑGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΦΜNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΑΦΜColumn)
        End Function

        Public Sub SetΑΦΜNull()
            Me(Me.tableΣυναλλασσόμενοι.ΑΦΜColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤΚNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΤΚColumn)
        End Function

        Public Sub SetΤΚNull()
            Me(Me.tableΣυναλλασσόμενοι.ΤΚColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΚωδικόςColumn)
        End Function

        Public Sub SetΚωδικόςNull()
            Me(Me.tableΣυναλλασσόμενοι.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑνενεργόςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΑνενεργόςColumn)
        End Function

        Public Sub SetΑνενεργόςNull()
            Me(Me.tableΣυναλλασσόμενοι.ΑνενεργόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔΟΥGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΔΟΥGUIDColumn)
        End Function

        Public Sub SetΔΟΥGUIDNull()
            Me(Me.tableΣυναλλασσόμενοι.ΔΟΥGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπωνυμίαNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΕπωνυμίαColumn)
        End Function

        Public Sub SetΕπωνυμίαNull()
            Me(Me.tableΣυναλλασσόμενοι.ΕπωνυμίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚατηγορίαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΚατηγορίαGUIDColumn)
        End Function

        Public Sub SetΚατηγορίαGUIDNull()
            Me(Me.tableΣυναλλασσόμενοι.ΚατηγορίαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsWebSiteNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.WebSiteColumn)
        End Function

        Public Sub SetWebSiteNull()
            Me(Me.tableΣυναλλασσόμενοι.WebSiteColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤηλέφωναNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΤηλέφωναColumn)
        End Function

        Public Sub SetΤηλέφωναNull()
            Me(Me.tableΣυναλλασσόμενοι.ΤηλέφωναColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤηλέφωνοNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΤηλέφωνοColumn)
        End Function

        Public Sub SetΤηλέφωνοNull()
            Me(Me.tableΣυναλλασσόμενοι.ΤηλέφωνοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕναλΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΕναλΚωδικόςColumn)
        End Function

        Public Sub SetΕναλΚωδικόςNull()
            Me(Me.tableΣυναλλασσόμενοι.ΕναλΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFaxNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.FaxColumn)
        End Function

        Public Sub SetFaxNull()
            Me(Me.tableΣυναλλασσόμενοι.FaxColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιεύθυνσηNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΔιεύθυνσηColumn)
        End Function

        Public Sub SetΔιεύθυνσηNull()
            Me(Me.tableΣυναλλασσόμενοι.ΔιεύθυνσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣχόλιαNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΣχόλιαColumn)
        End Function

        Public Sub SetΣχόλιαNull()
            Me(Me.tableΣυναλλασσόμενοι.ΣχόλιαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤρόποςΠληρωμήςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΤρόποςΠληρωμήςGUIDColumn)
        End Function

        Public Sub SetΤρόποςΠληρωμήςGUIDNull()
            Me(Me.tableΣυναλλασσόμενοι.ΤρόποςΠληρωμήςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπάγγελμαNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΕπάγγελμαColumn)
        End Function

        Public Sub SetΕπάγγελμαNull()
            Me(Me.tableΣυναλλασσόμενοι.ΕπάγγελμαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔΟΥNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΔΟΥColumn)
        End Function

        Public Sub SetΔΟΥNull()
            Me(Me.tableΣυναλλασσόμενοι.ΔΟΥColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΥπόλοιποNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΥπόλοιποColumn)
        End Function

        Public Sub SetΥπόλοιποNull()
            Me(Me.tableΣυναλλασσόμενοι.ΥπόλοιποColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠωλητήςIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΠωλητήςIDColumn)
        End Function

        Public Sub SetΠωλητήςIDNull()
            Me(Me.tableΣυναλλασσόμενοι.ΠωλητήςIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠοσοστόNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΠοσοστόColumn)
        End Function

        Public Sub SetΠοσοστόNull()
            Me(Me.tableΣυναλλασσόμενοι.ΠοσοστόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΛογαριασμόςΓενΛογΩςΠελάτηςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΛογαριασμόςΓενΛογΩςΠελάτηςColumn)
        End Function

        Public Sub SetΛογαριασμόςΓενΛογΩςΠελάτηςNull()
            Me(Me.tableΣυναλλασσόμενοι.ΛογαριασμόςΓενΛογΩςΠελάτηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΛογαριασμόςΓενΛογΩςΠρομηθευτήςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςColumn)
        End Function

        Public Sub SetΛογαριασμόςΓενΛογΩςΠρομηθευτήςNull()
            Me(Me.tableΣυναλλασσόμενοι.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΜεταβολήςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΗμερομηνίαΜεταβολήςColumn)
        End Function

        Public Sub SetΗμερομηνίαΜεταβολήςNull()
            Me(Me.tableΣυναλλασσόμενοι.ΗμερομηνίαΜεταβολήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤιμοκατάλογοςΠωλGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΤιμοκατάλογοςΠωλGUIDColumn)
        End Function

        Public Sub SetΤιμοκατάλογοςΠωλGUIDNull()
            Me(Me.tableΣυναλλασσόμενοι.ΤιμοκατάλογοςΠωλGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤιμοκατάλογοςΑγοGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΤιμοκατάλογοςΑγοGUIDColumn)
        End Function

        Public Sub SetΤιμοκατάλογοςΑγοGUIDNull()
            Me(Me.tableΣυναλλασσόμενοι.ΤιμοκατάλογοςΑγοGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕξαιρείταιΚΕΠΥΟNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΕξαιρείταιΚΕΠΥΟColumn)
        End Function

        Public Sub SetΕξαιρείταιΚΕΠΥΟNull()
            Me(Me.tableΣυναλλασσόμενοι.ΕξαιρείταιΚΕΠΥΟColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚινητόΤηλNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΚινητόΤηλColumn)
        End Function

        Public Sub SetΚινητόΤηλNull()
            Me(Me.tableΣυναλλασσόμενοι.ΚινητόΤηλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΟμάδα1Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Ομάδα1Column)
        End Function

        Public Sub SetΟμάδα1Null()
            Me(Me.tableΣυναλλασσόμενοι.Ομάδα1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΝομόςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΝομόςColumn)
        End Function

        Public Sub SetΝομόςNull()
            Me(Me.tableΣυναλλασσόμενοι.ΝομόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsemailNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.emailColumn)
        End Function

        Public Sub SetemailNull()
            Me(Me.tableΣυναλλασσόμενοι.emailColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδικόςΤιμοκατάλογοςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΕιδικόςΤιμοκατάλογοςColumn)
        End Function

        Public Sub SetΕιδικόςΤιμοκατάλογοςNull()
            Me(Me.tableΣυναλλασσόμενοι.ΕιδικόςΤιμοκατάλογοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΟριοΠίστωσηςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΟριοΠίστωσηςColumn)
        End Function

        Public Sub SetΟριοΠίστωσηςNull()
            Me(Me.tableΣυναλλασσόμενοι.ΟριοΠίστωσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕλεγχοςΠλαφόνNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΕλεγχοςΠλαφόνColumn)
        End Function

        Public Sub SetΕλεγχοςΠλαφόνNull()
            Me(Me.tableΣυναλλασσόμενοι.ΕλεγχοςΠλαφόνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣτοιχείαΤραπεζώνNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΣτοιχείαΤραπεζώνColumn)
        End Function

        Public Sub SetΣτοιχείαΤραπεζώνNull()
            Me(Me.tableΣυναλλασσόμενοι.ΣτοιχείαΤραπεζώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός1Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός1Column)
        End Function

        Public Sub SetΑριθμός1Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός2Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός2Column)
        End Function

        Public Sub SetΑριθμός2Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός3Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός3Column)
        End Function

        Public Sub SetΑριθμός3Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός4Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός4Column)
        End Function

        Public Sub SetΑριθμός4Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός5Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός5Column)
        End Function

        Public Sub SetΑριθμός5Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός5Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο1Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Κείμενο1Column)
        End Function

        Public Sub SetΚείμενο1Null()
            Me(Me.tableΣυναλλασσόμενοι.Κείμενο1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο2Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Κείμενο2Column)
        End Function

        Public Sub SetΚείμενο2Null()
            Me(Me.tableΣυναλλασσόμενοι.Κείμενο2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο3Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Κείμενο3Column)
        End Function

        Public Sub SetΚείμενο3Null()
            Me(Me.tableΣυναλλασσόμενοι.Κείμενο3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο4Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Κείμενο4Column)
        End Function

        Public Sub SetΚείμενο4Null()
            Me(Me.tableΣυναλλασσόμενοι.Κείμενο4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο5Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Κείμενο5Column)
        End Function

        Public Sub SetΚείμενο5Null()
            Me(Me.tableΣυναλλασσόμενοι.Κείμενο5Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας1Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Πίνακας1Column)
        End Function

        Public Sub SetΠίνακας1Null()
            Me(Me.tableΣυναλλασσόμενοι.Πίνακας1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας2Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Πίνακας2Column)
        End Function

        Public Sub SetΠίνακας2Null()
            Me(Me.tableΣυναλλασσόμενοι.Πίνακας2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας3Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Πίνακας3Column)
        End Function

        Public Sub SetΠίνακας3Null()
            Me(Me.tableΣυναλλασσόμενοι.Πίνακας3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας4Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Πίνακας4Column)
        End Function

        Public Sub SetΠίνακας4Null()
            Me(Me.tableΣυναλλασσόμενοι.Πίνακας4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας5Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Πίνακας5Column)
        End Function

        Public Sub SetΠίνακας5Null()
            Me(Me.tableΣυναλλασσόμενοι.Πίνακας5Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία1Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Ημερομηνία1Column)
        End Function

        Public Sub SetΗμερομηνία1Null()
            Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία2Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Ημερομηνία2Column)
        End Function

        Public Sub SetΗμερομηνία2Null()
            Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία3Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Ημερομηνία3Column)
        End Function

        Public Sub SetΗμερομηνία3Null()
            Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία4Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Ημερομηνία4Column)
        End Function

        Public Sub SetΗμερομηνία4Null()
            Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία5Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Ημερομηνία5Column)
        End Function

        Public Sub SetΗμερομηνία5Null()
            Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία5Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός6Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός6Column)
        End Function

        Public Sub SetΑριθμός6Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός6Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός7Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός7Column)
        End Function

        Public Sub SetΑριθμός7Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός7Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός8Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός8Column)
        End Function

        Public Sub SetΑριθμός8Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός8Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός9Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός9Column)
        End Function

        Public Sub SetΑριθμός9Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός9Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός10Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός10Column)
        End Function

        Public Sub SetΑριθμός10Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός10Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο6Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Κείμενο6Column)
        End Function

        Public Sub SetΚείμενο6Null()
            Me(Me.tableΣυναλλασσόμενοι.Κείμενο6Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο7Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Κείμενο7Column)
        End Function

        Public Sub SetΚείμενο7Null()
            Me(Me.tableΣυναλλασσόμενοι.Κείμενο7Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο8Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Κείμενο8Column)
        End Function

        Public Sub SetΚείμενο8Null()
            Me(Me.tableΣυναλλασσόμενοι.Κείμενο8Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο9Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Κείμενο9Column)
        End Function

        Public Sub SetΚείμενο9Null()
            Me(Me.tableΣυναλλασσόμενοι.Κείμενο9Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο10Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Κείμενο10Column)
        End Function

        Public Sub SetΚείμενο10Null()
            Me(Me.tableΣυναλλασσόμενοι.Κείμενο10Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας6Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Πίνακας6Column)
        End Function

        Public Sub SetΠίνακας6Null()
            Me(Me.tableΣυναλλασσόμενοι.Πίνακας6Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας7Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Πίνακας7Column)
        End Function

        Public Sub SetΠίνακας7Null()
            Me(Me.tableΣυναλλασσόμενοι.Πίνακας7Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας8Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Πίνακας8Column)
        End Function

        Public Sub SetΠίνακας8Null()
            Me(Me.tableΣυναλλασσόμενοι.Πίνακας8Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας9Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Πίνακας9Column)
        End Function

        Public Sub SetΠίνακας9Null()
            Me(Me.tableΣυναλλασσόμενοι.Πίνακας9Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας10Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Πίνακας10Column)
        End Function

        Public Sub SetΠίνακας10Null()
            Me(Me.tableΣυναλλασσόμενοι.Πίνακας10Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία6Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Ημερομηνία6Column)
        End Function

        Public Sub SetΗμερομηνία6Null()
            Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία6Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία7Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Ημερομηνία7Column)
        End Function

        Public Sub SetΗμερομηνία7Null()
            Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία7Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία8Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Ημερομηνία8Column)
        End Function

        Public Sub SetΗμερομηνία8Null()
            Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία8Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία9Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Ημερομηνία9Column)
        End Function

        Public Sub SetΗμερομηνία9Null()
            Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία9Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία10Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Ημερομηνία10Column)
        End Function

        Public Sub SetΗμερομηνία10Null()
            Me(Me.tableΣυναλλασσόμενοι.Ημερομηνία10Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚεντρικόGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΚεντρικόGUIDColumn)
        End Function

        Public Sub SetΚεντρικόGUIDNull()
            Me(Me.tableΣυναλλασσόμενοι.ΚεντρικόGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΑνοίγματοςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΗμερομηνίαΑνοίγματοςColumn)
        End Function

        Public Sub SetΗμερομηνίαΑνοίγματοςNull()
            Me(Me.tableΣυναλλασσόμενοι.ΗμερομηνίαΑνοίγματοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΓΓΠΣΑριθμόςΦοροκάρταςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΓΓΠΣΑριθμόςΦοροκάρταςColumn)
        End Function

        Public Sub SetΓΓΠΣΑριθμόςΦοροκάρταςNull()
            Me(Me.tableΣυναλλασσόμενοι.ΓΓΠΣΑριθμόςΦοροκάρταςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚλειδίΕπικοινωνίαςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΚλειδίΕπικοινωνίαςGUIDColumn)
        End Function

        Public Sub SetΚλειδίΕπικοινωνίαςGUIDNull()
            Me(Me.tableΣυναλλασσόμενοι.ΚλειδίΕπικοινωνίαςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧώραNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΧώραColumn)
        End Function

        Public Sub SetΧώραNull()
            Me(Me.tableΣυναλλασσόμενοι.ΧώραColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn)
        End Function

        Public Sub SetΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςNull()
            Me(Me.tableΣυναλλασσόμενοι.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλΟμάδαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΣυναλλΟμάδαGUIDColumn)
        End Function

        Public Sub SetΣυναλλΟμάδαGUIDNull()
            Me(Me.tableΣυναλλασσόμενοι.ΣυναλλΟμάδαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλΚατηγορίαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΣυναλλΚατηγορίαGUIDColumn)
        End Function

        Public Sub SetΣυναλλΚατηγορίαGUIDNull()
            Me(Me.tableΣυναλλασσόμενοι.ΣυναλλΚατηγορίαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλΥποκατηγορίαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΣυναλλΥποκατηγορίαGUIDColumn)
        End Function

        Public Sub SetΣυναλλΥποκατηγορίαGUIDNull()
            Me(Me.tableΣυναλλασσόμενοι.ΣυναλλΥποκατηγορίαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.LastUpdateColumn)
        End Function

        Public Sub SetLastUpdateNull()
            Me(Me.tableΣυναλλασσόμενοι.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός11Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός11Column)
        End Function

        Public Sub SetΑριθμός11Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός11Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός12Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός12Column)
        End Function

        Public Sub SetΑριθμός12Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός12Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός13Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός13Column)
        End Function

        Public Sub SetΑριθμός13Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός13Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός14Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός14Column)
        End Function

        Public Sub SetΑριθμός14Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός14Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός15Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός15Column)
        End Function

        Public Sub SetΑριθμός15Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός15Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός16Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός16Column)
        End Function

        Public Sub SetΑριθμός16Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός16Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός17Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός17Column)
        End Function

        Public Sub SetΑριθμός17Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός17Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός18Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός18Column)
        End Function

        Public Sub SetΑριθμός18Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός18Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός19Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.Αριθμός19Column)
        End Function

        Public Sub SetΑριθμός19Null()
            Me(Me.tableΣυναλλασσόμενοι.Αριθμός19Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕχειΚάρταΜέλουςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΕχειΚάρταΜέλουςColumn)
        End Function

        Public Sub SetΕχειΚάρταΜέλουςNull()
            Me(Me.tableΣυναλλασσόμενοι.ΕχειΚάρταΜέλουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςSearchAnyNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΚωδικόςSearchAnyColumn)
        End Function

        Public Sub SetΚωδικόςSearchAnyNull()
            Me(Me.tableΣυναλλασσόμενοι.ΚωδικόςSearchAnyColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπωνυμίαSearchAnyNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΕπωνυμίαSearchAnyColumn)
        End Function

        Public Sub SetΕπωνυμίαSearchAnyNull()
            Me(Me.tableΣυναλλασσόμενοι.ΕπωνυμίαSearchAnyColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜόνοΓιαΔιακίνησηΕιδώνNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΜόνοΓιαΔιακίνησηΕιδώνColumn)
        End Function

        Public Sub SetΜόνοΓιαΔιακίνησηΕιδώνNull()
            Me(Me.tableΣυναλλασσόμενοι.ΜόνοΓιαΔιακίνησηΕιδώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜόνοΤαΕίδηΤουΤιμοκαταλόγουNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΜόνοΤαΕίδηΤουΤιμοκαταλόγουColumn)
        End Function

        Public Sub SetΜόνοΤαΕίδηΤουΤιμοκαταλόγουNull()
            Me(Me.tableΣυναλλασσόμενοι.ΜόνοΤαΕίδηΤουΤιμοκαταλόγουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΥπεύθυνοςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΥπεύθυνοςColumn)
        End Function

        Public Sub SetΥπεύθυνοςNull()
            Me(Me.tableΣυναλλασσόμενοι.ΥπεύθυνοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕίδηΦασόνΕπικGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΕίδηΦασόνΕπικGUIDColumn)
        End Function

        Public Sub SetΕίδηΦασόνΕπικGUIDNull()
            Me(Me.tableΣυναλλασσόμενοι.ΕίδηΦασόνΕπικGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΛογιστικήΟμάδαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΛογιστικήΟμάδαGUIDColumn)
        End Function

        Public Sub SetΛογιστικήΟμάδαGUIDNull()
            Me(Me.tableΣυναλλασσόμενοι.ΛογιστικήΟμάδαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΊδιώτηςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΊδιώτηςColumn)
        End Function

        Public Sub SetΊδιώτηςNull()
            Me(Me.tableΣυναλλασσόμενοι.ΊδιώτηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΌριοΠόντωνNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΌριοΠόντωνColumn)
        End Function

        Public Sub SetΌριοΠόντωνNull()
            Me(Me.tableΣυναλλασσόμενοι.ΌριοΠόντωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsdtNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.dtColumn)
        End Function

        Public Sub SetdtNull()
            Me(Me.tableΣυναλλασσόμενοι.dtColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΣυναλλασσόμενοιRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΣυναλλασσόμενοιRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΣυναλλασσόμενοιRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΣυναλλασσόμενοιRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    Partial Public Class ΕίδηΑποθήκεςDataTable

        Public Overloads Function AddΕίδηΑποθήκεςRow(ByVal id As Global.System.Guid, ByVal ΚωδικόςΑΠΧ As Integer, ByVal ΠεριγραφήΑΠΧ As String, ByVal Διεύθυνση As String, ByVal ΤΚ_ΑΠΧ As String, ByVal ΠόληΑΠΧ As String, ByVal ΤηλΑΠΧ As String, ByVal PublID As Integer, ByVal TreeID As Integer, ByVal AA As Integer) As ΕίδηΑποθήκεςRow
            Dim rowΕίδηΑποθήκεςRow As ΕίδηΑποθήκεςRow = CType(Me.NewRow,ΕίδηΑποθήκεςRow)
            Dim columnValuesArray() As Object = New Object() {id, ΚωδικόςΑΠΧ, ΠεριγραφήΑΠΧ, Διεύθυνση, ΤΚ_ΑΠΧ, ΠόληΑΠΧ, ΤηλΑΠΧ, PublID, TreeID, AA}
            rowΕίδηΑποθήκεςRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΕίδηΑποθήκεςRow)
            Return rowΕίδηΑποθήκεςRow
        End Function
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΕίδηΑποθήκεςRow
        Inherits Global.System.Data.DataRow

        Private tableΕίδηΑποθήκες As ΕίδηΑποθήκεςDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕίδηΑποθήκες = CType(Me.Table,ΕίδηΑποθήκεςDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΕίδηΑποθήκες.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.idColumn) = value
            End Set
        End Property

        Public Property ΚωδικόςΑΠΧ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.ΚωδικόςΑΠΧColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςΑΠΧ' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.ΚωδικόςΑΠΧColumn) = value
            End Set
        End Property

        Public Property ΠεριγραφήΑΠΧ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.ΠεριγραφήΑΠΧColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΑΠΧ' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.ΠεριγραφήΑΠΧColumn) = value
            End Set
        End Property

        Public Property Διεύθυνση() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.ΔιεύθυνσηColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Διεύθυνση' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.ΔιεύθυνσηColumn) = value
            End Set
        End Property

        Public Property ΤΚ_ΑΠΧ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.ΤΚ_ΑΠΧColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤΚ_ΑΠΧ' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.ΤΚ_ΑΠΧColumn) = value
            End Set
        End Property

        Public Property ΠόληΑΠΧ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.ΠόληΑΠΧColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠόληΑΠΧ' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.ΠόληΑΠΧColumn) = value
            End Set
        End Property

        Public Property ΤηλΑΠΧ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.ΤηλΑΠΧColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤηλΑΠΧ' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.ΤηλΑΠΧColumn) = value
            End Set
        End Property

        Public Property PublID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.PublIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PublID' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.PublIDColumn) = value
            End Set
        End Property

        Public Property TreeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.TreeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeID' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.TreeIDColumn) = value
            End Set
        End Property

        Public Property AA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΑποθήκες.AAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AA' in table 'ΕίδηΑποθήκες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΑποθήκες.AAColumn) = value
            End Set
        End Property

        Public Function IsΚωδικόςΑΠΧNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.ΚωδικόςΑΠΧColumn)
        End Function

        Public Sub SetΚωδικόςΑΠΧNull()
            Me(Me.tableΕίδηΑποθήκες.ΚωδικόςΑΠΧColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήΑΠΧNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.ΠεριγραφήΑΠΧColumn)
        End Function

        Public Sub SetΠεριγραφήΑΠΧNull()
            Me(Me.tableΕίδηΑποθήκες.ΠεριγραφήΑΠΧColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιεύθυνσηNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.ΔιεύθυνσηColumn)
        End Function

        Public Sub SetΔιεύθυνσηNull()
            Me(Me.tableΕίδηΑποθήκες.ΔιεύθυνσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤΚ_ΑΠΧNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.ΤΚ_ΑΠΧColumn)
        End Function

        Public Sub SetΤΚ_ΑΠΧNull()
            Me(Me.tableΕίδηΑποθήκες.ΤΚ_ΑΠΧColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠόληΑΠΧNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.ΠόληΑΠΧColumn)
        End Function

        Public Sub SetΠόληΑΠΧNull()
            Me(Me.tableΕίδηΑποθήκες.ΠόληΑΠΧColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤηλΑΠΧNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.ΤηλΑΠΧColumn)
        End Function

        Public Sub SetΤηλΑΠΧNull()
            Me(Me.tableΕίδηΑποθήκες.ΤηλΑΠΧColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPublIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.PublIDColumn)
        End Function

        Public Sub SetPublIDNull()
            Me(Me.tableΕίδηΑποθήκες.PublIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTreeIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.TreeIDColumn)
        End Function

        Public Sub SetTreeIDNull()
            Me(Me.tableΕίδηΑποθήκες.TreeIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAANull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΑποθήκες.AAColumn)
        End Function

        Public Sub SetAANull()
            Me(Me.tableΕίδηΑποθήκες.AAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΕίδηΑποθήκεςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕίδηΑποθήκεςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕίδηΑποθήκεςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕίδηΑποθήκεςRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    Partial Public Class ΑυτοκίνηταDataTable

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΑρΚυκλοφορίαςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑρΚυκλοφορίας
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΑυτοκίνηταRow
            Get
                Return CType(Me.Rows(index),ΑυτοκίνηταRow)
            End Get
        End Property

        Public Overloads Sub AddΑυτοκίνηταRow(ByVal row As ΑυτοκίνηταRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΑυτοκίνηταRow(ByVal id As Global.System.Guid, ByVal ΑρΚυκλοφορίας As String) As ΑυτοκίνηταRow
            Dim rowΑυτοκίνηταRow As ΑυτοκίνηταRow = CType(Me.NewRow,ΑυτοκίνηταRow)
            Dim columnValuesArray() As Object = New Object() {id, ΑρΚυκλοφορίας}
            rowΑυτοκίνηταRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΑυτοκίνηταRow)
            Return rowΑυτοκίνηταRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΑυτοκίνηταRow
            Return CType(Me.Rows.Find(New Object() {id}),ΑυτοκίνηταRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΑυτοκίνηταDataTable = CType(MyBase.Clone,ΑυτοκίνηταDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΑυτοκίνηταDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΑρΚυκλοφορίας = MyBase.Columns("ΑρΚυκλοφορίας")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΑρΚυκλοφορίας = New Global.System.Data.DataColumn("ΑρΚυκλοφορίας", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑρΚυκλοφορίας)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΑυτοκίνηταRow() As ΑυτοκίνηταRow
            Return CType(Me.NewRow,ΑυτοκίνηταRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΑυτοκίνηταRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΑυτοκίνηταRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΑυτοκίνηταRowChanged(Me, New ΑυτοκίνηταRowChangeEvent(CType(e.Row,ΑυτοκίνηταRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΑυτοκίνηταRowChanging(Me, New ΑυτοκίνηταRowChangeEvent(CType(e.Row,ΑυτοκίνηταRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΑυτοκίνηταRowDeleted(Me, New ΑυτοκίνηταRowChangeEvent(CType(e.Row,ΑυτοκίνηταRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΑυτοκίνηταRowDeleting(Me, New ΑυτοκίνηταRowChangeEvent(CType(e.Row,ΑυτοκίνηταRow), e.Action))
        End Sub

        Public Sub RemoveΑυτοκίνηταRow(ByVal row As ΑυτοκίνηταRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΑυτοκίνηταRow
        Inherits Global.System.Data.DataRow

        Private tableΑυτοκίνητα As ΑυτοκίνηταDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑυτοκίνητα = CType(Me.Table,ΑυτοκίνηταDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΑυτοκίνητα.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΑυτοκίνητα.idColumn) = value
            End Set
        End Property

        Public Property ΑρΚυκλοφορίας() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑυτοκίνητα.ΑρΚυκλοφορίαςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑρΚυκλοφορίας' in table 'Αυτοκίνητα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑυτοκίνητα.ΑρΚυκλοφορίαςColumn) = value
            End Set
        End Property

        Public Function IsΑρΚυκλοφορίαςNull() As Boolean
            Return Me.IsNull(Me.tableΑυτοκίνητα.ΑρΚυκλοφορίαςColumn)
        End Function

        Public Sub SetΑρΚυκλοφορίαςNull()
            Me(Me.tableΑυτοκίνητα.ΑρΚυκλοφορίαςColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΑυτοκίνηταRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑυτοκίνηταRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑυτοκίνηταRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑυτοκίνηταRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    Partial Public Class ΣυναλλΕίδηΤιμοκΕπικDataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "ΣυναλλΕίδηΤιμοκΕπικ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property dtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφή
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΕναρξηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΕναρξης
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΛήξηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΛήξης
            End Get
        End Property

        Public ReadOnly Property ΣυναλGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλGUID
            End Get
        End Property

        Public ReadOnly Property ΠωλήσειςΑγορέςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠωλήσειςΑγορές
            End Get
        End Property

        Public ReadOnly Property Int1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnInt1
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΣυναλλΕίδηΤιμοκΕπικRow
            Get
                Return CType(Me.Rows(index),ΣυναλλΕίδηΤιμοκΕπικRow)
            End Get
        End Property

        Public Event ΣυναλλΕίδηΤιμοκΕπικRowChanging As ΣυναλλΕίδηΤιμοκΕπικRowChangeEventHandler

        Public Event ΣυναλλΕίδηΤιμοκΕπικRowChanged As ΣυναλλΕίδηΤιμοκΕπικRowChangeEventHandler

        Public Event ΣυναλλΕίδηΤιμοκΕπικRowDeleting As ΣυναλλΕίδηΤιμοκΕπικRowChangeEventHandler

        Public Event ΣυναλλΕίδηΤιμοκΕπικRowDeleted As ΣυναλλΕίδηΤιμοκΕπικRowChangeEventHandler

        Public Overloads Sub AddΣυναλλΕίδηΤιμοκΕπικRow(ByVal row As ΣυναλλΕίδηΤιμοκΕπικRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΣυναλλΕίδηΤιμοκΕπικRow(ByVal id As Global.System.Guid, ByVal dt As Byte(), ByVal Περιγραφή As String, ByVal ΗμερομηνίαΕναρξης As Date, ByVal ΗμερομηνίαΛήξης As Date, ByVal ΣυναλGUID As Global.System.Guid, ByVal ΠωλήσειςΑγορές As String, ByVal Int1 As Integer) As ΣυναλλΕίδηΤιμοκΕπικRow
            Dim rowΣυναλλΕίδηΤιμοκΕπικRow As ΣυναλλΕίδηΤιμοκΕπικRow = CType(Me.NewRow,ΣυναλλΕίδηΤιμοκΕπικRow)
            Dim columnValuesArray() As Object = New Object() {id, dt, Περιγραφή, ΗμερομηνίαΕναρξης, ΗμερομηνίαΛήξης, ΣυναλGUID, ΠωλήσειςΑγορές, Int1}
            rowΣυναλλΕίδηΤιμοκΕπικRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΣυναλλΕίδηΤιμοκΕπικRow)
            Return rowΣυναλλΕίδηΤιμοκΕπικRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΣυναλλΕίδηΤιμοκΕπικRow
            Return CType(Me.Rows.Find(New Object() {id}),ΣυναλλΕίδηΤιμοκΕπικRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΣυναλλΕίδηΤιμοκΕπικDataTable = CType(MyBase.Clone,ΣυναλλΕίδηΤιμοκΕπικDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΣυναλλΕίδηΤιμοκΕπικDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columndt = MyBase.Columns("dt")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnΗμερομηνίαΕναρξης = MyBase.Columns("ΗμερομηνίαΕναρξης")
            Me.columnΗμερομηνίαΛήξης = MyBase.Columns("ΗμερομηνίαΛήξης")
            Me.columnΣυναλGUID = MyBase.Columns("ΣυναλGUID")
            Me.columnΠωλήσειςΑγορές = MyBase.Columns("ΠωλήσειςΑγορές")
            Me.columnInt1 = MyBase.Columns("Int1")
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΣυναλλΕίδηΤιμοκΕπικRow
        Inherits Global.System.Data.DataRow

        Private tableΣυναλλΕίδηΤιμοκΕπικ As ΣυναλλΕίδηΤιμοκΕπικDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΣυναλλΕίδηΤιμοκΕπικ = CType(Me.Table,ΣυναλλΕίδηΤιμοκΕπικDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.idColumn) = value
            End Set
        End Property

        Public Property dt() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.dtColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dt' in table 'ΣυναλλΕίδηΤιμοκΕπικ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.dtColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΣυναλλΕίδηΤιμοκΕπικ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Property ΗμερομηνίαΕναρξης() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΗμερομηνίαΕναρξηςColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΕναρξης' in table 'ΣυναλλΕίδηΤιμοκΕπικ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΗμερομηνίαΕναρξηςColumn) = value
            End Set
        End Property

        Public Property ΗμερομηνίαΛήξης() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΗμερομηνίαΛήξηςColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΛήξης' in table 'ΣυναλλΕίδηΤιμοκΕπικ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΗμερομηνίαΛήξηςColumn) = value
            End Set
        End Property

        Public Property ΣυναλGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΣυναλGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλGUID' in table 'ΣυναλλΕίδηΤιμοκΕπικ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΣυναλGUIDColumn) = value
            End Set
        End Property

        Public Property ΠωλήσειςΑγορές() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΠωλήσειςΑγορέςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠωλήσειςΑγορές' in table 'ΣυναλλΕίδηΤιμοκΕπικ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΠωλήσειςΑγορέςColumn) = value
            End Set
        End Property

        Public Property Int1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.Int1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Int1' in table 'ΣυναλλΕίδηΤιμοκΕπικ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.Int1Column) = value
            End Set
        End Property

        Public Function IsdtNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλΕίδηΤιμοκΕπικ.dtColumn)
        End Function

        Public Sub SetdtNull()
            Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.dtColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΕναρξηςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΗμερομηνίαΕναρξηςColumn)
        End Function

        Public Sub SetΗμερομηνίαΕναρξηςNull()
            Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΗμερομηνίαΕναρξηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΛήξηςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΗμερομηνίαΛήξηςColumn)
        End Function

        Public Sub SetΗμερομηνίαΛήξηςNull()
            Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΗμερομηνίαΛήξηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΣυναλGUIDColumn)
        End Function

        Public Sub SetΣυναλGUIDNull()
            Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΣυναλGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠωλήσειςΑγορέςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΠωλήσειςΑγορέςColumn)
        End Function

        Public Sub SetΠωλήσειςΑγορέςNull()
            Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.ΠωλήσειςΑγορέςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsInt1Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλΕίδηΤιμοκΕπικ.Int1Column)
        End Function

        Public Sub SetInt1Null()
            Me(Me.tableΣυναλλΕίδηΤιμοκΕπικ.Int1Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΣυναλλΕίδηΤιμοκΕπικRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΣυναλλΕίδηΤιμοκΕπικRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΣυναλλΕίδηΤιμοκΕπικRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΣυναλλΕίδηΤιμοκΕπικRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΠωλητέςRow
        Inherits Global.System.Data.DataRow

        Private tableΠωλητές As ΠωλητέςDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΠωλητές = CType(Me.Table,ΠωλητέςDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΠωλητές.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΠωλητές.idColumn) = value
            End Set
        End Property

        Public Property Όνομα() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠωλητές.ΌνομαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Όνομα' in table 'Πωλητές' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠωλητές.ΌνομαColumn) = value
            End Set
        End Property

        Public Property Τηλέφωνα() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠωλητές.ΤηλέφωναColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τηλέφωνα' in table 'Πωλητές' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠωλητές.ΤηλέφωναColumn) = value
            End Set
        End Property

        Public Property Παρατηρήσεις() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠωλητές.ΠαρατηρήσειςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Παρατηρήσεις' in table 'Πωλητές' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠωλητές.ΠαρατηρήσειςColumn) = value
            End Set
        End Property

        Public Function IsΌνομαNull() As Boolean
            Return Me.IsNull(Me.tableΠωλητές.ΌνομαColumn)
        End Function

        Public Sub SetΌνομαNull()
            Me(Me.tableΠωλητές.ΌνομαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤηλέφωναNull() As Boolean
            Return Me.IsNull(Me.tableΠωλητές.ΤηλέφωναColumn)
        End Function

        Public Sub SetΤηλέφωναNull()
            Me(Me.tableΠωλητές.ΤηλέφωναColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαρατηρήσειςNull() As Boolean
            Return Me.IsNull(Me.tableΠωλητές.ΠαρατηρήσειςColumn)
        End Function

        Public Sub SetΠαρατηρήσειςNull()
            Me(Me.tableΠωλητές.ΠαρατηρήσειςColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΠωλητέςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΠωλητέςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΠωλητέςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΠωλητέςRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    Partial Public Class ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable

        Private columnid As Global.System.Data.DataColumn

        Private columnΠοσότητα As Global.System.Data.DataColumn

        Private columnΠαραστατικόGUID As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Private columnΑποθήκηςΑγορώνΚαθαρήΑξία As Global.System.Data.DataColumn

        Private columnΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών As Global.System.Data.DataColumn

        Private columnΑποθήκηςΑγορώνΠοσότητα As Global.System.Data.DataColumn

        Private columnΑποθήκηςΑγορώνΠοσότηταΕπιστροφών As Global.System.Data.DataColumn

        Private columnΑποθήκηςΚαθαρήΑξία As Global.System.Data.DataColumn

        Private columnΑποθήκηςΠίστωσηΑξία As Global.System.Data.DataColumn

        Private columnΑποθήκηςΠίστωσηΠοσότητα As Global.System.Data.DataColumn

        Private columnΑποθήκηςΠοσότητα As Global.System.Data.DataColumn

        Private columnΑποθήκηςΠωλήσεωνΚαθαρήΑξία As Global.System.Data.DataColumn

        Private columnΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Global.System.Data.DataColumn

        Private columnΑποθήκηςΠωλήσεωνΠοσότητα As Global.System.Data.DataColumn

        Private columnΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών As Global.System.Data.DataColumn

        Private columnΑποθήκηςΧρέωσηΑξία As Global.System.Data.DataColumn

        Private columnΑποθήκηςΧρέωσηΠοσότητα As Global.System.Data.DataColumn

        Private columnΣυναλλασΑγορώνΚαθαρήΑξία As Global.System.Data.DataColumn

        Private columnΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών As Global.System.Data.DataColumn

        Private columnΣυναλλασΑγορώνΤελικήΑξία As Global.System.Data.DataColumn

        Private columnΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών As Global.System.Data.DataColumn

        Private columnΣυναλλασΠίστωση As Global.System.Data.DataColumn

        Private columnΣυναλλασΠωλήσεωνΚαθαρήΑξία As Global.System.Data.DataColumn

        Private columnΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Global.System.Data.DataColumn

        Private columnΣυναλλασΠωλήσεωνΤελικήΑξία As Global.System.Data.DataColumn

        Private columnΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών As Global.System.Data.DataColumn

        Private columnΣυναλλασΧρέωση As Global.System.Data.DataColumn

        Private columnΣυναλλασΛοιπέςΠιστώσεις As Global.System.Data.DataColumn

        Private columnΣυναλλασΛοιπέςΧρεώσεις As Global.System.Data.DataColumn

        Private columnΕπιρεάζειΚτήσεις As Global.System.Data.DataColumn

        Private columnΕπιρεάζειΑναλώσεις As Global.System.Data.DataColumn

        Private columnΑφοράΕκπτωση As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΠαραστατικάΠαράμετροιΕπιρεάζουν"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΠαραστατικόGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικόGUID
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφή
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΑγορώνΚαθαρήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΑγορώνΚαθαρήΑξία
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΑγορώνΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΑγορώνΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΑγορώνΠοσότηταΕπιστροφώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΑγορώνΠοσότηταΕπιστροφών
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΚαθαρήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΚαθαρήΑξία
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΠίστωσηΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΠίστωσηΑξία
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΠίστωσηΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΠίστωσηΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΠωλήσεωνΚαθαρήΑξία
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΠωλήσεωνΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΠωλήσεωνΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΧρέωσηΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΧρέωσηΑξία
            End Get
        End Property

        Public ReadOnly Property ΑποθήκηςΧρέωσηΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑποθήκηςΧρέωσηΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΑγορώνΚαθαρήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΑγορώνΚαθαρήΑξία
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΑγορώνΤελικήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΑγορώνΤελικήΑξία
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΠίστωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΠίστωση
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΠωλήσεωνΚαθαρήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΠωλήσεωνΚαθαρήΑξία
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΠωλήσεωνΤελικήΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΠωλήσεωνΤελικήΑξία
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφώνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΧρέωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΧρέωση
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΛοιπέςΠιστώσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΛοιπέςΠιστώσεις
            End Get
        End Property

        Public ReadOnly Property ΣυναλλασΛοιπέςΧρεώσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυναλλασΛοιπέςΧρεώσεις
            End Get
        End Property

        Public ReadOnly Property ΕπιρεάζειΚτήσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπιρεάζειΚτήσεις
            End Get
        End Property

        Public ReadOnly Property ΕπιρεάζειΑναλώσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπιρεάζειΑναλώσεις
            End Get
        End Property

        Public ReadOnly Property ΑφοράΕκπτωσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑφοράΕκπτωση
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow
            Get
                Return CType(Me.Rows(index),ΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
            End Get
        End Property

        Public Event ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChanging As ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEventHandler

        Public Event ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChanged As ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEventHandler

        Public Event ΠαραστατικάΠαράμετροιΕπιρεάζουνRowDeleting As ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEventHandler

        Public Event ΠαραστατικάΠαράμετροιΕπιρεάζουνRowDeleted As ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEventHandler

        Public Overloads Sub AddΠαραστατικάΠαράμετροιΕπιρεάζουνRow(ByVal row As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΠαραστατικάΠαράμετροιΕπιρεάζουνRow(ByVal id As Global.System.Guid, ByVal Ποσότητα As Integer, ByVal ΠαραστατικόGUID As Global.System.Guid, ByVal Περιγραφή As String, ByVal ΑποθήκηςΑγορώνΚαθαρήΑξία As Integer, ByVal ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών As Integer, ByVal ΑποθήκηςΑγορώνΠοσότητα As Integer, ByVal ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών As Integer, ByVal ΑποθήκηςΚαθαρήΑξία As Integer, ByVal ΑποθήκηςΠίστωσηΑξία As Integer, ByVal ΑποθήκηςΠίστωσηΠοσότητα As Integer, ByVal ΑποθήκηςΠοσότητα As Integer, ByVal ΑποθήκηςΠωλήσεωνΚαθαρήΑξία As Integer, ByVal ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Integer, ByVal ΑποθήκηςΠωλήσεωνΠοσότητα As Integer, ByVal ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών As Integer, ByVal ΑποθήκηςΧρέωσηΑξία As Integer, ByVal ΑποθήκηςΧρέωσηΠοσότητα As Integer, ByVal ΣυναλλασΑγορώνΚαθαρήΑξία As Integer, ByVal ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών As Integer, ByVal ΣυναλλασΑγορώνΤελικήΑξία As Integer, ByVal ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών As Integer, ByVal ΣυναλλασΠίστωση As Integer, ByVal ΣυναλλασΠωλήσεωνΚαθαρήΑξία As Integer, ByVal ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Integer, ByVal ΣυναλλασΠωλήσεωνΤελικήΑξία As Integer, ByVal ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών As Integer, ByVal ΣυναλλασΧρέωση As Integer, ByVal ΣυναλλασΛοιπέςΠιστώσεις As Integer, ByVal ΣυναλλασΛοιπέςΧρεώσεις As Integer, ByVal ΕπιρεάζειΚτήσεις As Boolean, ByVal ΕπιρεάζειΑναλώσεις As Boolean, ByVal ΑφοράΕκπτωση As Boolean) As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow
            Dim rowΠαραστατικάΠαράμετροιΕπιρεάζουνRow As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow = CType(Me.NewRow,ΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
            Dim columnValuesArray() As Object = New Object() {id, Ποσότητα, ΠαραστατικόGUID, Περιγραφή, ΑποθήκηςΑγορώνΚαθαρήΑξία, ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών, ΑποθήκηςΑγορώνΠοσότητα, ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών, ΑποθήκηςΚαθαρήΑξία, ΑποθήκηςΠίστωσηΑξία, ΑποθήκηςΠίστωσηΠοσότητα, ΑποθήκηςΠοσότητα, ΑποθήκηςΠωλήσεωνΚαθαρήΑξία, ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών, ΑποθήκηςΠωλήσεωνΠοσότητα, ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών, ΑποθήκηςΧρέωσηΑξία, ΑποθήκηςΧρέωσηΠοσότητα, ΣυναλλασΑγορώνΚαθαρήΑξία, ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών, ΣυναλλασΑγορώνΤελικήΑξία, ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών, ΣυναλλασΠίστωση, ΣυναλλασΠωλήσεωνΚαθαρήΑξία, ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών, ΣυναλλασΠωλήσεωνΤελικήΑξία, ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών, ΣυναλλασΧρέωση, ΣυναλλασΛοιπέςΠιστώσεις, ΣυναλλασΛοιπέςΧρεώσεις, ΕπιρεάζειΚτήσεις, ΕπιρεάζειΑναλώσεις, ΑφοράΕκπτωση}
            rowΠαραστατικάΠαράμετροιΕπιρεάζουνRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
            Return rowΠαραστατικάΠαράμετροιΕπιρεάζουνRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow
            Return CType(Me.Rows.Find(New Object() {id}),ΠαραστατικάΠαράμετροιΕπιρεάζουνRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable = CType(MyBase.Clone,ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable()
        End Function
    End Class
    Partial Public Class ΠαραστατικάΠαράμετροιΕπιρεάζουνRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν = CType(Me.Table,ΠαραστατικάΠαράμετροιΕπιρεάζουνDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.idColumn) = value
            End Set
        End Property

        Public Property Ποσότητα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠοσότηταColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ποσότητα' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠοσότηταColumn) = value
            End Set
        End Property

        Public Property ΠαραστατικόGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠαραστατικόGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικόGUID' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠαραστατικόGUIDColumn) = value
            End Set
        End Property

        Public Property ΕπιρεάζειΚτήσεις() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΚτήσειςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕπιρεάζειΚτήσεις' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΚτήσειςColumn) = value
            End Set
        End Property

        Public Property ΕπιρεάζειΑναλώσεις() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΑναλώσειςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕπιρεάζειΑναλώσεις' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΑναλώσειςColumn) = value
            End Set
        End Property

        Public Property ΑφοράΕκπτωση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑφοράΕκπτωσηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑφοράΕκπτωση' in table 'ΠαραστατικάΠαράμετροιΕπιρεάζουν' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑφοράΕκπτωσηColumn) = value
            End Set
        End Property

        Public Function IsΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠοσότηταColumn)
        End Function

        Public Sub SetΠοσότηταNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικόGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠαραστατικόGUIDColumn)
        End Function

        Public Sub SetΠαραστατικόGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠαραστατικόGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΑγορώνΚαθαρήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΚαθαρήΑξίαColumn)
        End Function

        Public Sub SetΑποθήκηςΑγορώνΚαθαρήΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΚαθαρήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn)
        End Function

        Public Sub SetΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΑγορώνΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταColumn)
        End Function

        Public Sub SetΑποθήκηςΑγορώνΠοσότηταNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΑγορώνΠοσότηταΕπιστροφώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταΕπιστροφώνColumn)
        End Function

        Public Sub SetΑποθήκηςΑγορώνΠοσότηταΕπιστροφώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΑγορώνΠοσότηταΕπιστροφώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΚαθαρήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΚαθαρήΑξίαColumn)
        End Function

        Public Sub SetΑποθήκηςΚαθαρήΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΚαθαρήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΠίστωσηΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠίστωσηΑξίαColumn)
        End Function

        Public Sub SetΑποθήκηςΠίστωσηΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠίστωσηΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΠίστωσηΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠίστωσηΠοσότηταColumn)
        End Function

        Public Sub SetΑποθήκηςΠίστωσηΠοσότηταNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠίστωσηΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠοσότηταColumn)
        End Function

        Public Sub SetΑποθήκηςΠοσότηταNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΠωλήσεωνΚαθαρήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαColumn)
        End Function

        Public Sub SetΑποθήκηςΠωλήσεωνΚαθαρήΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn)
        End Function

        Public Sub SetΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΠωλήσεωνΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταColumn)
        End Function

        Public Sub SetΑποθήκηςΠωλήσεωνΠοσότηταNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφώνColumn)
        End Function

        Public Sub SetΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΧρέωσηΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΧρέωσηΑξίαColumn)
        End Function

        Public Sub SetΑποθήκηςΧρέωσηΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΧρέωσηΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑποθήκηςΧρέωσηΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΧρέωσηΠοσότηταColumn)
        End Function

        Public Sub SetΑποθήκηςΧρέωσηΠοσότηταNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑποθήκηςΧρέωσηΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΑγορώνΚαθαρήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΚαθαρήΑξίαColumn)
        End Function

        Public Sub SetΣυναλλασΑγορώνΚαθαρήΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΚαθαρήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn)
        End Function

        Public Sub SetΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΑγορώνΤελικήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΤελικήΑξίαColumn)
        End Function

        Public Sub SetΣυναλλασΑγορώνΤελικήΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΤελικήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφώνColumn)
        End Function

        Public Sub SetΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΠίστωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠίστωσηColumn)
        End Function

        Public Sub SetΣυναλλασΠίστωσηNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠίστωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΠωλήσεωνΚαθαρήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΚαθαρήΑξίαColumn)
        End Function

        Public Sub SetΣυναλλασΠωλήσεωνΚαθαρήΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΚαθαρήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn)
        End Function

        Public Sub SetΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΠωλήσεωνΤελικήΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΤελικήΑξίαColumn)
        End Function

        Public Sub SetΣυναλλασΠωλήσεωνΤελικήΑξίαNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΤελικήΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφώνNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφώνColumn)
        End Function

        Public Sub SetΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφώνNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΧρέωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΧρέωσηColumn)
        End Function

        Public Sub SetΣυναλλασΧρέωσηNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΧρέωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΛοιπέςΠιστώσειςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΛοιπέςΠιστώσειςColumn)
        End Function

        Public Sub SetΣυναλλασΛοιπέςΠιστώσειςNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΛοιπέςΠιστώσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασΛοιπέςΧρεώσειςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΛοιπέςΧρεώσειςColumn)
        End Function

        Public Sub SetΣυναλλασΛοιπέςΧρεώσειςNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΣυναλλασΛοιπέςΧρεώσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπιρεάζειΚτήσειςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΚτήσειςColumn)
        End Function

        Public Sub SetΕπιρεάζειΚτήσειςNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΚτήσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπιρεάζειΑναλώσειςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΑναλώσειςColumn)
        End Function

        Public Sub SetΕπιρεάζειΑναλώσειςNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΕπιρεάζειΑναλώσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑφοράΕκπτωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑφοράΕκπτωσηColumn)
        End Function

        Public Sub SetΑφοράΕκπτωσηNull()
            Me(Me.tableΠαραστατικάΠαράμετροιΕπιρεάζουν.ΑφοράΕκπτωσηColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΠαραστατικάΠαράμετροιΕπιρεάζουνRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΠαραστατικάΠαράμετροιΕπιρεάζουνRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
