Partial Public Class evteno2DataSetΕπιταγές

    Public Delegate Sub ΧρήματαRowChangeEventHandler(ByVal sender As Object, ByVal e As ΧρήματαRowChangeEvent)

    Public Delegate Sub ΧρήματαΕίδηRowChangeEventHandler(ByVal sender As Object, ByVal e As ΧρήματαΕίδηRowChangeEvent)

    Public Delegate Sub ΕκδότεςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕκδότεςRowChangeEvent)

    Public Delegate Sub ΤράπεζεςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΤράπεζεςRowChangeEvent)

    Public Delegate Sub ΧρήματαΚαταστάσειςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΧρήματαΚαταστάσειςRowChangeEvent)
    Partial Public Class ΧρήματαRow

        Public Sub SetΑξίαNull()
            Me(Me.tableΧρήματα.ΑξίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕκδότηςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΕκδότηςGUIDColumn)
        End Function

        Public Sub SetΕκδότηςGUIDNull()
            Me(Me.tableΧρήματα.ΕκδότηςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚατάστασηGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΚατάστασηGUIDColumn)
        End Function

        Public Sub SetΚατάστασηGUIDNull()
            Me(Me.tableΧρήματα.ΚατάστασηGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΧρήματαΕίδοςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΧρήματαΕίδοςGUIDColumn)
        End Function

        Public Sub SetΧρήματαΕίδοςGUIDNull()
            Me(Me.tableΧρήματα.ΧρήματαΕίδοςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤράπεζαςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΤράπεζαςGUIDColumn)
        End Function

        Public Sub SetΤράπεζαςGUIDNull()
            Me(Me.tableΧρήματα.ΤράπεζαςGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΤίποταΕίσπραξηΠληρωμήNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΤίποταΕίσπραξηΠληρωμήColumn)
        End Function

        Public Sub SetΤίποταΕίσπραξηΠληρωμήNull()
            Me(Me.tableΧρήματα.ΤίποταΕίσπραξηΠληρωμήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΔικήΜαςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΔικήΜαςColumn)
        End Function

        Public Sub SetΔικήΜαςNull()
            Me(Me.tableΧρήματα.ΔικήΜαςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕξοφλημένοNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΕξοφλημένοColumn)
        End Function

        Public Sub SetΕξοφλημένοNull()
            Me(Me.tableΧρήματα.ΕξοφλημένοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑκυρωμένοNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ΑκυρωμένοColumn)
        End Function

        Public Sub SetΑκυρωμένοNull()
            Me(Me.tableΧρήματα.ΑκυρωμένοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsψηφιοποιημένοΑρχείοNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματα.ψηφιοποιημένοΑρχείοColumn)
        End Function

        Public Sub SetψηφιοποιημένοΑρχείοNull()
            Me(Me.tableΧρήματα.ψηφιοποιημένοΑρχείοColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΧρήματαRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΧρήματαRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΧρήματαRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΧρήματαRow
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
    Partial Public Class ΧρήματαΕίδηDataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "ΧρήματαΕίδη"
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

        Public ReadOnly Property ΛογαριασμόςΧρέωσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΛογαριασμόςΧρέωσης
            End Get
        End Property

        Public ReadOnly Property ΛογαριασμόςΠίστωσηςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΛογαριασμόςΠίστωσης
            End Get
        End Property

        Public ReadOnly Property ΕιδώνΛογιστικήΟμάδαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδώνΛογιστικήΟμάδαGUID
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΧρήματαΕίδηRow
            Get
                Return CType(Me.Rows(index),ΧρήματαΕίδηRow)
            End Get
        End Property

        Public Overloads Sub AddΧρήματαΕίδηRow(ByVal row As ΧρήματαΕίδηRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΧρήματαΕίδηRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String, ByVal ΛογαριασμόςΧρέωσης As String, ByVal ΛογαριασμόςΠίστωσης As String, ByVal ΕιδώνΛογιστικήΟμάδαGUID As Global.System.Guid) As ΧρήματαΕίδηRow
            Dim rowΧρήματαΕίδηRow As ΧρήματαΕίδηRow = CType(Me.NewRow,ΧρήματαΕίδηRow)
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή, ΛογαριασμόςΧρέωσης, ΛογαριασμόςΠίστωσης, ΕιδώνΛογιστικήΟμάδαGUID}
            rowΧρήματαΕίδηRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΧρήματαΕίδηRow)
            Return rowΧρήματαΕίδηRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΧρήματαΕίδηRow
            Return CType(Me.Rows.Find(New Object() {id}),ΧρήματαΕίδηRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΧρήματαΕίδηDataTable = CType(MyBase.Clone,ΧρήματαΕίδηDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΧρήματαΕίδηDataTable()
        End Function
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΧρήματαΕίδηRow
        Inherits Global.System.Data.DataRow

        Private tableΧρήματαΕίδη As ΧρήματαΕίδηDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΧρήματαΕίδη = CType(Me.Table,ΧρήματαΕίδηDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΧρήματαΕίδη.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΧρήματαΕίδη.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΕίδη.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΧρήματαΕίδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΕίδη.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Property ΛογαριασμόςΧρέωσης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΕίδη.ΛογαριασμόςΧρέωσηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛογαριασμόςΧρέωσης' in table 'ΧρήματαΕίδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΕίδη.ΛογαριασμόςΧρέωσηςColumn) = value
            End Set
        End Property

        Public Property ΛογαριασμόςΠίστωσης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΕίδη.ΛογαριασμόςΠίστωσηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛογαριασμόςΠίστωσης' in table 'ΧρήματαΕίδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΕίδη.ΛογαριασμόςΠίστωσηςColumn) = value
            End Set
        End Property

        Public Property ΕιδώνΛογιστικήΟμάδαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΕίδη.ΕιδώνΛογιστικήΟμάδαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδώνΛογιστικήΟμάδαGUID' in table 'ΧρήματαΕίδη' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΕίδη.ΕιδώνΛογιστικήΟμάδαGUIDColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΕίδη.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΧρήματαΕίδη.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΛογαριασμόςΧρέωσηςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΕίδη.ΛογαριασμόςΧρέωσηςColumn)
        End Function

        Public Sub SetΛογαριασμόςΧρέωσηςNull()
            Me(Me.tableΧρήματαΕίδη.ΛογαριασμόςΧρέωσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΛογαριασμόςΠίστωσηςNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΕίδη.ΛογαριασμόςΠίστωσηςColumn)
        End Function

        Public Sub SetΛογαριασμόςΠίστωσηςNull()
            Me(Me.tableΧρήματαΕίδη.ΛογαριασμόςΠίστωσηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕιδώνΛογιστικήΟμάδαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΕίδη.ΕιδώνΛογιστικήΟμάδαGUIDColumn)
        End Function

        Public Sub SetΕιδώνΛογιστικήΟμάδαGUIDNull()
            Me(Me.tableΧρήματαΕίδη.ΕιδώνΛογιστικήΟμάδαGUIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΧρήματαΕίδηRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΧρήματαΕίδηRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΧρήματαΕίδηRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΧρήματαΕίδηRow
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
    Partial Public Class ΕκδότεςDataTable

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΕκδότεςDataTable = CType(MyBase.Clone,ΕκδότεςDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΕκδότεςDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnΣυναλΚατηγορία = MyBase.Columns("ΣυναλΚατηγορία")
            Me.columnΚωδικός = MyBase.Columns("Κωδικός")
            Me.columnΕπωνυμία = MyBase.Columns("Επωνυμία")
            Me.columnΑΦΜ = MyBase.Columns("ΑΦΜ")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnΣυναλΚατηγορία = New Global.System.Data.DataColumn("ΣυναλΚατηγορία", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΣυναλΚατηγορία)
            Me.columnΚωδικός = New Global.System.Data.DataColumn("Κωδικός", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚωδικός)
            Me.columnΕπωνυμία = New Global.System.Data.DataColumn("Επωνυμία", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕπωνυμία)
            Me.columnΑΦΜ = New Global.System.Data.DataColumn("ΑΦΜ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΦΜ)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΕκδότεςRow() As ΕκδότεςRow
            Return CType(Me.NewRow,ΕκδότεςRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΕκδότεςRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΕκδότεςRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΕκδότεςRowChanged(Me, New ΕκδότεςRowChangeEvent(CType(e.Row,ΕκδότεςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΕκδότεςRowChanging(Me, New ΕκδότεςRowChangeEvent(CType(e.Row,ΕκδότεςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΕκδότεςRowDeleted(Me, New ΕκδότεςRowChangeEvent(CType(e.Row,ΕκδότεςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΕκδότεςRowDeleting(Me, New ΕκδότεςRowChangeEvent(CType(e.Row,ΕκδότεςRow), e.Action))
        End Sub

        Public Sub RemoveΕκδότεςRow(ByVal row As ΕκδότεςRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΕκδότεςRow
        Inherits Global.System.Data.DataRow

        Private tableΕκδότες As ΕκδότεςDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕκδότες = CType(Me.Table,ΕκδότεςDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΕκδότες.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΕκδότες.idColumn) = value
            End Set
        End Property

        Public Property ΣυναλΚατηγορία() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕκδότες.ΣυναλΚατηγορίαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλΚατηγορία' in table 'Εκδότες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕκδότες.ΣυναλΚατηγορίαColumn) = value
            End Set
        End Property

        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕκδότες.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'Εκδότες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕκδότες.ΚωδικόςColumn) = value
            End Set
        End Property

        Public Property Επωνυμία() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕκδότες.ΕπωνυμίαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Επωνυμία' in table 'Εκδότες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕκδότες.ΕπωνυμίαColumn) = value
            End Set
        End Property

        Public Property ΑΦΜ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕκδότες.ΑΦΜColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΦΜ' in table 'Εκδότες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕκδότες.ΑΦΜColumn) = value
            End Set
        End Property

        Public Function IsΣυναλΚατηγορίαNull() As Boolean
            Return Me.IsNull(Me.tableΕκδότες.ΣυναλΚατηγορίαColumn)
        End Function

        Public Sub SetΣυναλΚατηγορίαNull()
            Me(Me.tableΕκδότες.ΣυναλΚατηγορίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΕκδότες.ΚωδικόςColumn)
        End Function

        Public Sub SetΚωδικόςNull()
            Me(Me.tableΕκδότες.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕπωνυμίαNull() As Boolean
            Return Me.IsNull(Me.tableΕκδότες.ΕπωνυμίαColumn)
        End Function

        Public Sub SetΕπωνυμίαNull()
            Me(Me.tableΕκδότες.ΕπωνυμίαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΦΜNull() As Boolean
            Return Me.IsNull(Me.tableΕκδότες.ΑΦΜColumn)
        End Function

        Public Sub SetΑΦΜNull()
            Me(Me.tableΕκδότες.ΑΦΜColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΕκδότεςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕκδότεςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕκδότεςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕκδότεςRow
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
    Partial Public Class ΤράπεζεςDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΤράπεζεςRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Τράπεζες"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΤράπεζεςRow
            Get
                Return CType(Me.Rows(index),ΤράπεζεςRow)
            End Get
        End Property

        Public Event ΤράπεζεςRowChanging As ΤράπεζεςRowChangeEventHandler

        Public Event ΤράπεζεςRowChanged As ΤράπεζεςRowChangeEventHandler

        Public Event ΤράπεζεςRowDeleting As ΤράπεζεςRowChangeEventHandler

        Public Event ΤράπεζεςRowDeleted As ΤράπεζεςRowChangeEventHandler

        Public Overloads Sub AddΤράπεζεςRow(ByVal row As ΤράπεζεςRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΤράπεζεςRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String) As ΤράπεζεςRow
            Dim rowΤράπεζεςRow As ΤράπεζεςRow = CType(Me.NewRow,ΤράπεζεςRow)
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή}
            rowΤράπεζεςRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΤράπεζεςRow)
            Return rowΤράπεζεςRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΤράπεζεςRow
            Return CType(Me.Rows.Find(New Object() {id}),ΤράπεζεςRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΤράπεζεςDataTable = CType(MyBase.Clone,ΤράπεζεςDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΤράπεζεςDataTable()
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

        Public Function NewΤράπεζεςRow() As ΤράπεζεςRow
            Return CType(Me.NewRow,ΤράπεζεςRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΤράπεζεςRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΤράπεζεςRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΤράπεζεςRowChanged(Me, New ΤράπεζεςRowChangeEvent(CType(e.Row,ΤράπεζεςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΤράπεζεςRowChanging(Me, New ΤράπεζεςRowChangeEvent(CType(e.Row,ΤράπεζεςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΤράπεζεςRowDeleted(Me, New ΤράπεζεςRowChangeEvent(CType(e.Row,ΤράπεζεςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΤράπεζεςRowDeleting(Me, New ΤράπεζεςRowChangeEvent(CType(e.Row,ΤράπεζεςRow), e.Action))
        End Sub

        Public Sub RemoveΤράπεζεςRow(ByVal row As ΤράπεζεςRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΤράπεζεςRow
        Inherits Global.System.Data.DataRow

        Private tableΤράπεζες As ΤράπεζεςDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΤράπεζες = CType(Me.Table,ΤράπεζεςDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΤράπεζες.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΤράπεζες.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΤράπεζες.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'Τράπεζες' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΤράπεζες.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΤράπεζες.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΤράπεζες.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΤράπεζεςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΤράπεζεςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΤράπεζεςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΤράπεζεςRow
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
    Partial Public Class ΧρήματαΚαταστάσειςDataTable
        Inherits Global.System.Data.TypedTableBase(Of ΧρήματαΚαταστάσειςRow)

        Private columnid As Global.System.Data.DataColumn

        Private columnΠεριγραφή As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ΧρήματαΚαταστάσεις"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΧρήματαΚαταστάσειςRow
            Get
                Return CType(Me.Rows(index),ΧρήματαΚαταστάσειςRow)
            End Get
        End Property

        Public Event ΧρήματαΚαταστάσειςRowChanging As ΧρήματαΚαταστάσειςRowChangeEventHandler

        Public Event ΧρήματαΚαταστάσειςRowChanged As ΧρήματαΚαταστάσειςRowChangeEventHandler

        Public Event ΧρήματαΚαταστάσειςRowDeleting As ΧρήματαΚαταστάσειςRowChangeEventHandler

        Public Event ΧρήματαΚαταστάσειςRowDeleted As ΧρήματαΚαταστάσειςRowChangeEventHandler

        Public Overloads Sub AddΧρήματαΚαταστάσειςRow(ByVal row As ΧρήματαΚαταστάσειςRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΧρήματαΚαταστάσειςRow(ByVal id As Global.System.Guid, ByVal Περιγραφή As String) As ΧρήματαΚαταστάσειςRow
            Dim rowΧρήματαΚαταστάσειςRow As ΧρήματαΚαταστάσειςRow = CType(Me.NewRow,ΧρήματαΚαταστάσειςRow)
            Dim columnValuesArray() As Object = New Object() {id, Περιγραφή}
            rowΧρήματαΚαταστάσειςRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΧρήματαΚαταστάσειςRow)
            Return rowΧρήματαΚαταστάσειςRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΧρήματαΚαταστάσειςRow
            Return CType(Me.Rows.Find(New Object() {id}),ΧρήματαΚαταστάσειςRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΧρήματαΚαταστάσειςDataTable = CType(MyBase.Clone,ΧρήματαΚαταστάσειςDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΧρήματαΚαταστάσειςDataTable()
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

        Public Function NewΧρήματαΚαταστάσειςRow() As ΧρήματαΚαταστάσειςRow
            Return CType(Me.NewRow,ΧρήματαΚαταστάσειςRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΧρήματαΚαταστάσειςRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΧρήματαΚαταστάσειςRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΧρήματαΚαταστάσειςRowChanged(Me, New ΧρήματαΚαταστάσειςRowChangeEvent(CType(e.Row,ΧρήματαΚαταστάσειςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΧρήματαΚαταστάσειςRowChanging(Me, New ΧρήματαΚαταστάσειςRowChangeEvent(CType(e.Row,ΧρήματαΚαταστάσειςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΧρήματαΚαταστάσειςRowDeleted(Me, New ΧρήματαΚαταστάσειςRowChangeEvent(CType(e.Row,ΧρήματαΚαταστάσειςRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΧρήματαΚαταστάσειςRowDeleting(Me, New ΧρήματαΚαταστάσειςRowChangeEvent(CType(e.Row,ΧρήματαΚαταστάσειςRow), e.Action))
        End Sub

        Public Sub RemoveΧρήματαΚαταστάσειςRow(ByVal row As ΧρήματαΚαταστάσειςRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΧρήματαΚαταστάσειςRow
        Inherits Global.System.Data.DataRow

        Private tableΧρήματαΚαταστάσεις As ΧρήματαΚαταστάσειςDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΧρήματαΚαταστάσεις = CType(Me.Table,ΧρήματαΚαταστάσειςDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΧρήματαΚαταστάσεις.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΧρήματαΚαταστάσεις.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΧρήματαΚαταστάσεις.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΧρήματαΚαταστάσεις' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΧρήματαΚαταστάσεις.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΧρήματαΚαταστάσεις.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΧρήματαΚαταστάσεις.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΧρήματαΚαταστάσειςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΧρήματαΚαταστάσειςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΧρήματαΚαταστάσειςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΧρήματαΚαταστάσειςRow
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
