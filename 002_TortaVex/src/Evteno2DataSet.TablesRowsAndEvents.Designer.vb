Partial Public Class Evteno2DataSet

    Public Delegate Sub ΕίδηRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηRowChangeEvent)

    Public Delegate Sub ΕίδηΚατηγορίεςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηΚατηγορίεςRowChangeEvent)

    Public Delegate Sub ΕίδηBarCodesRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηBarCodesRowChangeEvent)

    Public Delegate Sub ΕίδηΚλάσηΦΠΑRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηΚλάσηΦΠΑRowChangeEvent)

    Public Delegate Sub ΕίδηΕναλλΜΜRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηΕναλλΜΜRowChangeEvent)

    Public Delegate Sub ΕίδηΜονΜέτρRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηΜονΜέτρRowChangeEvent)

    Public Delegate Sub ΕίδηΚίνησηRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηΚίνησηRowChangeEvent)

    Public Delegate Sub ΕίδηΠρομηθευτέςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηΠρομηθευτέςRowChangeEvent)

    Public Delegate Sub ΣυναλλασσόμενοιRowChangeEventHandler(ByVal sender As Object, ByVal e As ΣυναλλασσόμενοιRowChangeEvent)
    Partial Public Class ΕίδηDataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "Είδη"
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

        Public ReadOnly Property ΕναλλακτικόςΚωδικόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕναλλακτικόςΚωδικός
            End Get
        End Property

        Public ReadOnly Property ΚατηγορίαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚατηγορίαGUID
            End Get
        End Property

        Public ReadOnly Property ΤιμήΠώλησηςΧColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤιμήΠώλησηςΧ
            End Get
        End Property

        Public ReadOnly Property ΤιμήΠώλησηςΛColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤιμήΠώλησηςΛ
            End Get
        End Property

        Public ReadOnly Property ΑνενεργόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑνενεργό
            End Get
        End Property

        Public ReadOnly Property ΜονάδαΜέτρησηςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜονάδαΜέτρησηςGUID
            End Get
        End Property

        Public ReadOnly Property ΚλάσηΦΠΑGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚλάσηΦΠΑGUID
            End Get
        End Property

        Public ReadOnly Property ΣχόλιοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣχόλιο
            End Get
        End Property

        Public ReadOnly Property ΤιμήΑγοράςΧρήστηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤιμήΑγοράςΧρήστη
            End Get
        End Property

        Public ReadOnly Property ΜαρκάπColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜαρκάπ
            End Get
        End Property

        Public ReadOnly Property ΕιδώνΧρωματολόγιοGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδώνΧρωματολόγιοGUID
            End Get
        End Property

        Public ReadOnly Property ΕιδώνΜεγεθολόγιοGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδώνΜεγεθολόγιοGUID
            End Get
        End Property

        Public ReadOnly Property ΕχειΧρώμαΜέγεθοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕχειΧρώμαΜέγεθος
            End Get
        End Property

        Public ReadOnly Property ΟμάδαΔέντρουGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΟμάδαΔέντρουGUID
            End Get
        End Property

        Public ReadOnly Property ΕιδώνΛογιστικήΟμάδαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδώνΛογιστικήΟμάδαGUID
            End Get
        End Property

        Public ReadOnly Property ΕίδηΤμήμαΤαμειακήςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕίδηΤμήμαΤαμειακήςGUID
            End Get
        End Property

        Public ReadOnly Property ΈχειΠαρτίδεςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΈχειΠαρτίδες
            End Get
        End Property

        Public ReadOnly Property ΕλάχιστηΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕλάχιστηΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΕπιθυμητήΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπιθυμητήΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΥπόλοιποColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΥπόλοιπο
            End Get
        End Property

        Public ReadOnly Property ΦωτογραφίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΦωτογραφία
            End Get
        End Property

        Public ReadOnly Property ΣυντηθέμενοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυντηθέμενο
            End Get
        End Property

        Public ReadOnly Property ΘέσηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΘέση
            End Get
        End Property

        Public ReadOnly Property ΑλληΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑλληΠεριγραφή
            End Get
        End Property

        Public ReadOnly Property ΈχειΚρατήσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΈχειΚρατήσεις
            End Get
        End Property

        Public ReadOnly Property ΠοσοστόΚρατήσεωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠοσοστόΚρατήσεων
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΜεταβολήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΜεταβολής
            End Get
        End Property

        Public ReadOnly Property ΕιδώνΟμάδα1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδώνΟμάδα1
            End Get
        End Property

        Public ReadOnly Property ΕιδώνΟμάδα2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδώνΟμάδα2
            End Get
        End Property

        Public ReadOnly Property ΕιδώνΟμάδα3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδώνΟμάδα3
            End Get
        End Property

        Public ReadOnly Property ΕιδώνΟμάδα4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδώνΟμάδα4
            End Get
        End Property

        Public ReadOnly Property ΕιδώνΟμάδα5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδώνΟμάδα5
            End Get
        End Property

        Public ReadOnly Property ΕιδώνΟμάδα6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδώνΟμάδα6
            End Get
        End Property

        Public ReadOnly Property LastUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdate
            End Get
        End Property

        Public ReadOnly Property ΤελευταίαΤιμήΚτήσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤελευταίαΤιμήΚτήσης
            End Get
        End Property

        Public ReadOnly Property ΕγγυοδοσίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕγγυοδοσία
            End Get
        End Property

        Public ReadOnly Property MarkUpShopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarkUpShop
            End Get
        End Property

        Public ReadOnly Property ΔημοσίευσηShopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΔημοσίευσηShop
            End Get
        End Property

        Public ReadOnly Property ΤιμήΧShopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤιμήΧShop
            End Get
        End Property

        Public ReadOnly Property ΒάροςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΒάρος
            End Get
        End Property

        Public ReadOnly Property ΜήκοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜήκος
            End Get
        End Property

        Public ReadOnly Property ΠλάτοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠλάτος
            End Get
        End Property

        Public ReadOnly Property ΥψοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΥψος
            End Get
        End Property

        Public ReadOnly Property ΜεγάληΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜεγάληΠεριγραφή
            End Get
        End Property

        Public ReadOnly Property Real1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnReal1
            End Get
        End Property

        Public ReadOnly Property Real2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnReal2
            End Get
        End Property

        Public ReadOnly Property Real3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnReal3
            End Get
        End Property

        Public ReadOnly Property Real4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnReal4
            End Get
        End Property

        Public ReadOnly Property bit1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbit1
            End Get
        End Property

        Public ReadOnly Property bit2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbit2
            End Get
        End Property

        Public ReadOnly Property bit3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbit3
            End Get
        End Property

        Public ReadOnly Property bit4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbit4
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΕνημέρωσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΕνημέρωσης
            End Get
        End Property

        Public ReadOnly Property ΣυνδεδεμένοςΛογαριασμόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυνδεδεμένοςΛογαριασμός
            End Get
        End Property

        Public ReadOnly Property ΕίναιΕγγυοδοσίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕίναιΕγγυοδοσία
            End Get
        End Property

        Public ReadOnly Property ΣυνδεδεμένοςΛογαριασμόςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΣυνδεδεμένοςΛογαριασμόςGUID
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήΞενηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφήΞενη
            End Get
        End Property

        Public ReadOnly Property Integer1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnInteger1
            End Get
        End Property

        Public ReadOnly Property Integer2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnInteger2
            End Get
        End Property

        Public ReadOnly Property Integer3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnInteger3
            End Get
        End Property

        Public ReadOnly Property Integer4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnInteger4
            End Get
        End Property

        Public ReadOnly Property AAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAA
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

        Public ReadOnly Property ΚωδικόςSearchAnyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςSearchAny
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήSearchAnyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφήSearchAny
            End Get
        End Property

        Public ReadOnly Property Κείμενο5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο5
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

        Public ReadOnly Property Κείμενο11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο11
            End Get
        End Property

        Public ReadOnly Property Κείμενο12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο12
            End Get
        End Property

        Public ReadOnly Property Κείμενο13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο13
            End Get
        End Property

        Public ReadOnly Property Κείμενο14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο14
            End Get
        End Property

        Public ReadOnly Property Κείμενο15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο15
            End Get
        End Property

        Public ReadOnly Property Κείμενο16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο16
            End Get
        End Property

        Public ReadOnly Property Κείμενο17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο17
            End Get
        End Property

        Public ReadOnly Property Κείμενο18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο18
            End Get
        End Property

        Public ReadOnly Property Κείμενο19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο19
            End Get
        End Property

        Public ReadOnly Property Κείμενο20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο20
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςSearchAnyΕναλλΚωδColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςSearchAnyΕναλλΚωδ
            End Get
        End Property

        Public ReadOnly Property ΤελΗμΑλλαγήςΤιμήςΠώλησηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤελΗμΑλλαγήςΤιμήςΠώλησης
            End Get
        End Property

        Public ReadOnly Property ΚαθαρόΒάροςΚιβωτίουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚαθαρόΒάροςΚιβωτίου
            End Get
        End Property

        Public ReadOnly Property ΜικτόΒάροςΚιβωτίουColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜικτόΒάροςΚιβωτίου
            End Get
        End Property

        Public ReadOnly Property ΠοσότηταΑνάΚιβώτιοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠοσότηταΑνάΚιβώτιο
            End Get
        End Property

        Public ReadOnly Property Κείμενο21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο21
            End Get
        End Property

        Public ReadOnly Property Κείμενο22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο22
            End Get
        End Property

        Public ReadOnly Property Κείμενο23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο23
            End Get
        End Property

        Public ReadOnly Property Κείμενο24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο24
            End Get
        End Property

        Public ReadOnly Property Κείμενο25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο25
            End Get
        End Property

        Public ReadOnly Property Κείμενο26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο26
            End Get
        End Property

        Public ReadOnly Property Κείμενο27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο27
            End Get
        End Property

        Public ReadOnly Property Κείμενο28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο28
            End Get
        End Property

        Public ReadOnly Property Κείμενο29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο29
            End Get
        End Property

        Public ReadOnly Property Κείμενο30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο30
            End Get
        End Property

        Public ReadOnly Property Κείμενο31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο31
            End Get
        End Property

        Public ReadOnly Property Κείμενο32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο32
            End Get
        End Property

        Public ReadOnly Property Κείμενο33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο33
            End Get
        End Property

        Public ReadOnly Property Κείμενο34Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο34
            End Get
        End Property

        Public ReadOnly Property Κείμενο35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο35
            End Get
        End Property

        Public ReadOnly Property Κείμενο36Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο36
            End Get
        End Property

        Public ReadOnly Property Κείμενο37Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο37
            End Get
        End Property

        Public ReadOnly Property Κείμενο38Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο38
            End Get
        End Property

        Public ReadOnly Property Κείμενο39Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο39
            End Get
        End Property

        Public ReadOnly Property Κείμενο40Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚείμενο40
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΕίδηRow
            Get
                Return CType(Me.Rows(index),ΕίδηRow)
            End Get
        End Property

        Public Event ΕίδηRowChanging As ΕίδηRowChangeEventHandler

        Public Event ΕίδηRowChanged As ΕίδηRowChangeEventHandler

        Public Event ΕίδηRowDeleting As ΕίδηRowChangeEventHandler

        Public Event ΕίδηRowDeleted As ΕίδηRowChangeEventHandler

        Public Overloads Sub AddΕίδηRow(ByVal row As ΕίδηRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΕίδηRow(ByVal id As Global.System.Guid, ByVal Κωδικός As String, ByVal Περιγραφή As String, ByVal ΕναλλακτικόςΚωδικός As String, ByVal ΚατηγορίαGUID As Global.System.Guid, ByVal ΤιμήΠώλησηςΧ As Decimal, ByVal ΤιμήΠώλησηςΛ As Decimal, ByVal Ανενεργό As Boolean, ByVal ΜονάδαΜέτρησηςGUID As Global.System.Guid, ByVal ΚλάσηΦΠΑGUID As Global.System.Guid, ByVal Σχόλιο As String, ByVal ΤιμήΑγοράςΧρήστη As Decimal, ByVal Μαρκάπ As Decimal, ByVal ΕιδώνΧρωματολόγιοGUID As Global.System.Guid, ByVal ΕιδώνΜεγεθολόγιοGUID As Global.System.Guid, ByVal ΕχειΧρώμαΜέγεθος As Boolean, ByVal ΟμάδαΔέντρουGUID As Global.System.Guid, ByVal ΕιδώνΛογιστικήΟμάδαGUID As Global.System.Guid, ByVal ΕίδηΤμήμαΤαμειακήςGUID As Global.System.Guid, ByVal ΈχειΠαρτίδες As Boolean, ByVal ΕλάχιστηΠοσότητα As Decimal, ByVal ΕπιθυμητήΠοσότητα As Decimal, ByVal Υπόλοιπο As Decimal, ByVal Φωτογραφία As String, ByVal Συντηθέμενο As Boolean, ByVal Θέση As String, ByVal ΑλληΠεριγραφή As String, ByVal ΈχειΚρατήσεις As Boolean, ByVal ΠοσοστόΚρατήσεων As Decimal, ByVal ΗμερομηνίαΜεταβολής As Date, ByVal ΕιδώνΟμάδα1 As Global.System.Guid, ByVal ΕιδώνΟμάδα2 As Global.System.Guid, ByVal ΕιδώνΟμάδα3 As Global.System.Guid, ByVal ΕιδώνΟμάδα4 As Global.System.Guid, ByVal ΕιδώνΟμάδα5 As Global.System.Guid, ByVal ΕιδώνΟμάδα6 As Global.System.Guid, ByVal LastUpdate As Date, ByVal ΤελευταίαΤιμήΚτήσης As Single, ByVal Εγγυοδοσία As Global.System.Guid, ByVal MarkUpShop As Decimal, ByVal ΔημοσίευσηShop As Boolean, ByVal ΤιμήΧShop As Decimal, ByVal Βάρος As Decimal, ByVal Μήκος As Decimal, ByVal Πλάτος As Decimal, ByVal Υψος As Decimal, ByVal ΜεγάληΠεριγραφή As String, ByVal Real1 As Decimal, ByVal Real2 As Decimal, ByVal Real3 As Decimal, ByVal Real4 As Decimal, ByVal bit1 As Boolean, ByVal bit2 As Boolean, ByVal bit3 As Boolean, ByVal bit4 As Boolean, ByVal ΗμερομηνίαΕνημέρωσης As Date, ByVal ΣυνδεδεμένοςΛογαριασμός As String, ByVal ΕίναιΕγγυοδοσία As Boolean, ByVal ΣυνδεδεμένοςΛογαριασμόςGUID As Global.System.Guid, ByVal ΠεριγραφήΞενη As String, ByVal Integer1 As Integer, ByVal Integer2 As Integer, ByVal Integer3 As Integer, ByVal Integer4 As Integer, ByVal AA As Integer, ByVal Κείμενο1 As String, ByVal Κείμενο2 As String, ByVal Κείμενο3 As String, ByVal Κείμενο4 As String, ByVal ΚωδικόςSearchAny As String, ByVal ΠεριγραφήSearchAny As String, ByVal Κείμενο5 As String, ByVal Κείμενο6 As String, ByVal Κείμενο7 As String, ByVal Κείμενο8 As String, ByVal Κείμενο9 As String, ByVal Κείμενο10 As String, ByVal Κείμενο11 As String, ByVal Κείμενο12 As String, ByVal Κείμενο13 As String, ByVal Κείμενο14 As String, ByVal Κείμενο15 As String, ByVal Κείμενο16 As String, ByVal Κείμενο17 As String, ByVal Κείμενο18 As String, ByVal Κείμενο19 As String, ByVal Κείμενο20 As String, ByVal ΚωδικόςSearchAnyΕναλλΚωδ As String, ByVal ΤελΗμΑλλαγήςΤιμήςΠώλησης As Date, ByVal ΚαθαρόΒάροςΚιβωτίου As Decimal, ByVal ΜικτόΒάροςΚιβωτίου As Decimal, ByVal ΠοσότηταΑνάΚιβώτιο As Decimal, ByVal Κείμενο21 As String, ByVal Κείμενο22 As String, ByVal Κείμενο23 As String, ByVal Κείμενο24 As String, ByVal Κείμενο25 As String, ByVal Κείμενο26 As String, ByVal Κείμενο27 As String, ByVal Κείμενο28 As String, ByVal Κείμενο29 As String, ByVal Κείμενο30 As String, ByVal Κείμενο31 As String, ByVal Κείμενο32 As String, ByVal Κείμενο33 As String, ByVal Κείμενο34 As String, ByVal Κείμενο35 As String, ByVal Κείμενο36 As String, ByVal Κείμενο37 As String, ByVal Κείμενο38 As String, ByVal Κείμενο39 As String, ByVal Κείμενο40 As String) As ΕίδηRow
            Dim rowΕίδηRow As ΕίδηRow = CType(Me.NewRow,ΕίδηRow)
            Dim columnValuesArray() As Object = New Object() {id, Κωδικός, Περιγραφή, ΕναλλακτικόςΚωδικός, ΚατηγορίαGUID, ΤιμήΠώλησηςΧ, ΤιμήΠώλησηςΛ, Ανενεργό, ΜονάδαΜέτρησηςGUID, ΚλάσηΦΠΑGUID, Σχόλιο, ΤιμήΑγοράςΧρήστη, Μαρκάπ, ΕιδώνΧρωματολόγιοGUID, ΕιδώνΜεγεθολόγιοGUID, ΕχειΧρώμαΜέγεθος, ΟμάδαΔέντρουGUID, ΕιδώνΛογιστικήΟμάδαGUID, ΕίδηΤμήμαΤαμειακήςGUID, ΈχειΠαρτίδες, ΕλάχιστηΠοσότητα, ΕπιθυμητήΠοσότητα, Υπόλοιπο, Φωτογραφία, Συντηθέμενο, Θέση, ΑλληΠεριγραφή, ΈχειΚρατήσεις, ΠοσοστόΚρατήσεων, ΗμερομηνίαΜεταβολής, ΕιδώνΟμάδα1, ΕιδώνΟμάδα2, ΕιδώνΟμάδα3, ΕιδώνΟμάδα4, ΕιδώνΟμάδα5, ΕιδώνΟμάδα6, LastUpdate, ΤελευταίαΤιμήΚτήσης, Εγγυοδοσία, MarkUpShop, ΔημοσίευσηShop, ΤιμήΧShop, Βάρος, Μήκος, Πλάτος, Υψος, ΜεγάληΠεριγραφή, Real1, Real2, Real3, Real4, bit1, bit2, bit3, bit4, ΗμερομηνίαΕνημέρωσης, ΣυνδεδεμένοςΛογαριασμός, ΕίναιΕγγυοδοσία, ΣυνδεδεμένοςΛογαριασμόςGUID, ΠεριγραφήΞενη, Integer1, Integer2, Integer3, Integer4, AA, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, ΚωδικόςSearchAny, ΠεριγραφήSearchAny, Κείμενο5, Κείμενο6, Κείμενο7, Κείμενο8, Κείμενο9, Κείμενο10, Κείμενο11, Κείμενο12, Κείμενο13, Κείμενο14, Κείμενο15, Κείμενο16, Κείμενο17, Κείμενο18, Κείμενο19, Κείμενο20, ΚωδικόςSearchAnyΕναλλΚωδ, ΤελΗμΑλλαγήςΤιμήςΠώλησης, ΚαθαρόΒάροςΚιβωτίου, ΜικτόΒάροςΚιβωτίου, ΠοσότηταΑνάΚιβώτιο, Κείμενο21, Κείμενο22, Κείμενο23, Κείμενο24, Κείμενο25, Κείμενο26, Κείμενο27, Κείμενο28, Κείμενο29, Κείμενο30, Κείμενο31, Κείμενο32, Κείμενο33, Κείμενο34, Κείμενο35, Κείμενο36, Κείμενο37, Κείμενο38, Κείμενο39, Κείμενο40}
            rowΕίδηRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΕίδηRow)
            Return rowΕίδηRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΕίδηRow
            Return CType(Me.Rows.Find(New Object() {id}),ΕίδηRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΕίδηDataTable = CType(MyBase.Clone,ΕίδηDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΕίδηDataTable()
        End Function

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΕίδηRowDeleting(Me, New ΕίδηRowChangeEvent(CType(e.Row,ΕίδηRow), e.Action))
        End Sub

        Public Sub RemoveΕίδηRow(ByVal row As ΕίδηRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class ΕίδηRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕίδη = CType(Me.Table,ΕίδηDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΕίδη.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΕίδη.idColumn) = value
            End Set
        End Property

        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.ΚωδικόςColumn) = value
            End Set
        End Property

        Public Property Κείμενο37() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο37Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο37' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο37Column) = value
            End Set
        End Property

        Public Property Κείμενο38() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο38Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο38' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο38Column) = value
            End Set
        End Property

        Public Property Κείμενο39() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο39Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο39' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο39Column) = value
            End Set
        End Property

        Public Property Κείμενο40() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδη.Κείμενο40Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κείμενο40' in table 'Είδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδη.Κείμενο40Column) = value
            End Set
        End Property

        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΚωδικόςColumn)
        End Function

        Public Sub SetΚωδικόςNull()
            Me(Me.tableΕίδη.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΕίδη.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕναλλακτικόςΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΕναλλακτικόςΚωδικόςColumn)
        End Function

        Public Sub SetΕναλλακτικόςΚωδικόςNull()
            Me(Me.tableΕίδη.ΕναλλακτικόςΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚατηγορίαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΚατηγορίαGUIDColumn)
        End Function

        Public Sub SetΚατηγορίαGUIDNull()
            Me(Me.tableΕίδη.ΚατηγορίαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤιμήΠώλησηςΧNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΤιμήΠώλησηςΧColumn)
        End Function

        Public Sub SetΤιμήΠώλησηςΧNull()
            Me(Me.tableΕίδη.ΤιμήΠώλησηςΧColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤιμήΠώλησηςΛNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΤιμήΠώλησηςΛColumn)
        End Function

        Public Sub SetΤιμήΠώλησηςΛNull()
            Me(Me.tableΕίδη.ΤιμήΠώλησηςΛColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑνενεργόNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΑνενεργόColumn)
        End Function

        Public Sub SetΑνενεργόNull()
            Me(Me.tableΕίδη.ΑνενεργόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜονάδαΜέτρησηςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΜονάδαΜέτρησηςGUIDColumn)
        End Function

        Public Sub SetΜονάδαΜέτρησηςGUIDNull()
            Me(Me.tableΕίδη.ΜονάδαΜέτρησηςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚλάσηΦΠΑGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΚλάσηΦΠΑGUIDColumn)
        End Function

        Public Sub SetΚλάσηΦΠΑGUIDNull()
            Me(Me.tableΕίδη.ΚλάσηΦΠΑGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣχόλιοNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΣχόλιοColumn)
        End Function

        Public Sub SetΣχόλιοNull()
            Me(Me.tableΕίδη.ΣχόλιοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤιμήΑγοράςΧρήστηNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΤιμήΑγοράςΧρήστηColumn)
        End Function

        Public Sub SetΤιμήΑγοράςΧρήστηNull()
            Me(Me.tableΕίδη.ΤιμήΑγοράςΧρήστηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜαρκάπNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΜαρκάπColumn)
        End Function

        Public Sub SetΜαρκάπNull()
            Me(Me.tableΕίδη.ΜαρκάπColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδώνΧρωματολόγιοGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΕιδώνΧρωματολόγιοGUIDColumn)
        End Function

        Public Sub SetΕιδώνΧρωματολόγιοGUIDNull()
            Me(Me.tableΕίδη.ΕιδώνΧρωματολόγιοGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδώνΜεγεθολόγιοGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΕιδώνΜεγεθολόγιοGUIDColumn)
        End Function

        Public Sub SetΕιδώνΜεγεθολόγιοGUIDNull()
            Me(Me.tableΕίδη.ΕιδώνΜεγεθολόγιοGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕχειΧρώμαΜέγεθοςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΕχειΧρώμαΜέγεθοςColumn)
        End Function

        Public Sub SetΕχειΧρώμαΜέγεθοςNull()
            Me(Me.tableΕίδη.ΕχειΧρώμαΜέγεθοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΟμάδαΔέντρουGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΟμάδαΔέντρουGUIDColumn)
        End Function

        Public Sub SetΟμάδαΔέντρουGUIDNull()
            Me(Me.tableΕίδη.ΟμάδαΔέντρουGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδώνΛογιστικήΟμάδαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΕιδώνΛογιστικήΟμάδαGUIDColumn)
        End Function

        Public Sub SetΕιδώνΛογιστικήΟμάδαGUIDNull()
            Me(Me.tableΕίδη.ΕιδώνΛογιστικήΟμάδαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕίδηΤμήμαΤαμειακήςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΕίδηΤμήμαΤαμειακήςGUIDColumn)
        End Function

        Public Sub SetΕίδηΤμήμαΤαμειακήςGUIDNull()
            Me(Me.tableΕίδη.ΕίδηΤμήμαΤαμειακήςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΈχειΠαρτίδεςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΈχειΠαρτίδεςColumn)
        End Function

        Public Sub SetΈχειΠαρτίδεςNull()
            Me(Me.tableΕίδη.ΈχειΠαρτίδεςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕλάχιστηΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΕλάχιστηΠοσότηταColumn)
        End Function

        Public Sub SetΕλάχιστηΠοσότηταNull()
            Me(Me.tableΕίδη.ΕλάχιστηΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπιθυμητήΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΕπιθυμητήΠοσότηταColumn)
        End Function

        Public Sub SetΕπιθυμητήΠοσότηταNull()
            Me(Me.tableΕίδη.ΕπιθυμητήΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΥπόλοιποNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΥπόλοιποColumn)
        End Function

        Public Sub SetΥπόλοιποNull()
            Me(Me.tableΕίδη.ΥπόλοιποColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΦωτογραφίαNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΦωτογραφίαColumn)
        End Function

        Public Sub SetΦωτογραφίαNull()
            Me(Me.tableΕίδη.ΦωτογραφίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυντηθέμενοNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΣυντηθέμενοColumn)
        End Function

        Public Sub SetΣυντηθέμενοNull()
            Me(Me.tableΕίδη.ΣυντηθέμενοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΘέσηNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΘέσηColumn)
        End Function

        Public Sub SetΘέσηNull()
            Me(Me.tableΕίδη.ΘέσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑλληΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΑλληΠεριγραφήColumn)
        End Function

        Public Sub SetΑλληΠεριγραφήNull()
            Me(Me.tableΕίδη.ΑλληΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΈχειΚρατήσειςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΈχειΚρατήσειςColumn)
        End Function

        Public Sub SetΈχειΚρατήσειςNull()
            Me(Me.tableΕίδη.ΈχειΚρατήσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠοσοστόΚρατήσεωνNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΠοσοστόΚρατήσεωνColumn)
        End Function

        Public Sub SetΠοσοστόΚρατήσεωνNull()
            Me(Me.tableΕίδη.ΠοσοστόΚρατήσεωνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΜεταβολήςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΗμερομηνίαΜεταβολήςColumn)
        End Function

        Public Sub SetΗμερομηνίαΜεταβολήςNull()
            Me(Me.tableΕίδη.ΗμερομηνίαΜεταβολήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδώνΟμάδα1Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΕιδώνΟμάδα1Column)
        End Function

        Public Sub SetΕιδώνΟμάδα1Null()
            Me(Me.tableΕίδη.ΕιδώνΟμάδα1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδώνΟμάδα2Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΕιδώνΟμάδα2Column)
        End Function

        Public Sub SetΕιδώνΟμάδα2Null()
            Me(Me.tableΕίδη.ΕιδώνΟμάδα2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδώνΟμάδα3Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΕιδώνΟμάδα3Column)
        End Function

        Public Sub SetΕιδώνΟμάδα3Null()
            Me(Me.tableΕίδη.ΕιδώνΟμάδα3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδώνΟμάδα4Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΕιδώνΟμάδα4Column)
        End Function

        Public Sub SetΕιδώνΟμάδα4Null()
            Me(Me.tableΕίδη.ΕιδώνΟμάδα4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδώνΟμάδα5Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΕιδώνΟμάδα5Column)
        End Function

        Public Sub SetΕιδώνΟμάδα5Null()
            Me(Me.tableΕίδη.ΕιδώνΟμάδα5Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδώνΟμάδα6Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΕιδώνΟμάδα6Column)
        End Function

        Public Sub SetΕιδώνΟμάδα6Null()
            Me(Me.tableΕίδη.ΕιδώνΟμάδα6Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.LastUpdateColumn)
        End Function

        Public Sub SetLastUpdateNull()
            Me(Me.tableΕίδη.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤελευταίαΤιμήΚτήσηςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΤελευταίαΤιμήΚτήσηςColumn)
        End Function

        Public Sub SetΤελευταίαΤιμήΚτήσηςNull()
            Me(Me.tableΕίδη.ΤελευταίαΤιμήΚτήσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕγγυοδοσίαNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΕγγυοδοσίαColumn)
        End Function

        Public Sub SetΕγγυοδοσίαNull()
            Me(Me.tableΕίδη.ΕγγυοδοσίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsMarkUpShopNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.MarkUpShopColumn)
        End Function

        Public Sub SetMarkUpShopNull()
            Me(Me.tableΕίδη.MarkUpShopColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔημοσίευσηShopNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΔημοσίευσηShopColumn)
        End Function

        Public Sub SetΔημοσίευσηShopNull()
            Me(Me.tableΕίδη.ΔημοσίευσηShopColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤιμήΧShopNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΤιμήΧShopColumn)
        End Function

        Public Sub SetΤιμήΧShopNull()
            Me(Me.tableΕίδη.ΤιμήΧShopColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΒάροςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΒάροςColumn)
        End Function

        Public Sub SetΒάροςNull()
            Me(Me.tableΕίδη.ΒάροςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜήκοςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΜήκοςColumn)
        End Function

        Public Sub SetΜήκοςNull()
            Me(Me.tableΕίδη.ΜήκοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠλάτοςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΠλάτοςColumn)
        End Function

        Public Sub SetΠλάτοςNull()
            Me(Me.tableΕίδη.ΠλάτοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΥψοςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΥψοςColumn)
        End Function

        Public Sub SetΥψοςNull()
            Me(Me.tableΕίδη.ΥψοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜεγάληΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΜεγάληΠεριγραφήColumn)
        End Function

        Public Sub SetΜεγάληΠεριγραφήNull()
            Me(Me.tableΕίδη.ΜεγάληΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsReal1Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Real1Column)
        End Function

        Public Sub SetReal1Null()
            Me(Me.tableΕίδη.Real1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsReal2Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Real2Column)
        End Function

        Public Sub SetReal2Null()
            Me(Me.tableΕίδη.Real2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsReal3Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Real3Column)
        End Function

        Public Sub SetReal3Null()
            Me(Me.tableΕίδη.Real3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsReal4Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Real4Column)
        End Function

        Public Sub SetReal4Null()
            Me(Me.tableΕίδη.Real4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isbit1Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.bit1Column)
        End Function

        Public Sub Setbit1Null()
            Me(Me.tableΕίδη.bit1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isbit2Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.bit2Column)
        End Function

        Public Sub Setbit2Null()
            Me(Me.tableΕίδη.bit2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isbit3Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.bit3Column)
        End Function

        Public Sub Setbit3Null()
            Me(Me.tableΕίδη.bit3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isbit4Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.bit4Column)
        End Function

        Public Sub Setbit4Null()
            Me(Me.tableΕίδη.bit4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΕνημέρωσηςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΗμερομηνίαΕνημέρωσηςColumn)
        End Function

        Public Sub SetΗμερομηνίαΕνημέρωσηςNull()
            Me(Me.tableΕίδη.ΗμερομηνίαΕνημέρωσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυνδεδεμένοςΛογαριασμόςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΣυνδεδεμένοςΛογαριασμόςColumn)
        End Function

        Public Sub SetΣυνδεδεμένοςΛογαριασμόςNull()
            Me(Me.tableΕίδη.ΣυνδεδεμένοςΛογαριασμόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕίναιΕγγυοδοσίαNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΕίναιΕγγυοδοσίαColumn)
        End Function

        Public Sub SetΕίναιΕγγυοδοσίαNull()
            Me(Me.tableΕίδη.ΕίναιΕγγυοδοσίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυνδεδεμένοςΛογαριασμόςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΣυνδεδεμένοςΛογαριασμόςGUIDColumn)
        End Function

        Public Sub SetΣυνδεδεμένοςΛογαριασμόςGUIDNull()
            Me(Me.tableΕίδη.ΣυνδεδεμένοςΛογαριασμόςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήΞενηNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΠεριγραφήΞενηColumn)
        End Function

        Public Sub SetΠεριγραφήΞενηNull()
            Me(Me.tableΕίδη.ΠεριγραφήΞενηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsInteger1Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Integer1Column)
        End Function

        Public Sub SetInteger1Null()
            Me(Me.tableΕίδη.Integer1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsInteger2Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Integer2Column)
        End Function

        Public Sub SetInteger2Null()
            Me(Me.tableΕίδη.Integer2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsInteger3Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Integer3Column)
        End Function

        Public Sub SetInteger3Null()
            Me(Me.tableΕίδη.Integer3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsInteger4Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Integer4Column)
        End Function

        Public Sub SetInteger4Null()
            Me(Me.tableΕίδη.Integer4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAANull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.AAColumn)
        End Function

        Public Sub SetAANull()
            Me(Me.tableΕίδη.AAColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο1Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο1Column)
        End Function

        Public Sub SetΚείμενο1Null()
            Me(Me.tableΕίδη.Κείμενο1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο2Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο2Column)
        End Function

        Public Sub SetΚείμενο2Null()
            Me(Me.tableΕίδη.Κείμενο2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο3Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο3Column)
        End Function

        Public Sub SetΚείμενο3Null()
            Me(Me.tableΕίδη.Κείμενο3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο4Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο4Column)
        End Function

        Public Sub SetΚείμενο4Null()
            Me(Me.tableΕίδη.Κείμενο4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςSearchAnyNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΚωδικόςSearchAnyColumn)
        End Function

        Public Sub SetΚωδικόςSearchAnyNull()
            Me(Me.tableΕίδη.ΚωδικόςSearchAnyColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήSearchAnyNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΠεριγραφήSearchAnyColumn)
        End Function

        Public Sub SetΠεριγραφήSearchAnyNull()
            Me(Me.tableΕίδη.ΠεριγραφήSearchAnyColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο5Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο5Column)
        End Function

        Public Sub SetΚείμενο5Null()
            Me(Me.tableΕίδη.Κείμενο5Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο6Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο6Column)
        End Function

        Public Sub SetΚείμενο6Null()
            Me(Me.tableΕίδη.Κείμενο6Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο7Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο7Column)
        End Function

        Public Sub SetΚείμενο7Null()
            Me(Me.tableΕίδη.Κείμενο7Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο8Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο8Column)
        End Function

        Public Sub SetΚείμενο8Null()
            Me(Me.tableΕίδη.Κείμενο8Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο9Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο9Column)
        End Function

        Public Sub SetΚείμενο9Null()
            Me(Me.tableΕίδη.Κείμενο9Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο10Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο10Column)
        End Function

        Public Sub SetΚείμενο10Null()
            Me(Me.tableΕίδη.Κείμενο10Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο11Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο11Column)
        End Function

        Public Sub SetΚείμενο11Null()
            Me(Me.tableΕίδη.Κείμενο11Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο12Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο12Column)
        End Function

        Public Sub SetΚείμενο12Null()
            Me(Me.tableΕίδη.Κείμενο12Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο13Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο13Column)
        End Function

        Public Sub SetΚείμενο13Null()
            Me(Me.tableΕίδη.Κείμενο13Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο14Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο14Column)
        End Function

        Public Sub SetΚείμενο14Null()
            Me(Me.tableΕίδη.Κείμενο14Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο15Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο15Column)
        End Function

        Public Sub SetΚείμενο15Null()
            Me(Me.tableΕίδη.Κείμενο15Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο16Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο16Column)
        End Function

        Public Sub SetΚείμενο16Null()
            Me(Me.tableΕίδη.Κείμενο16Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο17Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο17Column)
        End Function

        Public Sub SetΚείμενο17Null()
            Me(Me.tableΕίδη.Κείμενο17Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο18Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο18Column)
        End Function

        Public Sub SetΚείμενο18Null()
            Me(Me.tableΕίδη.Κείμενο18Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο19Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο19Column)
        End Function

        Public Sub SetΚείμενο19Null()
            Me(Me.tableΕίδη.Κείμενο19Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο20Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο20Column)
        End Function

        Public Sub SetΚείμενο20Null()
            Me(Me.tableΕίδη.Κείμενο20Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςSearchAnyΕναλλΚωδNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΚωδικόςSearchAnyΕναλλΚωδColumn)
        End Function

        Public Sub SetΚωδικόςSearchAnyΕναλλΚωδNull()
            Me(Me.tableΕίδη.ΚωδικόςSearchAnyΕναλλΚωδColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤελΗμΑλλαγήςΤιμήςΠώλησηςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΤελΗμΑλλαγήςΤιμήςΠώλησηςColumn)
        End Function

        Public Sub SetΤελΗμΑλλαγήςΤιμήςΠώλησηςNull()
            Me(Me.tableΕίδη.ΤελΗμΑλλαγήςΤιμήςΠώλησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚαθαρόΒάροςΚιβωτίουNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΚαθαρόΒάροςΚιβωτίουColumn)
        End Function

        Public Sub SetΚαθαρόΒάροςΚιβωτίουNull()
            Me(Me.tableΕίδη.ΚαθαρόΒάροςΚιβωτίουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜικτόΒάροςΚιβωτίουNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΜικτόΒάροςΚιβωτίουColumn)
        End Function

        Public Sub SetΜικτόΒάροςΚιβωτίουNull()
            Me(Me.tableΕίδη.ΜικτόΒάροςΚιβωτίουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠοσότηταΑνάΚιβώτιοNull() As Boolean
            Return Me.IsNull(Me.tableΕίδη.ΠοσότηταΑνάΚιβώτιοColumn)
        End Function

        Public Sub SetΠοσότηταΑνάΚιβώτιοNull()
            Me(Me.tableΕίδη.ΠοσότηταΑνάΚιβώτιοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο21Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο21Column)
        End Function

        Public Sub SetΚείμενο21Null()
            Me(Me.tableΕίδη.Κείμενο21Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο22Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο22Column)
        End Function

        Public Sub SetΚείμενο22Null()
            Me(Me.tableΕίδη.Κείμενο22Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο23Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο23Column)
        End Function

        Public Sub SetΚείμενο23Null()
            Me(Me.tableΕίδη.Κείμενο23Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο24Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο24Column)
        End Function

        Public Sub SetΚείμενο24Null()
            Me(Me.tableΕίδη.Κείμενο24Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο25Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο25Column)
        End Function

        Public Sub SetΚείμενο25Null()
            Me(Me.tableΕίδη.Κείμενο25Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο26Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο26Column)
        End Function

        Public Sub SetΚείμενο26Null()
            Me(Me.tableΕίδη.Κείμενο26Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο27Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο27Column)
        End Function

        Public Sub SetΚείμενο27Null()
            Me(Me.tableΕίδη.Κείμενο27Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο28Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο28Column)
        End Function

        Public Sub SetΚείμενο28Null()
            Me(Me.tableΕίδη.Κείμενο28Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο29Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο29Column)
        End Function

        Public Sub SetΚείμενο29Null()
            Me(Me.tableΕίδη.Κείμενο29Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο30Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο30Column)
        End Function

        Public Sub SetΚείμενο30Null()
            Me(Me.tableΕίδη.Κείμενο30Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο31Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο31Column)
        End Function

        Public Sub SetΚείμενο31Null()
            Me(Me.tableΕίδη.Κείμενο31Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο32Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο32Column)
        End Function

        Public Sub SetΚείμενο32Null()
            Me(Me.tableΕίδη.Κείμενο32Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο33Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο33Column)
        End Function

        Public Sub SetΚείμενο33Null()
            Me(Me.tableΕίδη.Κείμενο33Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο34Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο34Column)
        End Function

        Public Sub SetΚείμενο34Null()
            Me(Me.tableΕίδη.Κείμενο34Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο35Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο35Column)
        End Function

        Public Sub SetΚείμενο35Null()
            Me(Me.tableΕίδη.Κείμενο35Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο36Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο36Column)
        End Function

        Public Sub SetΚείμενο36Null()
            Me(Me.tableΕίδη.Κείμενο36Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο37Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο37Column)
        End Function

        Public Sub SetΚείμενο37Null()
            Me(Me.tableΕίδη.Κείμενο37Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο38Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο38Column)
        End Function

        Public Sub SetΚείμενο38Null()
            Me(Me.tableΕίδη.Κείμενο38Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο39Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο39Column)
        End Function

        Public Sub SetΚείμενο39Null()
            Me(Me.tableΕίδη.Κείμενο39Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο40Null() As Boolean
            Return Me.IsNull(Me.tableΕίδη.Κείμενο40Column)
        End Function

        Public Sub SetΚείμενο40Null()
            Me(Me.tableΕίδη.Κείμενο40Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΕίδηRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕίδηRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕίδηRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕίδηRow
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
    Partial Public Class ΕίδηΚατηγορίεςDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΕίδηΚατηγορίεςRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΕίδηΚατηγορίες"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΕίδηΚατηγορίεςRow
            Get
                Return CType(Me.Rows(index),ΕίδηΚατηγορίεςRow)
            End Get
        End Property

        Public Event ΕίδηΚατηγορίεςRowChanging As ΕίδηΚατηγορίεςRowChangeEventHandler

        Public Event ΕίδηΚατηγορίεςRowChanged As ΕίδηΚατηγορίεςRowChangeEventHandler

        Public Event ΕίδηΚατηγορίεςRowDeleting As ΕίδηΚατηγορίεςRowChangeEventHandler

        Public Event ΕίδηΚατηγορίεςRowDeleted As ΕίδηΚατηγορίεςRowChangeEventHandler

        Public Overloads Sub AddΕίδηΚατηγορίεςRow(ByVal row As ΕίδηΚατηγορίεςRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΕίδηΚατηγορίεςRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String) As ΕίδηΚατηγορίεςRow
            Dim rowΕίδηΚατηγορίεςRow As ΕίδηΚατηγορίεςRow = CType(Me.NewRow,ΕίδηΚατηγορίεςRow)
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή}
            rowΕίδηΚατηγορίεςRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΕίδηΚατηγορίεςRow)
            Return rowΕίδηΚατηγορίεςRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΕίδηΚατηγορίεςRow
            Return CType(Me.Rows.Find(New Object() {id}),ΕίδηΚατηγορίεςRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΕίδηΚατηγορίεςDataTable = CType(MyBase.Clone,ΕίδηΚατηγορίεςDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΕίδηΚατηγορίεςDataTable()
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

        Public Function NewΕίδηΚατηγορίεςRow() As ΕίδηΚατηγορίεςRow
            Return CType(Me.NewRow,ΕίδηΚατηγορίεςRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΕίδηΚατηγορίεςRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΕίδηΚατηγορίεςRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΕίδηΚατηγορίεςRowChanged(Me, New ΕίδηΚατηγορίεςRowChangeEvent(CType(e.Row,ΕίδηΚατηγορίεςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΕίδηΚατηγορίεςRowChanging(Me, New ΕίδηΚατηγορίεςRowChangeEvent(CType(e.Row,ΕίδηΚατηγορίεςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΕίδηΚατηγορίεςRowDeleted(Me, New ΕίδηΚατηγορίεςRowChangeEvent(CType(e.Row,ΕίδηΚατηγορίεςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΕίδηΚατηγορίεςRowDeleting(Me, New ΕίδηΚατηγορίεςRowChangeEvent(CType(e.Row,ΕίδηΚατηγορίεςRow), e.Action))
        End Sub

        Public Sub RemoveΕίδηΚατηγορίεςRow(ByVal row As ΕίδηΚατηγορίεςRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΕίδηΚατηγορίεςRow
        Inherits Global.System.Data.DataRow

        Private tableΕίδηΚατηγορίες As ΕίδηΚατηγορίεςDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕίδηΚατηγορίες = CType(Me.Table,ΕίδηΚατηγορίεςDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΕίδηΚατηγορίες.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΕίδηΚατηγορίες.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚατηγορίες.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΕίδηΚατηγορίες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚατηγορίες.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚατηγορίες.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΕίδηΚατηγορίες.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΕίδηΚατηγορίεςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕίδηΚατηγορίεςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕίδηΚατηγορίεςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕίδηΚατηγορίεςRow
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
    Partial Public Class ΕίδηBarCodesDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΕίδηBarCodesRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnBarCode As Global.System.Data.DataColumn

        Private columnΑναλογίαΜεΒασική As Global.System.Data.DataColumn

        Private columnΒασικο As Global.System.Data.DataColumn

        Private columnidΕίδους As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΕίδηBarCodes"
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

        Public ReadOnly Property BarCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarCode
            End Get
        End Property

        Public ReadOnly Property ΑναλογίαΜεΒασικήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑναλογίαΜεΒασική
            End Get
        End Property

        Public ReadOnly Property ΒασικοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΒασικο
            End Get
        End Property

        Public ReadOnly Property idΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidΕίδους
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΕίδηBarCodesRow
            Get
                Return CType(Me.Rows(index),ΕίδηBarCodesRow)
            End Get
        End Property

        Public Event ΕίδηBarCodesRowChanging As ΕίδηBarCodesRowChangeEventHandler

        Public Event ΕίδηBarCodesRowChanged As ΕίδηBarCodesRowChangeEventHandler

        Public Event ΕίδηBarCodesRowDeleting As ΕίδηBarCodesRowChangeEventHandler

        Public Event ΕίδηBarCodesRowDeleted As ΕίδηBarCodesRowChangeEventHandler

        Public Overloads Sub AddΕίδηBarCodesRow(ByVal row As ΕίδηBarCodesRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΕίδηBarCodesRow(ByVal id As Global.System.Guid, ByVal BarCode As String, ByVal ΑναλογίαΜεΒασική As Single, ByVal Βασικο As Boolean, ByVal idΕίδους As Global.System.Guid) As ΕίδηBarCodesRow
            Dim rowΕίδηBarCodesRow As ΕίδηBarCodesRow = CType(Me.NewRow,ΕίδηBarCodesRow)
            Dim columnValuesArray() As Object = New Object() {id, BarCode, ΑναλογίαΜεΒασική, Βασικο, idΕίδους}
            rowΕίδηBarCodesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΕίδηBarCodesRow)
            Return rowΕίδηBarCodesRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΕίδηBarCodesRow
            Return CType(Me.Rows.Find(New Object() {id}),ΕίδηBarCodesRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΕίδηBarCodesDataTable = CType(MyBase.Clone,ΕίδηBarCodesDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΕίδηBarCodesDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnBarCode = MyBase.Columns("BarCode")
            Me.columnΑναλογίαΜεΒασική = MyBase.Columns("ΑναλογίαΜεΒασική")
            Me.columnΒασικο = MyBase.Columns("Βασικο")
            Me.columnidΕίδους = MyBase.Columns("idΕίδους")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnBarCode = New Global.System.Data.DataColumn("BarCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarCode)
            Me.columnΑναλογίαΜεΒασική = New Global.System.Data.DataColumn("ΑναλογίαΜεΒασική", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑναλογίαΜεΒασική)
            Me.columnΒασικο = New Global.System.Data.DataColumn("Βασικο", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΒασικο)
            Me.columnidΕίδους = New Global.System.Data.DataColumn("idΕίδους", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidΕίδους)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΕίδηBarCodesRow() As ΕίδηBarCodesRow
            Return CType(Me.NewRow,ΕίδηBarCodesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΕίδηBarCodesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΕίδηBarCodesRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΕίδηBarCodesRowChanged(Me, New ΕίδηBarCodesRowChangeEvent(CType(e.Row,ΕίδηBarCodesRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΕίδηBarCodesRowChanging(Me, New ΕίδηBarCodesRowChangeEvent(CType(e.Row,ΕίδηBarCodesRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΕίδηBarCodesRowDeleted(Me, New ΕίδηBarCodesRowChangeEvent(CType(e.Row,ΕίδηBarCodesRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΕίδηBarCodesRowDeleting(Me, New ΕίδηBarCodesRowChangeEvent(CType(e.Row,ΕίδηBarCodesRow), e.Action))
        End Sub

        Public Sub RemoveΕίδηBarCodesRow(ByVal row As ΕίδηBarCodesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class ΕίδηBarCodesRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕίδηBarCodes = CType(Me.Table,ΕίδηBarCodesDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΕίδηBarCodes.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΕίδηBarCodes.idColumn) = value
            End Set
        End Property

        Public Property BarCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηBarCodes.BarCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BarCode' in table 'ΕίδηBarCodes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηBarCodes.BarCodeColumn) = value
            End Set
        End Property

        Public Property ΑναλογίαΜεΒασική() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηBarCodes.ΑναλογίαΜεΒασικήColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑναλογίαΜεΒασική' in table 'ΕίδηBarCodes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηBarCodes.ΑναλογίαΜεΒασικήColumn) = value
            End Set
        End Property

        Public Property Βασικο() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηBarCodes.ΒασικοColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Βασικο' in table 'ΕίδηBarCodes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηBarCodes.ΒασικοColumn) = value
            End Set
        End Property

        Public Property idΕίδους() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηBarCodes.idΕίδουςColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'idΕίδους' in table 'ΕίδηBarCodes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηBarCodes.idΕίδουςColumn) = value
            End Set
        End Property

        Public Function IsBarCodeNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηBarCodes.BarCodeColumn)
        End Function

        Public Sub SetBarCodeNull()
            Me(Me.tableΕίδηBarCodes.BarCodeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑναλογίαΜεΒασικήNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηBarCodes.ΑναλογίαΜεΒασικήColumn)
        End Function

        Public Sub SetΑναλογίαΜεΒασικήNull()
            Me(Me.tableΕίδηBarCodes.ΑναλογίαΜεΒασικήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΒασικοNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηBarCodes.ΒασικοColumn)
        End Function

        Public Sub SetΒασικοNull()
            Me(Me.tableΕίδηBarCodes.ΒασικοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsidΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηBarCodes.idΕίδουςColumn)
        End Function
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΕίδηBarCodesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕίδηBarCodesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕίδηBarCodesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕίδηBarCodesRow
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
    Partial Public Class ΕίδηΚλάσηΦΠΑDataTable

        Private columnid As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΕίδηΚλάσηΦΠΑ"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΕίδηΚλάσηΦΠΑRow
            Get
                Return CType(Me.Rows(index),ΕίδηΚλάσηΦΠΑRow)
            End Get
        End Property

        Public Event ΕίδηΚλάσηΦΠΑRowChanging As ΕίδηΚλάσηΦΠΑRowChangeEventHandler

        Public Event ΕίδηΚλάσηΦΠΑRowChanged As ΕίδηΚλάσηΦΠΑRowChangeEventHandler

        Public Event ΕίδηΚλάσηΦΠΑRowDeleting As ΕίδηΚλάσηΦΠΑRowChangeEventHandler

        Public Event ΕίδηΚλάσηΦΠΑRowDeleted As ΕίδηΚλάσηΦΠΑRowChangeEventHandler

        Public Overloads Sub AddΕίδηΚλάσηΦΠΑRow(ByVal row As ΕίδηΚλάσηΦΠΑRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΕίδηΚλάσηΦΠΑRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String) As ΕίδηΚλάσηΦΠΑRow
            Dim rowΕίδηΚλάσηΦΠΑRow As ΕίδηΚλάσηΦΠΑRow = CType(Me.NewRow,ΕίδηΚλάσηΦΠΑRow)
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή}
            rowΕίδηΚλάσηΦΠΑRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΕίδηΚλάσηΦΠΑRow)
            Return rowΕίδηΚλάσηΦΠΑRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΕίδηΚλάσηΦΠΑRow
            Return CType(Me.Rows.Find(New Object() {id}),ΕίδηΚλάσηΦΠΑRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΕίδηΚλάσηΦΠΑDataTable = CType(MyBase.Clone,ΕίδηΚλάσηΦΠΑDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΕίδηΚλάσηΦΠΑDataTable()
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

        Public Function NewΕίδηΚλάσηΦΠΑRow() As ΕίδηΚλάσηΦΠΑRow
            Return CType(Me.NewRow,ΕίδηΚλάσηΦΠΑRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΕίδηΚλάσηΦΠΑRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΕίδηΚλάσηΦΠΑRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΕίδηΚλάσηΦΠΑRowChanged(Me, New ΕίδηΚλάσηΦΠΑRowChangeEvent(CType(e.Row,ΕίδηΚλάσηΦΠΑRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΕίδηΚλάσηΦΠΑRowChanging(Me, New ΕίδηΚλάσηΦΠΑRowChangeEvent(CType(e.Row,ΕίδηΚλάσηΦΠΑRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΕίδηΚλάσηΦΠΑRowDeleted(Me, New ΕίδηΚλάσηΦΠΑRowChangeEvent(CType(e.Row,ΕίδηΚλάσηΦΠΑRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΕίδηΚλάσηΦΠΑRowDeleting(Me, New ΕίδηΚλάσηΦΠΑRowChangeEvent(CType(e.Row,ΕίδηΚλάσηΦΠΑRow), e.Action))
        End Sub

        Public Sub RemoveΕίδηΚλάσηΦΠΑRow(ByVal row As ΕίδηΚλάσηΦΠΑRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΕίδηΚλάσηΦΠΑRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕίδηΚλάσηΦΠΑRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕίδηΚλάσηΦΠΑRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕίδηΚλάσηΦΠΑRow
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
    '''Row event argument class
    '''</summary>
    Public Class ΕίδηΕναλλΜΜRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕίδηΕναλλΜΜRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕίδηΕναλλΜΜRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕίδηΕναλλΜΜRow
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
    Partial Public Class ΕίδηΜονΜέτρDataTable

        Public Event ΕίδηΜονΜέτρRowChanged As ΕίδηΜονΜέτρRowChangeEventHandler

        Public Event ΕίδηΜονΜέτρRowDeleting As ΕίδηΜονΜέτρRowChangeEventHandler

        Public Event ΕίδηΜονΜέτρRowDeleted As ΕίδηΜονΜέτρRowChangeEventHandler

        Public Overloads Sub AddΕίδηΜονΜέτρRow(ByVal row As ΕίδηΜονΜέτρRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΕίδηΜονΜέτρRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String, ByVal ΠεριγραφήΞενη As String) As ΕίδηΜονΜέτρRow
            Dim rowΕίδηΜονΜέτρRow As ΕίδηΜονΜέτρRow = CType(Me.NewRow,ΕίδηΜονΜέτρRow)
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή, ΠεριγραφήΞενη}
            rowΕίδηΜονΜέτρRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΕίδηΜονΜέτρRow)
            Return rowΕίδηΜονΜέτρRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΕίδηΜονΜέτρRow
            Return CType(Me.Rows.Find(New Object() {id}),ΕίδηΜονΜέτρRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΕίδηΜονΜέτρDataTable = CType(MyBase.Clone,ΕίδηΜονΜέτρDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΕίδηΜονΜέτρDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnΠεριγραφήΞενη = MyBase.Columns("ΠεριγραφήΞενη")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.columnΠεριγραφήΞενη = New Global.System.Data.DataColumn("ΠεριγραφήΞενη", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφήΞενη)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΕίδηΜονΜέτρRow() As ΕίδηΜονΜέτρRow
            Return CType(Me.NewRow,ΕίδηΜονΜέτρRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΕίδηΜονΜέτρRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΕίδηΜονΜέτρRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΕίδηΜονΜέτρRowChanged(Me, New ΕίδηΜονΜέτρRowChangeEvent(CType(e.Row,ΕίδηΜονΜέτρRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΕίδηΜονΜέτρRowChanging(Me, New ΕίδηΜονΜέτρRowChangeEvent(CType(e.Row,ΕίδηΜονΜέτρRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΕίδηΜονΜέτρRowDeleted(Me, New ΕίδηΜονΜέτρRowChangeEvent(CType(e.Row,ΕίδηΜονΜέτρRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΕίδηΜονΜέτρRowDeleting(Me, New ΕίδηΜονΜέτρRowChangeEvent(CType(e.Row,ΕίδηΜονΜέτρRow), e.Action))
        End Sub

        Public Sub RemoveΕίδηΜονΜέτρRow(ByVal row As ΕίδηΜονΜέτρRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΕίδηΜονΜέτρRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕίδηΜονΜέτρRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕίδηΜονΜέτρRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕίδηΜονΜέτρRow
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
    Partial Public Class ΕίδηΚίνησηDataTable

        Private columnΠαραστατικούGUID As Global.System.Data.DataColumn

        Private columnΕίδουςGUID As Global.System.Data.DataColumn

        Private columnΚωδικόςΕίδους As Global.System.Data.DataColumn

        Private columnΠεριγραφήΕίδους As Global.System.Data.DataColumn

        Private columnΗμερομηνίαΠαραστατικού As Global.System.Data.DataColumn

        Private columnΚωδικόςΠαραστατικού As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Private columnΠαραστατικό As Global.System.Data.DataColumn

        Private columnΑριθμός As Global.System.Data.DataColumn

        Private columnΕπωνυμία As Global.System.Data.DataColumn

        Private columnΕπιρεάζειΚτήσεις As Global.System.Data.DataColumn

        Private columnΠαραλήπτης As Global.System.Data.DataColumn

        Private columnΠαρτίδα As Global.System.Data.DataColumn

        Private columnΛήξηΠαρτίδας As Global.System.Data.DataColumn

        Private columnΤιμή As Global.System.Data.DataColumn

        Private columnΓραμμήςΠοσότητα As Global.System.Data.DataColumn

        Private columnΓραμμήςΑξία As Global.System.Data.DataColumn

        Private columnΑΦΜ As Global.System.Data.DataColumn

        Private columnΑΦΜΠαραλήπτη As Global.System.Data.DataColumn

        Private columnΧρέωσηΠοσότητα As Global.System.Data.DataColumn

        Private columnΠίστωσηΠοσότητα As Global.System.Data.DataColumn

        Private columnid As Global.System.Data.DataColumn

        Private columnΠοοδευτικόΥπόλοιπο As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΕίδηΚίνηση"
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

        Public ReadOnly Property ΠαραστατικούGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικούGUID
            End Get
        End Property

        Public ReadOnly Property ΕίδουςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕίδουςGUID
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςΕίδους
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήΕίδουςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφήΕίδους
            End Get
        End Property

        Public ReadOnly Property ΗμερομηνίαΠαραστατικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΗμερομηνίαΠαραστατικού
            End Get
        End Property

        Public ReadOnly Property ΚωδικόςΠαραστατικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικόςΠαραστατικού
            End Get
        End Property

        Public ReadOnly Property ΠεριγραφήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠεριγραφή
            End Get
        End Property

        Public ReadOnly Property ΠαραστατικόColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραστατικό
            End Get
        End Property

        Public ReadOnly Property ΑριθμόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑριθμός
            End Get
        End Property

        Public ReadOnly Property ΕπωνυμίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπωνυμία
            End Get
        End Property

        Public ReadOnly Property ΕπιρεάζειΚτήσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπιρεάζειΚτήσεις
            End Get
        End Property

        Public ReadOnly Property ΠαραλήπτηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαραλήπτης
            End Get
        End Property

        Public ReadOnly Property ΠαρτίδαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠαρτίδα
            End Get
        End Property

        Public ReadOnly Property ΛήξηΠαρτίδαςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΛήξηΠαρτίδας
            End Get
        End Property

        Public ReadOnly Property ΤιμήColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΤιμή
            End Get
        End Property

        Public ReadOnly Property ΓραμμήςΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΓραμμήςΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΓραμμήςΑξίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΓραμμήςΑξία
            End Get
        End Property

        Public ReadOnly Property ΑΦΜColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΦΜ
            End Get
        End Property

        Public ReadOnly Property ΑΦΜΠαραλήπτηColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΦΜΠαραλήπτη
            End Get
        End Property

        Public ReadOnly Property ΧρέωσηΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΧρέωσηΠοσότητα
            End Get
        End Property

        Public ReadOnly Property ΠίστωσηΠοσότηταColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠίστωσηΠοσότητα
            End Get
        End Property

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ΠοοδευτικόΥπόλοιποColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΠοοδευτικόΥπόλοιπο
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΕίδηΚίνησηRow
            Get
                Return CType(Me.Rows(index),ΕίδηΚίνησηRow)
            End Get
        End Property

        Public Event ΕίδηΚίνησηRowChanging As ΕίδηΚίνησηRowChangeEventHandler

        Public Event ΕίδηΚίνησηRowChanged As ΕίδηΚίνησηRowChangeEventHandler

        Public Event ΕίδηΚίνησηRowDeleting As ΕίδηΚίνησηRowChangeEventHandler

        Public Event ΕίδηΚίνησηRowDeleted As ΕίδηΚίνησηRowChangeEventHandler

        Public Sub AddΕίδηΚίνησηRow(ByVal row As ΕίδηΚίνησηRow)
            Me.Rows.Add(row)
        End Sub
    End Class
    Partial Public Class ΕίδηΚίνησηRow

        Public Property Παρτίδα() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΠαρτίδαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Παρτίδα' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΠαρτίδαColumn) = value
            End Set
        End Property

        Public Property ΛήξηΠαρτίδας() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΛήξηΠαρτίδαςColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛήξηΠαρτίδας' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΛήξηΠαρτίδαςColumn) = value
            End Set
        End Property

        Public Property Τιμή() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΤιμήColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τιμή' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΤιμήColumn) = value
            End Set
        End Property

        Public Property ΓραμμήςΠοσότητα() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΓραμμήςΠοσότηταColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΓραμμήςΠοσότητα' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΓραμμήςΠοσότηταColumn) = value
            End Set
        End Property

        Public Property ΓραμμήςΑξία() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΓραμμήςΑξίαColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΓραμμήςΑξία' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΓραμμήςΑξίαColumn) = value
            End Set
        End Property

        Public Property ΑΦΜ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΑΦΜColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΦΜ' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΑΦΜColumn) = value
            End Set
        End Property

        Public Property ΑΦΜΠαραλήπτη() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΑΦΜΠαραλήπτηColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΦΜΠαραλήπτη' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΑΦΜΠαραλήπτηColumn) = value
            End Set
        End Property

        Public Property ΧρέωσηΠοσότητα() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΧρέωσηΠοσότηταColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρέωσηΠοσότητα' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΧρέωσηΠοσότηταColumn) = value
            End Set
        End Property

        Public Property ΠίστωσηΠοσότητα() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΠίστωσηΠοσότηταColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠίστωσηΠοσότητα' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΠίστωσηΠοσότηταColumn) = value
            End Set
        End Property

        Public Property id() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.idColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'id' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.idColumn) = value
            End Set
        End Property

        Public Property ΠοοδευτικόΥπόλοιπο() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΠοοδευτικόΥπόλοιποColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠοοδευτικόΥπόλοιπο' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΠοοδευτικόΥπόλοιποColumn) = value
            End Set
        End Property

        Public Function IsΠαραστατικούGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΠαραστατικούGUIDColumn)
        End Function

        Public Sub SetΠαραστατικούGUIDNull()
            Me(Me.tableΕίδηΚίνηση.ΠαραστατικούGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕίδουςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΕίδουςGUIDColumn)
        End Function

        Public Sub SetΕίδουςGUIDNull()
            Me(Me.tableΕίδηΚίνηση.ΕίδουςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΚωδικόςΕίδουςColumn)
        End Function

        Public Sub SetΚωδικόςΕίδουςNull()
            Me(Me.tableΕίδηΚίνηση.ΚωδικόςΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΠεριγραφήΕίδουςColumn)
        End Function

        Public Sub SetΠεριγραφήΕίδουςNull()
            Me(Me.tableΕίδηΚίνηση.ΠεριγραφήΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΠαραστατικούNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΗμερομηνίαΠαραστατικούColumn)
        End Function

        Public Sub SetΗμερομηνίαΠαραστατικούNull()
            Me(Me.tableΕίδηΚίνηση.ΗμερομηνίαΠαραστατικούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςΠαραστατικούNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΚωδικόςΠαραστατικούColumn)
        End Function

        Public Sub SetΚωδικόςΠαραστατικούNull()
            Me(Me.tableΕίδηΚίνηση.ΚωδικόςΠαραστατικούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΕίδηΚίνηση.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικόNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΠαραστατικόColumn)
        End Function

        Public Sub SetΠαραστατικόNull()
            Me(Me.tableΕίδηΚίνηση.ΠαραστατικόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμόςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΑριθμόςColumn)
        End Function

        Public Sub SetΑριθμόςNull()
            Me(Me.tableΕίδηΚίνηση.ΑριθμόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπωνυμίαNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΕπωνυμίαColumn)
        End Function

        Public Sub SetΕπωνυμίαNull()
            Me(Me.tableΕίδηΚίνηση.ΕπωνυμίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπιρεάζειΚτήσειςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΕπιρεάζειΚτήσειςColumn)
        End Function

        Public Sub SetΕπιρεάζειΚτήσειςNull()
            Me(Me.tableΕίδηΚίνηση.ΕπιρεάζειΚτήσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραλήπτηςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΠαραλήπτηςColumn)
        End Function

        Public Sub SetΠαραλήπτηςNull()
            Me(Me.tableΕίδηΚίνηση.ΠαραλήπτηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαρτίδαNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΠαρτίδαColumn)
        End Function

        Public Sub SetΠαρτίδαNull()
            Me(Me.tableΕίδηΚίνηση.ΠαρτίδαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΛήξηΠαρτίδαςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΛήξηΠαρτίδαςColumn)
        End Function

        Public Sub SetΛήξηΠαρτίδαςNull()
            Me(Me.tableΕίδηΚίνηση.ΛήξηΠαρτίδαςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤιμήNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΤιμήColumn)
        End Function

        Public Sub SetΤιμήNull()
            Me(Me.tableΕίδηΚίνηση.ΤιμήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΓραμμήςΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΓραμμήςΠοσότηταColumn)
        End Function

        Public Sub SetΓραμμήςΠοσότηταNull()
            Me(Me.tableΕίδηΚίνηση.ΓραμμήςΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΓραμμήςΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΓραμμήςΑξίαColumn)
        End Function

        Public Sub SetΓραμμήςΑξίαNull()
            Me(Me.tableΕίδηΚίνηση.ΓραμμήςΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΦΜNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΑΦΜColumn)
        End Function

        Public Sub SetΑΦΜNull()
            Me(Me.tableΕίδηΚίνηση.ΑΦΜColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΦΜΠαραλήπτηNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΑΦΜΠαραλήπτηColumn)
        End Function

        Public Sub SetΑΦΜΠαραλήπτηNull()
            Me(Me.tableΕίδηΚίνηση.ΑΦΜΠαραλήπτηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρέωσηΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΧρέωσηΠοσότηταColumn)
        End Function

        Public Sub SetΧρέωσηΠοσότηταNull()
            Me(Me.tableΕίδηΚίνηση.ΧρέωσηΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίστωσηΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΠίστωσηΠοσότηταColumn)
        End Function

        Public Sub SetΠίστωσηΠοσότηταNull()
            Me(Me.tableΕίδηΚίνηση.ΠίστωσηΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsidNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.idColumn)
        End Function

        Public Sub SetidNull()
            Me(Me.tableΕίδηΚίνηση.idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠοοδευτικόΥπόλοιποNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚίνηση.ΠοοδευτικόΥπόλοιποColumn)
        End Function

        Public Sub SetΠοοδευτικόΥπόλοιποNull()
            Me(Me.tableΕίδηΚίνηση.ΠοοδευτικόΥπόλοιποColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΕίδηΚίνησηRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕίδηΚίνησηRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕίδηΚίνησηRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕίδηΚίνησηRow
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
    Partial Public Class ΕίδηΠρομηθευτέςDataTable

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΕίδηΠρομηθευτέςDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnΚωδικοποίσήΤου = MyBase.Columns("ΚωδικοποίσήΤου")
            Me.columnidΕίδους = MyBase.Columns("idΕίδους")
            Me.columnid = MyBase.Columns("id")
            Me.columnΒασικός = MyBase.Columns("Βασικός")
            Me.columnΠρομηθευτήςGUID = MyBase.Columns("ΠρομηθευτήςGUID")
        End Sub

        Private Sub InitClass()
            Me.columnΚωδικοποίσήΤου = New Global.System.Data.DataColumn("ΚωδικοποίσήΤου", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικοποίσήΤου)
            Me.columnidΕίδους = New Global.System.Data.DataColumn("idΕίδους", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidΕίδους)
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΒασικός = New Global.System.Data.DataColumn("Βασικός", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΒασικός)
            Me.columnΠρομηθευτήςGUID = New Global.System.Data.DataColumn("ΠρομηθευτήςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠρομηθευτήςGUID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΕίδηΠρομηθευτέςRow() As ΕίδηΠρομηθευτέςRow
            Return CType(Me.NewRow,ΕίδηΠρομηθευτέςRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΕίδηΠρομηθευτέςRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΕίδηΠρομηθευτέςRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΕίδηΠρομηθευτέςRowChanged(Me, New ΕίδηΠρομηθευτέςRowChangeEvent(CType(e.Row,ΕίδηΠρομηθευτέςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΕίδηΠρομηθευτέςRowChanging(Me, New ΕίδηΠρομηθευτέςRowChangeEvent(CType(e.Row,ΕίδηΠρομηθευτέςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΕίδηΠρομηθευτέςRowDeleted(Me, New ΕίδηΠρομηθευτέςRowChangeEvent(CType(e.Row,ΕίδηΠρομηθευτέςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΕίδηΠρομηθευτέςRowDeleting(Me, New ΕίδηΠρομηθευτέςRowChangeEvent(CType(e.Row,ΕίδηΠρομηθευτέςRow), e.Action))
        End Sub

        Public Sub RemoveΕίδηΠρομηθευτέςRow(ByVal row As ΕίδηΠρομηθευτέςRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΕίδηΠρομηθευτέςRow
        Inherits Global.System.Data.DataRow

        Private tableΕίδηΠρομηθευτές As ΕίδηΠρομηθευτέςDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕίδηΠρομηθευτές = CType(Me.Table,ΕίδηΠρομηθευτέςDataTable)
        End Sub

        Public Property ΚωδικοποίσήΤου() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΠρομηθευτές.ΚωδικοποίσήΤουColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικοποίσήΤου' in table 'ΕίδηΠρομηθευτές' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΠρομηθευτές.ΚωδικοποίσήΤουColumn) = value
            End Set
        End Property

        Public Property idΕίδους() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΠρομηθευτές.idΕίδουςColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'idΕίδους' in table 'ΕίδηΠρομηθευτές' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΠρομηθευτές.idΕίδουςColumn) = value
            End Set
        End Property

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΕίδηΠρομηθευτές.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΕίδηΠρομηθευτές.idColumn) = value
            End Set
        End Property

        Public Property Βασικός() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΠρομηθευτές.ΒασικόςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Βασικός' in table 'ΕίδηΠρομηθευτές' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΠρομηθευτές.ΒασικόςColumn) = value
            End Set
        End Property

        Public Property ΠρομηθευτήςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΠρομηθευτές.ΠρομηθευτήςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠρομηθευτήςGUID' in table 'ΕίδηΠρομηθευτές' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΠρομηθευτές.ΠρομηθευτήςGUIDColumn) = value
            End Set
        End Property

        Public Function IsΚωδικοποίσήΤουNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΠρομηθευτές.ΚωδικοποίσήΤουColumn)
        End Function

        Public Sub SetΚωδικοποίσήΤουNull()
            Me(Me.tableΕίδηΠρομηθευτές.ΚωδικοποίσήΤουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsidΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΠρομηθευτές.idΕίδουςColumn)
        End Function

        Public Sub SetidΕίδουςNull()
            Me(Me.tableΕίδηΠρομηθευτές.idΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΒασικόςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΠρομηθευτές.ΒασικόςColumn)
        End Function

        Public Sub SetΒασικόςNull()
            Me(Me.tableΕίδηΠρομηθευτές.ΒασικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠρομηθευτήςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΠρομηθευτές.ΠρομηθευτήςGUIDColumn)
        End Function

        Public Sub SetΠρομηθευτήςGUIDNull()
            Me(Me.tableΕίδηΠρομηθευτές.ΠρομηθευτήςGUIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΕίδηΠρομηθευτέςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕίδηΠρομηθευτέςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕίδηΠρομηθευτέςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕίδηΠρομηθευτέςRow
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
    Partial Public Class ΣυναλλασσόμενοιDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΣυναλλασσόμενοιRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΚωδικός As Global.System.Data.DataColumn

        Private columnΕπωνυμία As Global.System.Data.DataColumn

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

        Public ReadOnly Property ΚωδικόςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚωδικός
            End Get
        End Property

        Public ReadOnly Property ΕπωνυμίαColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕπωνυμία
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

        Public Overloads Function AddΣυναλλασσόμενοιRow(ByVal id As Global.System.Guid, ByVal Κωδικός As String, ByVal Επωνυμία As String) As ΣυναλλασσόμενοιRow
            Dim rowΣυναλλασσόμενοιRow As ΣυναλλασσόμενοιRow = CType(Me.NewRow,ΣυναλλασσόμενοιRow)
            Dim columnValuesArray() As Object = New Object() {id, Κωδικός, Επωνυμία}
            rowΣυναλλασσόμενοιRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΣυναλλασσόμενοιRow)
            Return rowΣυναλλασσόμενοιRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΣυναλλασσόμενοιRow
            Return CType(Me.Rows.Find(New Object() {id}),ΣυναλλασσόμενοιRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΣυναλλασσόμενοιDataTable = CType(MyBase.Clone,ΣυναλλασσόμενοιDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΣυναλλασσόμενοιDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΚωδικός = MyBase.Columns("Κωδικός")
            Me.columnΕπωνυμία = MyBase.Columns("Επωνυμία")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΚωδικός = New Global.System.Data.DataColumn("Κωδικός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικός)
            Me.columnΕπωνυμία = New Global.System.Data.DataColumn("Επωνυμία", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπωνυμία)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΣυναλλασσόμενοιRow() As ΣυναλλασσόμενοιRow
            Return CType(Me.NewRow,ΣυναλλασσόμενοιRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΣυναλλασσόμενοιRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΣυναλλασσόμενοιRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΣυναλλασσόμενοιRowChanged(Me, New ΣυναλλασσόμενοιRowChangeEvent(CType(e.Row,ΣυναλλασσόμενοιRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΣυναλλασσόμενοιRowChanging(Me, New ΣυναλλασσόμενοιRowChangeEvent(CType(e.Row,ΣυναλλασσόμενοιRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΣυναλλασσόμενοιRowDeleted(Me, New ΣυναλλασσόμενοιRowChangeEvent(CType(e.Row,ΣυναλλασσόμενοιRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΣυναλλασσόμενοιRowDeleting(Me, New ΣυναλλασσόμενοιRowChangeEvent(CType(e.Row,ΣυναλλασσόμενοιRow), e.Action))
        End Sub

        Public Sub RemoveΣυναλλασσόμενοιRow(ByVal row As ΣυναλλασσόμενοιRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΣυναλλασσόμενοιRow
        Inherits Global.System.Data.DataRow

        Private tableΣυναλλασσόμενοι As ΣυναλλασσόμενοιDataTable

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

        Public Property Επωνυμία() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΕπωνυμίαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Επωνυμία' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΕπωνυμίαColumn) = value
            End Set
        End Property

        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΚωδικόςColumn)
        End Function

        Public Sub SetΚωδικόςNull()
            Me(Me.tableΣυναλλασσόμενοι.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπωνυμίαNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοι.ΕπωνυμίαColumn)
        End Function

        Public Sub SetΕπωνυμίαNull()
            Me(Me.tableΣυναλλασσόμενοι.ΕπωνυμίαColumn) = Global.System.Convert.DBNull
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
End Class
