Partial Public Class evteno2DataSet

    Public Delegate Sub ΣυναλλασσόμενοιRowChangeEventHandler(ByVal sender As Object, ByVal e As ΣυναλλασσόμενοιRowChangeEvent)

    Public Delegate Sub ΣυναλΚατΦΠΑRowChangeEventHandler(ByVal sender As Object, ByVal e As ΣυναλΚατΦΠΑRowChangeEvent)

    Public Delegate Sub ΤρόποιΠληρωμήςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΤρόποιΠληρωμήςRowChangeEvent)

    Public Delegate Sub ΚίνησηRowChangeEventHandler(ByVal sender As Object, ByVal e As ΚίνησηRowChangeEvent)

    Public Delegate Sub ΣυναλλασσόμενοιQueriesRowChangeEventHandler(ByVal sender As Object, ByVal e As ΣυναλλασσόμενοιQueriesRowChangeEvent)

    Public Delegate Sub ΣυναλλΕίδηRowChangeEventHandler(ByVal sender As Object, ByVal e As ΣυναλλΕίδηRowChangeEvent)

    Public Delegate Sub ΣυναλλΟμάδαRowChangeEventHandler(ByVal sender As Object, ByVal e As ΣυναλλΟμάδαRowChangeEvent)

    Public Delegate Sub ΣυναλΚατηγορίεςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΣυναλΚατηγορίεςRowChangeEvent)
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

        Public Overloads Function AddΣυναλλασσόμενοιRow(ByVal id As Global.System.Guid, ByVal Πόλη As String, ByVal ΚατηγορίαΦΠΑGUID As Global.System.Guid, ByVal ΑΦΜ As String, ByVal ΤΚ As String, ByVal Κωδικός As String, ByVal Ανενεργός As Boolean, ByVal ΔΟΥGUID As Global.System.Guid, ByVal Επωνυμία As String, ByVal ΚατηγορίαGUID As Global.System.Guid, ByVal WebSite As String, ByVal Τηλέφωνα As String, ByVal Τηλέφωνο As String, ByVal ΕναλΚωδικός As String, ByVal Fax As String, ByVal Διεύθυνση As String, ByVal Σχόλια As String, ByVal ΤρόποςΠληρωμήςGUID As Global.System.Guid, ByVal Επάγγελμα As String, ByVal ΔΟΥ As String, ByVal Υπόλοιπο As Single, ByVal ΠωλητήςID As Global.System.Guid, ByVal Ποσοστό As Decimal, ByVal ΛογαριασμόςΓενΛογΩςΠελάτης As String, ByVal ΛογαριασμόςΓενΛογΩςΠρομηθευτής As String, ByVal ΗμερομηνίαΜεταβολής As Date, ByVal ΤιμοκατάλογοςΠωλGUID As Global.System.Guid, ByVal ΤιμοκατάλογοςΑγοGUID As Global.System.Guid, ByVal ΕξαιρείταιΚΕΠΥΟ As Boolean, ByVal ΚινητόΤηλ As String, ByVal Ομάδα1 As Global.System.Guid, ByVal Νομός As String, ByVal email As String, ByVal ΕιδικόςΤιμοκατάλογος As Global.System.Guid, ByVal ΟριοΠίστωσης As Decimal, ByVal ΕλεγχοςΠλαφόν As Integer, ByVal ΣτοιχείαΤραπεζών As String, ByVal Αριθμός1 As Decimal, ByVal Αριθμός2 As Decimal, ByVal Αριθμός3 As Decimal, ByVal Αριθμός4 As Decimal, ByVal Αριθμός5 As Decimal, ByVal Κείμενο1 As String, ByVal Κείμενο2 As String, ByVal Κείμενο3 As String, ByVal Κείμενο4 As String, ByVal Κείμενο5 As String, ByVal Πίνακας1 As String, ByVal Πίνακας2 As String, ByVal Πίνακας3 As String, ByVal Πίνακας4 As String, ByVal Πίνακας5 As String, ByVal Ημερομηνία1 As Date, ByVal Ημερομηνία2 As Date, ByVal Ημερομηνία3 As Date, ByVal Ημερομηνία4 As Date, ByVal Ημερομηνία5 As Date, ByVal Αριθμός6 As Decimal, ByVal Αριθμός7 As Decimal, ByVal Αριθμός8 As Decimal, ByVal Αριθμός9 As Decimal, ByVal Αριθμός10 As Decimal, ByVal Κείμενο6 As String, ByVal Κείμενο7 As String, ByVal Κείμενο8 As String, ByVal Κείμενο9 As String, ByVal Κείμενο10 As String, ByVal Πίνακας6 As String, ByVal Πίνακας7 As String, ByVal Πίνακας8 As String, ByVal Πίνακας9 As String, ByVal Πίνακας10 As String, ByVal Ημερομηνία6 As Date, ByVal Ημερομηνία7 As Date, ByVal Ημερομηνία8 As Date, ByVal Ημερομηνία9 As Date, ByVal Ημερομηνία10 As Date, ByVal ΚεντρικόGUID As Global.System.Guid, ByVal ΗμερομηνίαΑνοίγματος As Date, ByVal ΓΓΠΣΑριθμόςΦοροκάρτας As String, ByVal ΚλειδίΕπικοινωνίαςGUID As Global.System.Guid, ByVal Χώρα As String, ByVal ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις As Integer, ByVal ΣυναλλΟμάδαGUID As Global.System.Guid, ByVal ΣυναλλΚατηγορίαGUID As Global.System.Guid, ByVal ΣυναλλΥποκατηγορίαGUID As Global.System.Guid, ByVal LastUpdate As Date, ByVal Αριθμός11 As Decimal, ByVal Αριθμός12 As Decimal, ByVal Αριθμός13 As Decimal, ByVal Αριθμός14 As Decimal, ByVal Αριθμός15 As Decimal, ByVal Αριθμός16 As Decimal, ByVal Αριθμός17 As Decimal, ByVal Αριθμός18 As Decimal, ByVal Αριθμός19 As Decimal, ByVal ΕχειΚάρταΜέλους As Boolean, ByVal ΚωδικόςSearchAny As String, ByVal ΕπωνυμίαSearchAny As String, ByVal ΜόνοΓιαΔιακίνησηΕιδών As Boolean, ByVal ΜόνοΤαΕίδηΤουΤιμοκαταλόγου As Boolean, ByVal Υπεύθυνος As String, ByVal ΕίδηΦασόνΕπικGUID As Global.System.Guid, ByVal ΛογιστικήΟμάδαGUID As Global.System.Guid, ByVal Ίδιώτης As Boolean, ByVal ΌριοΠόντων As Decimal) As ΣυναλλασσόμενοιRow
            Dim rowΣυναλλασσόμενοιRow As ΣυναλλασσόμενοιRow = CType(Me.NewRow,ΣυναλλασσόμενοιRow)
            Dim columnValuesArray() As Object = New Object() {id, Πόλη, ΚατηγορίαΦΠΑGUID, ΑΦΜ, ΤΚ, Κωδικός, Ανενεργός, ΔΟΥGUID, Επωνυμία, ΚατηγορίαGUID, WebSite, Τηλέφωνα, Τηλέφωνο, ΕναλΚωδικός, Fax, Διεύθυνση, Σχόλια, ΤρόποςΠληρωμήςGUID, Επάγγελμα, ΔΟΥ, Υπόλοιπο, ΠωλητήςID, Ποσοστό, ΛογαριασμόςΓενΛογΩςΠελάτης, ΛογαριασμόςΓενΛογΩςΠρομηθευτής, ΗμερομηνίαΜεταβολής, ΤιμοκατάλογοςΠωλGUID, ΤιμοκατάλογοςΑγοGUID, ΕξαιρείταιΚΕΠΥΟ, ΚινητόΤηλ, Ομάδα1, Νομός, email, ΕιδικόςΤιμοκατάλογος, ΟριοΠίστωσης, ΕλεγχοςΠλαφόν, ΣτοιχείαΤραπεζών, Αριθμός1, Αριθμός2, Αριθμός3, Αριθμός4, Αριθμός5, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Κείμενο5, Πίνακας1, Πίνακας2, Πίνακας3, Πίνακας4, Πίνακας5, Ημερομηνία1, Ημερομηνία2, Ημερομηνία3, Ημερομηνία4, Ημερομηνία5, Αριθμός6, Αριθμός7, Αριθμός8, Αριθμός9, Αριθμός10, Κείμενο6, Κείμενο7, Κείμενο8, Κείμενο9, Κείμενο10, Πίνακας6, Πίνακας7, Πίνακας8, Πίνακας9, Πίνακας10, Ημερομηνία6, Ημερομηνία7, Ημερομηνία8, Ημερομηνία9, Ημερομηνία10, ΚεντρικόGUID, ΗμερομηνίαΑνοίγματος, ΓΓΠΣΑριθμόςΦοροκάρτας, ΚλειδίΕπικοινωνίαςGUID, Χώρα, ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, ΣυναλλΟμάδαGUID, ΣυναλλΚατηγορίαGUID, ΣυναλλΥποκατηγορίαGUID, LastUpdate, Αριθμός11, Αριθμός12, Αριθμός13, Αριθμός14, Αριθμός15, Αριθμός16, Αριθμός17, Αριθμός18, Αριθμός19, ΕχειΚάρταΜέλους, ΚωδικόςSearchAny, ΕπωνυμίαSearchAny, ΜόνοΓιαΔιακίνησηΕιδών, ΜόνοΤαΕίδηΤουΤιμοκαταλόγου, Υπεύθυνος, ΕίδηΦασόνΕπικGUID, ΛογιστικήΟμάδαGUID, Ίδιώτης, ΌριοΠόντων}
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

        Public Property Ανενεργός() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΑνενεργόςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ανενεργός' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΑνενεργόςColumn) = value
            End Set
        End Property

        Public Property ΔΟΥGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΔΟΥGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔΟΥGUID' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΔΟΥGUIDColumn) = value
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

        Public Property ΚατηγορίαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΚατηγορίαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚατηγορίαGUID' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΚατηγορίαGUIDColumn) = value
            End Set
        End Property

        Public Property WebSite() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.WebSiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WebSite' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.WebSiteColumn) = value
            End Set
        End Property

        Public Property Τηλέφωνα() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΤηλέφωναColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τηλέφωνα' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΤηλέφωναColumn) = value
            End Set
        End Property

        Public Property Τηλέφωνο() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΤηλέφωνοColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Τηλέφωνο' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΤηλέφωνοColumn) = value
            End Set
        End Property

        Public Property ΕναλΚωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΕναλΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕναλΚωδικός' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΕναλΚωδικόςColumn) = value
            End Set
        End Property

        Public Property Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fax' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.FaxColumn) = value
            End Set
        End Property

        Public Property Διεύθυνση() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΔιεύθυνσηColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Διεύθυνση' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΔιεύθυνσηColumn) = value
            End Set
        End Property

        Public Property Σχόλια() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΣχόλιαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Σχόλια' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΣχόλιαColumn) = value
            End Set
        End Property

        Public Property ΤρόποςΠληρωμήςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΤρόποςΠληρωμήςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤρόποςΠληρωμήςGUID' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΤρόποςΠληρωμήςGUIDColumn) = value
            End Set
        End Property

        Public Property Επάγγελμα() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΕπάγγελμαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Επάγγελμα' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΕπάγγελμαColumn) = value
            End Set
        End Property

        Public Property ΔΟΥ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΔΟΥColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔΟΥ' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΔΟΥColumn) = value
            End Set
        End Property

        Public Property Υπόλοιπο() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΥπόλοιποColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Υπόλοιπο' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΥπόλοιποColumn) = value
            End Set
        End Property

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
    Partial Public Class ΣυναλΚατΦΠΑDataTable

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

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΤρόποιΠληρωμής.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΤρόποιΠληρωμής.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικούΚωδικόςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDColumn)
        End Function

        Public Sub SetΠαραστατικούΚωδικόςGUIDNull()
            Me(Me.tableΤρόποιΠληρωμής.ΠαραστατικούΚωδικόςGUIDColumn) = Global.System.Convert.DBNull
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
    Partial Public Class ΚίνησηRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΚίνηση = CType(Me.Table,ΚίνησηDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΚίνηση.idColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'id' in table 'Κίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚίνηση.idColumn) = value
            End Set
        End Property

        Public Property ΣυναλλασσόμενοςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΚίνηση.ΣυναλλασσόμενοςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλλασσόμενοςGUID' in table 'Κίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚίνηση.ΣυναλλασσόμενοςGUIDColumn) = value
            End Set
        End Property

        Public Property Αριθμός() As Long
            Get
                Try 
                    Return CType(Me(Me.tableΚίνηση.ΑριθμόςColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός' in table 'Κίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚίνηση.ΑριθμόςColumn) = value
            End Set
        End Property

        Public Property Ημερομηνία_Παραστατικού() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΚίνηση.Ημερομηνία_ΠαραστατικούColumn),Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ημερομηνία Παραστατικού' in table 'Κίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚίνηση.Ημερομηνία_ΠαραστατικούColumn) = value
            End Set
        End Property

        Public Property Παραστατικό() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚίνηση.ΠαραστατικόColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Παραστατικό' in table 'Κίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚίνηση.ΠαραστατικόColumn) = value
            End Set
        End Property

        Public Property Περιγραφή_κίνησης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚίνηση.Περιγραφή_κίνησηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή κίνησης' in table 'Κίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚίνηση.Περιγραφή_κίνησηςColumn) = value
            End Set
        End Property

        Public Property Χρέωση() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚίνηση.ΧρέωσηColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Χρέωση' in table 'Κίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚίνηση.ΧρέωσηColumn) = value
            End Set
        End Property

        Public Property Πίστωση() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚίνηση.ΠίστωσηColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Πίστωση' in table 'Κίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚίνηση.ΠίστωσηColumn) = value
            End Set
        End Property

        Public Property Προοδευτικό_υπόλοιπο() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΚίνηση.Προοδευτικό_υπόλοιποColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Προοδευτικό υπόλοιπο' in table 'Κίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚίνηση.Προοδευτικό_υπόλοιποColumn) = value
            End Set
        End Property

        Public Property Αιτιολογία() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚίνηση.ΑιτιολογίαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αιτιολογία' in table 'Κίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚίνηση.ΑιτιολογίαColumn) = value
            End Set
        End Property

        Public Property ΔιεύθυνσηΠαράδοσης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚίνηση.ΔιεύθυνσηΠαράδοσηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔιεύθυνσηΠαράδοσης' in table 'Κίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚίνηση.ΔιεύθυνσηΠαράδοσηςColumn) = value
            End Set
        End Property

        Public Property AA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΚίνηση.AAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AA' in table 'Κίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚίνηση.AAColumn) = value
            End Set
        End Property

        Public Function IsidNull() As Boolean
            Return Me.IsNull(Me.tableΚίνηση.idColumn)
        End Function

        Public Sub SetidNull()
            Me(Me.tableΚίνηση.idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλασσόμενοςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΚίνηση.ΣυναλλασσόμενοςGUIDColumn)
        End Function

        Public Sub SetΣυναλλασσόμενοςGUIDNull()
            Me(Me.tableΚίνηση.ΣυναλλασσόμενοςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμόςNull() As Boolean
            Return Me.IsNull(Me.tableΚίνηση.ΑριθμόςColumn)
        End Function

        Public Sub SetΑριθμόςNull()
            Me(Me.tableΚίνηση.ΑριθμόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία_ΠαραστατικούNull() As Boolean
            Return Me.IsNull(Me.tableΚίνηση.Ημερομηνία_ΠαραστατικούColumn)
        End Function

        Public Sub SetΗμερομηνία_ΠαραστατικούNull()
            Me(Me.tableΚίνηση.Ημερομηνία_ΠαραστατικούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠαραστατικόNull() As Boolean
            Return Me.IsNull(Me.tableΚίνηση.ΠαραστατικόColumn)
        End Function

        Public Sub SetΠαραστατικόNull()
            Me(Me.tableΚίνηση.ΠαραστατικόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφή_κίνησηςNull() As Boolean
            Return Me.IsNull(Me.tableΚίνηση.Περιγραφή_κίνησηςColumn)
        End Function

        Public Sub SetΠεριγραφή_κίνησηςNull()
            Me(Me.tableΚίνηση.Περιγραφή_κίνησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρέωσηNull() As Boolean
            Return Me.IsNull(Me.tableΚίνηση.ΧρέωσηColumn)
        End Function

        Public Sub SetΧρέωσηNull()
            Me(Me.tableΚίνηση.ΧρέωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίστωσηNull() As Boolean
            Return Me.IsNull(Me.tableΚίνηση.ΠίστωσηColumn)
        End Function

        Public Sub SetΠίστωσηNull()
            Me(Me.tableΚίνηση.ΠίστωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠροοδευτικό_υπόλοιποNull() As Boolean
            Return Me.IsNull(Me.tableΚίνηση.Προοδευτικό_υπόλοιποColumn)
        End Function

        Public Sub SetΠροοδευτικό_υπόλοιποNull()
            Me(Me.tableΚίνηση.Προοδευτικό_υπόλοιποColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑιτιολογίαNull() As Boolean
            Return Me.IsNull(Me.tableΚίνηση.ΑιτιολογίαColumn)
        End Function

        Public Function IsAANull() As Boolean
            Return Me.IsNull(Me.tableΚίνηση.AAColumn)
        End Function

        Public Sub SetAANull()
            Me(Me.tableΚίνηση.AAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΚίνησηRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΚίνησηRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΚίνησηRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΚίνησηRow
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
    Partial Public Class ΣυναλλασσόμενοιQueriesDataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "ΣυναλλασσόμενοιQueries"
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
    End Class
    Partial Public Class ΣυναλλασσόμενοιQueriesRow

        Public Property ΕχειΚάρταΜέλους() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΕχειΚάρταΜέλουςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕχειΚάρταΜέλους' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΕχειΚάρταΜέλουςColumn) = value
            End Set
        End Property

        Public Property ΚωδικόςSearchAny() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΚωδικόςSearchAnyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςSearchAny' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΚωδικόςSearchAnyColumn) = value
            End Set
        End Property

        Public Property ΕπωνυμίαSearchAny() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΕπωνυμίαSearchAnyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕπωνυμίαSearchAny' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΕπωνυμίαSearchAnyColumn) = value
            End Set
        End Property

        Public Property ΜόνοΓιαΔιακίνησηΕιδών() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΜόνοΓιαΔιακίνησηΕιδώνColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜόνοΓιαΔιακίνησηΕιδών' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΜόνοΓιαΔιακίνησηΕιδώνColumn) = value
            End Set
        End Property

        Public Property ΜόνοΤαΕίδηΤουΤιμοκαταλόγου() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΜόνοΤαΕίδηΤουΤιμοκαταλόγουColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜόνοΤαΕίδηΤουΤιμοκαταλόγου' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΜόνοΤαΕίδηΤουΤιμοκαταλόγουColumn) = value
            End Set
        End Property

        Public Property Υπεύθυνος() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΥπεύθυνοςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Υπεύθυνος' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΥπεύθυνοςColumn) = value
            End Set
        End Property

        Public Property ΕίδηΦασόνΕπικGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΕίδηΦασόνΕπικGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕίδηΦασόνΕπικGUID' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΕίδηΦασόνΕπικGUIDColumn) = value
            End Set
        End Property

        Public Property ΛογιστικήΟμάδαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΛογιστικήΟμάδαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛογιστικήΟμάδαGUID' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΛογιστικήΟμάδαGUIDColumn) = value
            End Set
        End Property

        Public Property Ίδιώτης() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΊδιώτηςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ίδιώτης' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΊδιώτηςColumn) = value
            End Set
        End Property

        Public Property ΌριοΠόντων() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοιQueries.ΌριοΠόντωνColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΌριοΠόντων' in table 'ΣυναλλασσόμενοιQueries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοιQueries.ΌριοΠόντωνColumn) = value
            End Set
        End Property

        Public Function IsΠόληNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΠόληColumn)
        End Function

        Public Sub SetΠόληNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΠόληColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚατηγορίαΦΠΑGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΚατηγορίαΦΠΑGUIDColumn)
        End Function

        Public Sub SetΚατηγορίαΦΠΑGUIDNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΚατηγορίαΦΠΑGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΦΜNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΑΦΜColumn)
        End Function

        Public Sub SetΑΦΜNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΑΦΜColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤΚNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΤΚColumn)
        End Function

        Public Sub SetΤΚNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΤΚColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΚωδικόςColumn)
        End Function

        Public Sub SetΚωδικόςNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑνενεργόςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΑνενεργόςColumn)
        End Function

        Public Sub SetΑνενεργόςNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΑνενεργόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔΟΥGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΔΟΥGUIDColumn)
        End Function

        Public Sub SetΔΟΥGUIDNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΔΟΥGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπωνυμίαNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΕπωνυμίαColumn)
        End Function

        Public Sub SetΕπωνυμίαNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΕπωνυμίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚατηγορίαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΚατηγορίαGUIDColumn)
        End Function

        Public Sub SetΚατηγορίαGUIDNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΚατηγορίαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsWebSiteNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.WebSiteColumn)
        End Function

        Public Sub SetWebSiteNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.WebSiteColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤηλέφωναNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΤηλέφωναColumn)
        End Function

        Public Sub SetΤηλέφωναNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΤηλέφωναColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤηλέφωνοNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΤηλέφωνοColumn)
        End Function

        Public Sub SetΤηλέφωνοNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΤηλέφωνοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕναλΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΕναλΚωδικόςColumn)
        End Function

        Public Sub SetΕναλΚωδικόςNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΕναλΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFaxNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.FaxColumn)
        End Function

        Public Sub SetFaxNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.FaxColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔιεύθυνσηNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΔιεύθυνσηColumn)
        End Function

        Public Sub SetΔιεύθυνσηNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΔιεύθυνσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣχόλιαNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΣχόλιαColumn)
        End Function

        Public Sub SetΣχόλιαNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΣχόλιαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤρόποςΠληρωμήςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΤρόποςΠληρωμήςGUIDColumn)
        End Function

        Public Sub SetΤρόποςΠληρωμήςGUIDNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΤρόποςΠληρωμήςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπάγγελμαNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΕπάγγελμαColumn)
        End Function

        Public Sub SetΕπάγγελμαNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΕπάγγελμαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔΟΥNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΔΟΥColumn)
        End Function

        Public Sub SetΔΟΥNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΔΟΥColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΥπόλοιποNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΥπόλοιποColumn)
        End Function

        Public Sub SetΥπόλοιποNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΥπόλοιποColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠωλητήςIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΠωλητήςIDColumn)
        End Function

        Public Sub SetΠωλητήςIDNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΠωλητήςIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠοσοστόNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΠοσοστόColumn)
        End Function

        Public Sub SetΠοσοστόNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΠοσοστόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΛογαριασμόςΓενΛογΩςΠελάτηςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΛογαριασμόςΓενΛογΩςΠελάτηςColumn)
        End Function

        Public Sub SetΛογαριασμόςΓενΛογΩςΠελάτηςNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΛογαριασμόςΓενΛογΩςΠελάτηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΛογαριασμόςΓενΛογΩςΠρομηθευτήςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςColumn)
        End Function

        Public Sub SetΛογαριασμόςΓενΛογΩςΠρομηθευτήςNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΜεταβολήςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΗμερομηνίαΜεταβολήςColumn)
        End Function

        Public Sub SetΗμερομηνίαΜεταβολήςNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΗμερομηνίαΜεταβολήςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤιμοκατάλογοςΠωλGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΤιμοκατάλογοςΠωλGUIDColumn)
        End Function

        Public Sub SetΤιμοκατάλογοςΠωλGUIDNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΤιμοκατάλογοςΠωλGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤιμοκατάλογοςΑγοGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΤιμοκατάλογοςΑγοGUIDColumn)
        End Function

        Public Sub SetΤιμοκατάλογοςΑγοGUIDNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΤιμοκατάλογοςΑγοGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕξαιρείταιΚΕΠΥΟNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΕξαιρείταιΚΕΠΥΟColumn)
        End Function

        Public Sub SetΕξαιρείταιΚΕΠΥΟNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΕξαιρείταιΚΕΠΥΟColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚινητόΤηλNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΚινητόΤηλColumn)
        End Function

        Public Sub SetΚινητόΤηλNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΚινητόΤηλColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΟμάδα1Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Ομάδα1Column)
        End Function

        Public Sub SetΟμάδα1Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Ομάδα1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΝομόςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΝομόςColumn)
        End Function

        Public Sub SetΝομόςNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΝομόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsemailNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.emailColumn)
        End Function

        Public Sub SetemailNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.emailColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδικόςΤιμοκατάλογοςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΕιδικόςΤιμοκατάλογοςColumn)
        End Function

        Public Sub SetΕιδικόςΤιμοκατάλογοςNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΕιδικόςΤιμοκατάλογοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΟριοΠίστωσηςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΟριοΠίστωσηςColumn)
        End Function

        Public Sub SetΟριοΠίστωσηςNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΟριοΠίστωσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕλεγχοςΠλαφόνNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΕλεγχοςΠλαφόνColumn)
        End Function

        Public Sub SetΕλεγχοςΠλαφόνNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΕλεγχοςΠλαφόνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣτοιχείαΤραπεζώνNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΣτοιχείαΤραπεζώνColumn)
        End Function

        Public Sub SetΣτοιχείαΤραπεζώνNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΣτοιχείαΤραπεζώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός1Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός1Column)
        End Function

        Public Sub SetΑριθμός1Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός2Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός2Column)
        End Function

        Public Sub SetΑριθμός2Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός3Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός3Column)
        End Function

        Public Sub SetΑριθμός3Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός4Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός4Column)
        End Function

        Public Sub SetΑριθμός4Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός5Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός5Column)
        End Function

        Public Sub SetΑριθμός5Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός5Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο1Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Κείμενο1Column)
        End Function

        Public Sub SetΚείμενο1Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Κείμενο1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο2Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Κείμενο2Column)
        End Function

        Public Sub SetΚείμενο2Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Κείμενο2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο3Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Κείμενο3Column)
        End Function

        Public Sub SetΚείμενο3Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Κείμενο3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο4Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Κείμενο4Column)
        End Function

        Public Sub SetΚείμενο4Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Κείμενο4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο5Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Κείμενο5Column)
        End Function

        Public Sub SetΚείμενο5Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Κείμενο5Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας1Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Πίνακας1Column)
        End Function

        Public Sub SetΠίνακας1Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας2Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Πίνακας2Column)
        End Function

        Public Sub SetΠίνακας2Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας3Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Πίνακας3Column)
        End Function

        Public Sub SetΠίνακας3Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας4Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Πίνακας4Column)
        End Function

        Public Sub SetΠίνακας4Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας5Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Πίνακας5Column)
        End Function

        Public Sub SetΠίνακας5Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας5Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία1Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία1Column)
        End Function

        Public Sub SetΗμερομηνία1Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία2Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία2Column)
        End Function

        Public Sub SetΗμερομηνία2Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία3Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία3Column)
        End Function

        Public Sub SetΗμερομηνία3Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία4Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία4Column)
        End Function

        Public Sub SetΗμερομηνία4Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία5Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία5Column)
        End Function

        Public Sub SetΗμερομηνία5Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία5Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός6Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός6Column)
        End Function

        Public Sub SetΑριθμός6Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός6Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός7Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός7Column)
        End Function

        Public Sub SetΑριθμός7Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός7Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός8Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός8Column)
        End Function

        Public Sub SetΑριθμός8Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός8Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός9Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός9Column)
        End Function

        Public Sub SetΑριθμός9Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός9Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός10Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός10Column)
        End Function

        Public Sub SetΑριθμός10Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός10Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο6Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Κείμενο6Column)
        End Function

        Public Sub SetΚείμενο6Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Κείμενο6Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο7Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Κείμενο7Column)
        End Function

        Public Sub SetΚείμενο7Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Κείμενο7Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο8Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Κείμενο8Column)
        End Function

        Public Sub SetΚείμενο8Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Κείμενο8Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο9Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Κείμενο9Column)
        End Function

        Public Sub SetΚείμενο9Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Κείμενο9Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚείμενο10Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Κείμενο10Column)
        End Function

        Public Sub SetΚείμενο10Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Κείμενο10Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας6Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Πίνακας6Column)
        End Function

        Public Sub SetΠίνακας6Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας6Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας7Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Πίνακας7Column)
        End Function

        Public Sub SetΠίνακας7Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας7Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας8Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Πίνακας8Column)
        End Function

        Public Sub SetΠίνακας8Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας8Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας9Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Πίνακας9Column)
        End Function

        Public Sub SetΠίνακας9Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας9Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠίνακας10Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Πίνακας10Column)
        End Function

        Public Sub SetΠίνακας10Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Πίνακας10Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία6Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία6Column)
        End Function

        Public Sub SetΗμερομηνία6Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία6Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία7Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία7Column)
        End Function

        Public Sub SetΗμερομηνία7Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία7Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία8Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία8Column)
        End Function

        Public Sub SetΗμερομηνία8Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία8Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία9Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία9Column)
        End Function

        Public Sub SetΗμερομηνία9Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία9Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνία10Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία10Column)
        End Function

        Public Sub SetΗμερομηνία10Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Ημερομηνία10Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚεντρικόGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΚεντρικόGUIDColumn)
        End Function

        Public Sub SetΚεντρικόGUIDNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΚεντρικόGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΗμερομηνίαΑνοίγματοςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΗμερομηνίαΑνοίγματοςColumn)
        End Function

        Public Sub SetΗμερομηνίαΑνοίγματοςNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΗμερομηνίαΑνοίγματοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΓΓΠΣΑριθμόςΦοροκάρταςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΓΓΠΣΑριθμόςΦοροκάρταςColumn)
        End Function

        Public Sub SetΓΓΠΣΑριθμόςΦοροκάρταςNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΓΓΠΣΑριθμόςΦοροκάρταςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚλειδίΕπικοινωνίαςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΚλειδίΕπικοινωνίαςGUIDColumn)
        End Function

        Public Sub SetΚλειδίΕπικοινωνίαςGUIDNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΚλειδίΕπικοινωνίαςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧώραNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΧώραColumn)
        End Function

        Public Sub SetΧώραNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΧώραColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn)
        End Function

        Public Sub SetΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΣυμμετέχειΣεΜηνιαίεςΚαταστάσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλΟμάδαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΣυναλλΟμάδαGUIDColumn)
        End Function

        Public Sub SetΣυναλλΟμάδαGUIDNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΣυναλλΟμάδαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλΚατηγορίαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΣυναλλΚατηγορίαGUIDColumn)
        End Function

        Public Sub SetΣυναλλΚατηγορίαGUIDNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΣυναλλΚατηγορίαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυναλλΥποκατηγορίαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΣυναλλΥποκατηγορίαGUIDColumn)
        End Function

        Public Sub SetΣυναλλΥποκατηγορίαGUIDNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΣυναλλΥποκατηγορίαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.LastUpdateColumn)
        End Function

        Public Sub SetLastUpdateNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός11Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός11Column)
        End Function

        Public Sub SetΑριθμός11Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός11Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός12Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός12Column)
        End Function

        Public Sub SetΑριθμός12Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός12Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός13Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός13Column)
        End Function

        Public Sub SetΑριθμός13Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός13Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός14Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός14Column)
        End Function

        Public Sub SetΑριθμός14Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός14Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός15Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός15Column)
        End Function

        Public Sub SetΑριθμός15Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός15Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός16Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός16Column)
        End Function

        Public Sub SetΑριθμός16Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός16Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός17Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός17Column)
        End Function

        Public Sub SetΑριθμός17Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός17Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός18Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός18Column)
        End Function

        Public Sub SetΑριθμός18Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός18Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑριθμός19Null() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.Αριθμός19Column)
        End Function

        Public Sub SetΑριθμός19Null()
            Me(Me.tableΣυναλλασσόμενοιQueries.Αριθμός19Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕχειΚάρταΜέλουςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΕχειΚάρταΜέλουςColumn)
        End Function

        Public Sub SetΕχειΚάρταΜέλουςNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΕχειΚάρταΜέλουςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςSearchAnyNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΚωδικόςSearchAnyColumn)
        End Function

        Public Sub SetΚωδικόςSearchAnyNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΚωδικόςSearchAnyColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπωνυμίαSearchAnyNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΕπωνυμίαSearchAnyColumn)
        End Function

        Public Sub SetΕπωνυμίαSearchAnyNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΕπωνυμίαSearchAnyColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜόνοΓιαΔιακίνησηΕιδώνNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΜόνοΓιαΔιακίνησηΕιδώνColumn)
        End Function

        Public Sub SetΜόνοΓιαΔιακίνησηΕιδώνNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΜόνοΓιαΔιακίνησηΕιδώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜόνοΤαΕίδηΤουΤιμοκαταλόγουNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΜόνοΤαΕίδηΤουΤιμοκαταλόγουColumn)
        End Function

        Public Sub SetΜόνοΤαΕίδηΤουΤιμοκαταλόγουNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΜόνοΤαΕίδηΤουΤιμοκαταλόγουColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΥπεύθυνοςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΥπεύθυνοςColumn)
        End Function

        Public Sub SetΥπεύθυνοςNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΥπεύθυνοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕίδηΦασόνΕπικGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΕίδηΦασόνΕπικGUIDColumn)
        End Function

        Public Sub SetΕίδηΦασόνΕπικGUIDNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΕίδηΦασόνΕπικGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΛογιστικήΟμάδαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΛογιστικήΟμάδαGUIDColumn)
        End Function

        Public Sub SetΛογιστικήΟμάδαGUIDNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΛογιστικήΟμάδαGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΊδιώτηςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΊδιώτηςColumn)
        End Function

        Public Sub SetΊδιώτηςNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΊδιώτηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΌριοΠόντωνNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλασσόμενοιQueries.ΌριοΠόντωνColumn)
        End Function

        Public Sub SetΌριοΠόντωνNull()
            Me(Me.tableΣυναλλασσόμενοιQueries.ΌριοΠόντωνColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΣυναλλασσόμενοιQueriesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΣυναλλασσόμενοιQueriesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΣυναλλασσόμενοιQueriesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΣυναλλασσόμενοιQueriesRow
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
    Partial Public Class ΣυναλλΕίδηRow
        Inherits Global.System.Data.DataRow

        Private tableΣυναλλΕίδη As ΣυναλλΕίδηDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΣυναλλΕίδη = CType(Me.Table,ΣυναλλΕίδηDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλΕίδη.idColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'id' in table 'ΣυναλλΕίδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλΕίδη.idColumn) = value
            End Set
        End Property

        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλΕίδη.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΣυναλλΕίδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλΕίδη.ΚωδικόςColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλΕίδη.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΣυναλλΕίδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλΕίδη.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Property Ποσότητα() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλΕίδη.ΠοσότηταColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ποσότητα' in table 'ΣυναλλΕίδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλΕίδη.ΠοσότηταColumn) = value
            End Set
        End Property

        Public Property Αξία() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλΕίδη.ΑξίαColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αξία' in table 'ΣυναλλΕίδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλΕίδη.ΑξίαColumn) = value
            End Set
        End Property

        Public Function IsidNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλΕίδη.idColumn)
        End Function

        Public Sub SetidNull()
            Me(Me.tableΣυναλλΕίδη.idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλΕίδη.ΚωδικόςColumn)
        End Function

        Public Sub SetΚωδικόςNull()
            Me(Me.tableΣυναλλΕίδη.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλΕίδη.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΣυναλλΕίδη.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠοσότηταNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλΕίδη.ΠοσότηταColumn)
        End Function

        Public Sub SetΠοσότηταNull()
            Me(Me.tableΣυναλλΕίδη.ΠοσότηταColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑξίαNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλΕίδη.ΑξίαColumn)
        End Function

        Public Sub SetΑξίαNull()
            Me(Me.tableΣυναλλΕίδη.ΑξίαColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΣυναλλΕίδηRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΣυναλλΕίδηRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΣυναλλΕίδηRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΣυναλλΕίδηRow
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
    Partial Public Class ΣυναλλΟμάδαDataTable

        Public Overloads Function AddΣυναλλΟμάδαRow(ByVal Περιγραφή As String, ByVal id As Global.System.Guid) As ΣυναλλΟμάδαRow
            Dim rowΣυναλλΟμάδαRow As ΣυναλλΟμάδαRow = CType(Me.NewRow,ΣυναλλΟμάδαRow)
            Dim columnValuesArray() As Object = New Object() {Περιγραφή, id}
            rowΣυναλλΟμάδαRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΣυναλλΟμάδαRow)
            Return rowΣυναλλΟμάδαRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΣυναλλΟμάδαRow
            Return CType(Me.Rows.Find(New Object() {id}),ΣυναλλΟμάδαRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΣυναλλΟμάδαDataTable = CType(MyBase.Clone,ΣυναλλΟμάδαDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΣυναλλΟμάδαDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnΠεριγραφή = MyBase.Columns("Περιγραφή")
            Me.columnid = MyBase.Columns("id")
        End Sub

        Private Sub InitClass()
            Me.columnΠεριγραφή = New Global.System.Data.DataColumn("Περιγραφή", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΠεριγραφή)
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΣυναλλΟμάδαRow() As ΣυναλλΟμάδαRow
            Return CType(Me.NewRow,ΣυναλλΟμάδαRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΣυναλλΟμάδαRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΣυναλλΟμάδαRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΣυναλλΟμάδαRowChanged(Me, New ΣυναλλΟμάδαRowChangeEvent(CType(e.Row,ΣυναλλΟμάδαRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΣυναλλΟμάδαRowChanging(Me, New ΣυναλλΟμάδαRowChangeEvent(CType(e.Row,ΣυναλλΟμάδαRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΣυναλλΟμάδαRowDeleted(Me, New ΣυναλλΟμάδαRowChangeEvent(CType(e.Row,ΣυναλλΟμάδαRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΣυναλλΟμάδαRowDeleting(Me, New ΣυναλλΟμάδαRowChangeEvent(CType(e.Row,ΣυναλλΟμάδαRow), e.Action))
        End Sub

        Public Sub RemoveΣυναλλΟμάδαRow(ByVal row As ΣυναλλΟμάδαRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΣυναλλΟμάδαRow
        Inherits Global.System.Data.DataRow

        Private tableΣυναλλΟμάδα As ΣυναλλΟμάδαDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΣυναλλΟμάδα = CType(Me.Table,ΣυναλλΟμάδαDataTable)
        End Sub

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλΟμάδα.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΣυναλλΟμάδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλΟμάδα.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΣυναλλΟμάδα.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΣυναλλΟμάδα.idColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλλΟμάδα.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΣυναλλΟμάδα.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΣυναλλΟμάδαRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΣυναλλΟμάδαRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΣυναλλΟμάδαRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΣυναλλΟμάδαRow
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
    Partial Public Class ΣυναλΚατηγορίεςDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΣυναλΚατηγορίεςRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΣυναλΚατηγορίες"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΣυναλΚατηγορίεςRow
            Get
                Return CType(Me.Rows(index),ΣυναλΚατηγορίεςRow)
            End Get
        End Property

        Public Event ΣυναλΚατηγορίεςRowChanging As ΣυναλΚατηγορίεςRowChangeEventHandler

        Public Event ΣυναλΚατηγορίεςRowChanged As ΣυναλΚατηγορίεςRowChangeEventHandler

        Public Event ΣυναλΚατηγορίεςRowDeleting As ΣυναλΚατηγορίεςRowChangeEventHandler

        Public Event ΣυναλΚατηγορίεςRowDeleted As ΣυναλΚατηγορίεςRowChangeEventHandler

        Public Overloads Sub AddΣυναλΚατηγορίεςRow(ByVal row As ΣυναλΚατηγορίεςRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΣυναλΚατηγορίεςRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String) As ΣυναλΚατηγορίεςRow
            Dim rowΣυναλΚατηγορίεςRow As ΣυναλΚατηγορίεςRow = CType(Me.NewRow,ΣυναλΚατηγορίεςRow)
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή}
            rowΣυναλΚατηγορίεςRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΣυναλΚατηγορίεςRow)
            Return rowΣυναλΚατηγορίεςRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΣυναλΚατηγορίεςRow
            Return CType(Me.Rows.Find(New Object() {id}),ΣυναλΚατηγορίεςRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΣυναλΚατηγορίεςDataTable = CType(MyBase.Clone,ΣυναλΚατηγορίεςDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΣυναλΚατηγορίεςDataTable()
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

        Public Function NewΣυναλΚατηγορίεςRow() As ΣυναλΚατηγορίεςRow
            Return CType(Me.NewRow,ΣυναλΚατηγορίεςRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΣυναλΚατηγορίεςRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΣυναλΚατηγορίεςRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΣυναλΚατηγορίεςRowChanged(Me, New ΣυναλΚατηγορίεςRowChangeEvent(CType(e.Row,ΣυναλΚατηγορίεςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΣυναλΚατηγορίεςRowChanging(Me, New ΣυναλΚατηγορίεςRowChangeEvent(CType(e.Row,ΣυναλΚατηγορίεςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΣυναλΚατηγορίεςRowDeleted(Me, New ΣυναλΚατηγορίεςRowChangeEvent(CType(e.Row,ΣυναλΚατηγορίεςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΣυναλΚατηγορίεςRowDeleting(Me, New ΣυναλΚατηγορίεςRowChangeEvent(CType(e.Row,ΣυναλΚατηγορίεςRow), e.Action))
        End Sub

        Public Sub RemoveΣυναλΚατηγορίεςRow(ByVal row As ΣυναλΚατηγορίεςRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΣυναλΚατηγορίεςRow
        Inherits Global.System.Data.DataRow

        Private tableΣυναλΚατηγορίες As ΣυναλΚατηγορίεςDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΣυναλΚατηγορίες = CType(Me.Table,ΣυναλΚατηγορίεςDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΣυναλΚατηγορίες.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΣυναλΚατηγορίες.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλΚατηγορίες.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΣυναλΚατηγορίες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλΚατηγορίες.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλΚατηγορίες.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΣυναλΚατηγορίες.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΣυναλΚατηγορίεςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΣυναλΚατηγορίεςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΣυναλΚατηγορίεςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΣυναλΚατηγορίεςRow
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
