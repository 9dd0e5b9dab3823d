Partial Public Class ΑΑΔΕ_πινακεςDataSet

    Public Delegate Sub ΠαραστατικάΠαράμετροιRowChangeEventHandler(ByVal sender As Object, ByVal e As ΠαραστατικάΠαράμετροιRowChangeEvent)

    Public Delegate Sub ΠαραστατικάΟμάδαRowChangeEventHandler(ByVal sender As Object, ByVal e As ΠαραστατικάΟμάδαRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΕίδηΠαραστατικώνRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΕίδηΠαραστατικώνRowChangeEvent)

    Public Delegate Sub ΤρόποιΠληρωμήςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΤρόποιΠληρωμήςRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΤρόποιΠληρωμήςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΤρόποιΠληρωμήςRowChangeEvent)

    Public Delegate Sub ΕίδηΚατΦΠΑRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηΚατΦΠΑRowChangeEvent)

    Public Delegate Sub ΕίδηΚλάσηΦΠΑRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηΚλάσηΦΠΑRowChangeEvent)

    Public Delegate Sub ΣυναλΚατΦΠΑRowChangeEventHandler(ByVal sender As Object, ByVal e As ΣυναλΚατΦΠΑRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΚατηγορίαΦΠΑRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΚατηγορίαΦΠΑRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΣκοπόςΔιακίνησηςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΣκοπόςΔιακίνησηςRowChangeEvent)

    Public Delegate Sub ΕίδηΜονΜέτρRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηΜονΜέτρRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΕίδοςΠοσότηταςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΕίδοςΠοσότηταςRowChangeEvent)

    Public Delegate Sub ΕίδηΚατηγορίεςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕίδηΚατηγορίεςRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδωνRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδωνRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRowChangeEvent)

    Public Delegate Sub ΕιδώνΛογιστικήΟμάδαRowChangeEventHandler(ByVal sender As Object, ByVal e As ΕιδώνΛογιστικήΟμάδαRowChangeEvent)

    Public Delegate Sub ΜοντέλοΣύνδεσηςΜεΛογιστικήRowChangeEventHandler(ByVal sender As Object, ByVal e As ΜοντέλοΣύνδεσηςΜεΛογιστικήRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουRowChangeEvent)

    Public Delegate Sub ΑΑΔΕΚατηγορίαΤελώνRowChangeEventHandler(ByVal sender As Object, ByVal e As ΑΑΔΕΚατηγορίαΤελώνRowChangeEvent)

    Public Delegate Sub ΚρατήσειςRowChangeEventHandler(ByVal sender As Object, ByVal e As ΚρατήσειςRowChangeEvent)
    Partial Public Class ΠαραστατικάΠαράμετροιRow

        Public Property ΑΑΔΕΚωδικόςΥποκαταστήματος() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΚωδικόςΥποκαταστήματοςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΚωδικόςΥποκαταστήματος' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΚωδικόςΥποκαταστήματοςColumn) = value
            End Set
        End Property

        Public Property ΑΑΔΕκωδικόςΕίδουςΠαραστατικού() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕκωδικόςΕίδουςΠαραστατικούColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕκωδικόςΕίδουςΠαραστατικού' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕκωδικόςΕίδουςΠαραστατικούColumn) = value
            End Set
        End Property

        Public Property ΑΑΔΕΕνέργεια() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργειαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΕνέργεια' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργειαColumn) = value
            End Set
        End Property

        Public Property ΑΑΔΕΑυτοπαράδοση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΑυτοπαράδοσηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΑυτοπαράδοση' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΑυτοπαράδοσηColumn) = value
            End Set
        End Property

        Public Property ΜοντέλοΣύνδεσηςΓΛGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΜοντέλοΣύνδεσηςΓΛGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜοντέλοΣύνδεσηςΓΛGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΜοντέλοΣύνδεσηςΓΛGUIDColumn) = value
            End Set
        End Property

        Public Property ΑΑΔΕΑυτοτιμολόγιση() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΑυτοτιμολόγισηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΑυτοτιμολόγιση' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΑυτοτιμολόγισηColumn) = value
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

        Public Function IsΑνενεργόNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑνενεργόColumn)
        End Function

        Public Sub SetΑνενεργόNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑνενεργόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕκτύπωσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηColumn)
        End Function

        Public Sub SetΕκτύπωσηNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΓΓΠΣΣειράΘεώρησηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησηςColumn)
        End Function

        Public Sub SetΓΓΠΣΣειράΘεώρησηςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΓΓΠΣΣειράΘεώρησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΟμάδαΠαραστατικώνGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUIDColumn)
        End Function

        Public Sub SetΟμάδαΠαραστατικώνGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕΣκοπόςΔιακίνησηςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΣκοπόςΔιακίνησηςColumn)
        End Function

        Public Sub SetΑΑΔΕΣκοπόςΔιακίνησηςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΣκοπόςΔιακίνησηςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕΚωδικόςΥποκαταστήματοςNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΚωδικόςΥποκαταστήματοςColumn)
        End Function

        Public Sub SetΑΑΔΕΚωδικόςΥποκαταστήματοςNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΚωδικόςΥποκαταστήματοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕκωδικόςΕίδουςΠαραστατικούNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕκωδικόςΕίδουςΠαραστατικούColumn)
        End Function

        Public Sub SetΑΑΔΕκωδικόςΕίδουςΠαραστατικούNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕκωδικόςΕίδουςΠαραστατικούColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕΕνέργειαNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργειαColumn)
        End Function

        Public Sub SetΑΑΔΕΕνέργειαNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΕνέργειαColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕΑυτοπαράδοσηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΑυτοπαράδοσηColumn)
        End Function

        Public Sub SetΑΑΔΕΑυτοπαράδοσηNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΑυτοπαράδοσηColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΜοντέλοΣύνδεσηςΓΛGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΜοντέλοΣύνδεσηςΓΛGUIDColumn)
        End Function

        Public Sub SetΜοντέλοΣύνδεσηςΓΛGUIDNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΜοντέλοΣύνδεσηςΓΛGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕΑυτοτιμολόγισηNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΑυτοτιμολόγισηColumn)
        End Function

        Public Sub SetΑΑΔΕΑυτοτιμολόγισηNull()
            Me(Me.tableΠαραστατικάΠαράμετροι.ΑΑΔΕΑυτοτιμολόγισηColumn) = Global.System.Convert.DBNull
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΠαραστατικάΟμάδαRow
        Inherits Global.System.Data.DataRow

        Private tableΠαραστατικάΟμάδα As ΠαραστατικάΟμάδαDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΠαραστατικάΟμάδα = CType(Me.Table,ΠαραστατικάΟμάδαDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΠαραστατικάΟμάδα.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΠαραστατικάΟμάδα.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΟμάδα.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΠαραστατικάΟμάδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΟμάδα.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΠαραστατικάΟμάδα.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΠαραστατικάΟμάδα.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΠαραστατικάΟμάδαRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΠαραστατικάΟμάδαRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΠαραστατικάΟμάδαRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΠαραστατικάΟμάδαRow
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
    Partial Public Class ΑΑΔΕΕίδηΠαραστατικώνRow
        Inherits Global.System.Data.DataRow

        Private tableΑΑΔΕΕίδηΠαραστατικών As ΑΑΔΕΕίδηΠαραστατικώνDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΕίδηΠαραστατικών = CType(Me.Table,ΑΑΔΕΕίδηΠαραστατικώνDataTable)
        End Sub

        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΕίδηΠαραστατικών.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕΕίδηΠαραστατικών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΕίδηΠαραστατικών.ΚωδικόςColumn) = value
            End Set
        End Property

        Public Property ΟμάδαΠαραστατικών() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΕίδηΠαραστατικών.ΟμάδαΠαραστατικώνColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΟμάδαΠαραστατικών' in table 'ΑΑΔΕΕίδηΠαραστατικών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΕίδηΠαραστατικών.ΟμάδαΠαραστατικώνColumn) = value
            End Set
        End Property

        Public Property ΣυνοπτικήΠεριγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΕίδηΠαραστατικών.ΣυνοπτικήΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυνοπτικήΠεριγραφή' in table 'ΑΑΔΕΕίδηΠαραστατικών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΕίδηΠαραστατικών.ΣυνοπτικήΠεριγραφήColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΕίδηΠαραστατικών.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΑΑΔΕΕίδηΠαραστατικών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΕίδηΠαραστατικών.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΕίδηΠαραστατικών.ΚωδικόςColumn)
        End Function

        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕΕίδηΠαραστατικών.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΟμάδαΠαραστατικώνNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΕίδηΠαραστατικών.ΟμάδαΠαραστατικώνColumn)
        End Function

        Public Sub SetΟμάδαΠαραστατικώνNull()
            Me(Me.tableΑΑΔΕΕίδηΠαραστατικών.ΟμάδαΠαραστατικώνColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΣυνοπτικήΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΕίδηΠαραστατικών.ΣυνοπτικήΠεριγραφήColumn)
        End Function

        Public Sub SetΣυνοπτικήΠεριγραφήNull()
            Me(Me.tableΑΑΔΕΕίδηΠαραστατικών.ΣυνοπτικήΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΕίδηΠαραστατικών.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΑΑΔΕΕίδηΠαραστατικών.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΑΑΔΕΕίδηΠαραστατικώνRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΕίδηΠαραστατικώνRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΕίδηΠαραστατικώνRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΕίδηΠαραστατικώνRow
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
    Partial Public Class ΤρόποιΠληρωμήςRow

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
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΑΑΔΕΤρόποιΠληρωμήςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΤρόποιΠληρωμήςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΤρόποιΠληρωμήςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΤρόποιΠληρωμήςRow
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
    Public Class ΕίδηΚατΦΠΑRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕίδηΚατΦΠΑRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕίδηΚατΦΠΑRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕίδηΚατΦΠΑRow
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
    '''Row event argument class
    '''</summary>
    Public Class ΑΑΔΕΚατηγορίαΦΠΑRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΚατηγορίαΦΠΑRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΚατηγορίαΦΠΑRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΚατηγορίαΦΠΑRow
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
    Public Class ΑΑΔΕΣκοπόςΔιακίνησηςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΣκοπόςΔιακίνησηςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΣκοπόςΔιακίνησηςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΣκοπόςΔιακίνησηςRow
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
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΑΑΔΕΕίδοςΠοσότηταςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΕίδοςΠοσότηταςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΕίδοςΠοσότηταςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΕίδοςΠοσότηταςRow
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
    '''Row event argument class
    '''</summary>
    Public Class ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕξόδωνRow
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
    Public Class ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΚωδικόςΚατηγορίωνΧαρακτηρισμούΕσόδωνRow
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
    Public Class ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδωνRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδωνRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδωνRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕξόδωνRow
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
    Public Class ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνRow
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
    Partial Public Class ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property LastUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdate
            End Get
        End Property

        Public ReadOnly Property ΕιδώνΛογιστικήΟμάδαGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΕιδώνΛογιστικήΟμάδαGUID
            End Get
        End Property

        Public ReadOnly Property ΚατηγορίαΦορολογίαςGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΚατηγορίαΦορολογίαςGUID
            End Get
        End Property

        Public ReadOnly Property ΜοντέλοΣύνδεσηςΓΛGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΜοντέλοΣύνδεσηςΓΛGUID
            End Get
        End Property

        Public ReadOnly Property ΑΑΔΕκωδικόςΕίδουςΠαραστατικούColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕκωδικόςΕίδουςΠαραστατικού
            End Get
        End Property

        Public ReadOnly Property ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων
            End Get
        End Property

        Public ReadOnly Property ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδωνColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων
            End Get
        End Property

        Public ReadOnly Property ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ
            End Get
        End Property

        Public ReadOnly Property ΑΑΔΕΚρατήσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΚρατήσεις
            End Get
        End Property

        Public ReadOnly Property ΑΑΔΕΕπιβαρύνσειςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΕπιβαρύνσεις
            End Get
        End Property

        Public ReadOnly Property ΑΑΔΕΧαρτόσημοColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΧαρτόσημο
            End Get
        End Property

        Public ReadOnly Property ΑΑΔΕΤέλοςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΤέλος
            End Get
        End Property

        Public ReadOnly Property ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2
            End Get
        End Property

        Public ReadOnly Property ΑΑΔΕτύποςΓραμμήςColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnΑΑΔΕτύποςΓραμμής
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow
            Get
                Return CType(Me.Rows(index),ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow)
            End Get
        End Property

        Public Overloads Sub AddΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow(ByVal row As ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow(ByVal id As Global.System.Guid, ByVal LastUpdate As Date, ByVal ΕιδώνΛογιστικήΟμάδαGUID As Global.System.Guid, ByVal ΚατηγορίαΦορολογίαςGUID As Global.System.Guid, ByVal ΜοντέλοΣύνδεσηςΓΛGUID As Global.System.Guid, ByVal ΑΑΔΕκωδικόςΕίδουςΠαραστατικού As String, ByVal ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων As String, ByVal ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων As String, ByVal ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ As String, ByVal ΑΑΔΕΚρατήσεις As String, ByVal ΑΑΔΕΕπιβαρύνσεις As String, ByVal ΑΑΔΕΧαρτόσημο As String, ByVal ΑΑΔΕΤέλος As String, ByVal ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2 As String, ByVal ΑΑΔΕτύποςΓραμμής As String) As ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow
            Dim rowΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow As ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow = CType(Me.NewRow,ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow)
            Dim columnValuesArray() As Object = New Object() {id, LastUpdate, ΕιδώνΛογιστικήΟμάδαGUID, ΚατηγορίαΦορολογίαςGUID, ΜοντέλοΣύνδεσηςΓΛGUID, ΑΑΔΕκωδικόςΕίδουςΠαραστατικού, ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων, ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων, ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ, ΑΑΔΕΚρατήσεις, ΑΑΔΕΕπιβαρύνσεις, ΑΑΔΕΧαρτόσημο, ΑΑΔΕΤέλος, ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2, ΑΑΔΕτύποςΓραμμής}
            rowΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow)
            Return rowΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow
        End Function

        Public Function FindByid(ByVal id As Global.System.Guid) As ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow
            Return CType(Me.Rows.Find(New Object() {id}),ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable = CType(MyBase.Clone,ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnLastUpdate = MyBase.Columns("LastUpdate")
            Me.columnΕιδώνΛογιστικήΟμάδαGUID = MyBase.Columns("ΕιδώνΛογιστικήΟμάδαGUID")
            Me.columnΚατηγορίαΦορολογίαςGUID = MyBase.Columns("ΚατηγορίαΦορολογίαςGUID")
            Me.columnΜοντέλοΣύνδεσηςΓΛGUID = MyBase.Columns("ΜοντέλοΣύνδεσηςΓΛGUID")
            Me.columnΑΑΔΕκωδικόςΕίδουςΠαραστατικού = MyBase.Columns("ΑΑΔΕκωδικόςΕίδουςΠαραστατικού")
            Me.columnΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων = MyBase.Columns("ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων")
            Me.columnΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων = MyBase.Columns("ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων")
            Me.columnΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ = MyBase.Columns("ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ")
            Me.columnΑΑΔΕΚρατήσεις = MyBase.Columns("ΑΑΔΕΚρατήσεις")
            Me.columnΑΑΔΕΕπιβαρύνσεις = MyBase.Columns("ΑΑΔΕΕπιβαρύνσεις")
            Me.columnΑΑΔΕΧαρτόσημο = MyBase.Columns("ΑΑΔΕΧαρτόσημο")
            Me.columnΑΑΔΕΤέλος = MyBase.Columns("ΑΑΔΕΤέλος")
            Me.columnΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2 = MyBase.Columns("ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2")
            Me.columnΑΑΔΕτύποςΓραμμής = MyBase.Columns("ΑΑΔΕτύποςΓραμμής")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnLastUpdate = New Global.System.Data.DataColumn("LastUpdate", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdate)
            Me.columnΕιδώνΛογιστικήΟμάδαGUID = New Global.System.Data.DataColumn("ΕιδώνΛογιστικήΟμάδαGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΕιδώνΛογιστικήΟμάδαGUID)
            Me.columnΚατηγορίαΦορολογίαςGUID = New Global.System.Data.DataColumn("ΚατηγορίαΦορολογίαςGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΚατηγορίαΦορολογίαςGUID)
            Me.columnΜοντέλοΣύνδεσηςΓΛGUID = New Global.System.Data.DataColumn("ΜοντέλοΣύνδεσηςΓΛGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΜοντέλοΣύνδεσηςΓΛGUID)
            Me.columnΑΑΔΕκωδικόςΕίδουςΠαραστατικού = New Global.System.Data.DataColumn("ΑΑΔΕκωδικόςΕίδουςΠαραστατικού", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕκωδικόςΕίδουςΠαραστατικού)
            Me.columnΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων = New Global.System.Data.DataColumn("ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων)
            Me.columnΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων = New Global.System.Data.DataColumn("ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων)
            Me.columnΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ = New Global.System.Data.DataColumn("ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ)
            Me.columnΑΑΔΕΚρατήσεις = New Global.System.Data.DataColumn("ΑΑΔΕΚρατήσεις", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΚρατήσεις)
            Me.columnΑΑΔΕΕπιβαρύνσεις = New Global.System.Data.DataColumn("ΑΑΔΕΕπιβαρύνσεις", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΕπιβαρύνσεις)
            Me.columnΑΑΔΕΧαρτόσημο = New Global.System.Data.DataColumn("ΑΑΔΕΧαρτόσημο", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΧαρτόσημο)
            Me.columnΑΑΔΕΤέλος = New Global.System.Data.DataColumn("ΑΑΔΕΤέλος", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΤέλος)
            Me.columnΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2 = New Global.System.Data.DataColumn("ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2)
            Me.columnΑΑΔΕτύποςΓραμμής = New Global.System.Data.DataColumn("ΑΑΔΕτύποςΓραμμής", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnΑΑΔΕτύποςΓραμμής)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub

        Public Function NewΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow() As ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow
            Return CType(Me.NewRow,ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRowChanged(Me, New ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRowChangeEvent(CType(e.Row,ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRowChanging(Me, New ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRowChangeEvent(CType(e.Row,ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRowDeleted(Me, New ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRowChangeEvent(CType(e.Row,ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRowDeleting(Me, New ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRowChangeEvent(CType(e.Row,ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow), e.Action))
        End Sub
    End Class
    Partial Public Class ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow

        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.LastUpdateColumn)
        End Function

        Public Sub SetLastUpdateNull()
            Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕΕπιβαρύνσειςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΕπιβαρύνσειςColumn)
        End Function

        Public Sub SetΑΑΔΕΕπιβαρύνσειςNull()
            Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΕπιβαρύνσειςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕΧαρτόσημοNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΧαρτόσημοColumn)
        End Function

        Public Sub SetΑΑΔΕΧαρτόσημοNull()
            Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΧαρτόσημοColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕΤέλοςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΤέλοςColumn)
        End Function

        Public Sub SetΑΑΔΕΤέλοςNull()
            Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΤέλοςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2Null() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2Column)
        End Function

        Public Sub SetΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2Null()
            Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕτύποςΓραμμήςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕτύποςΓραμμήςColumn)
        End Function

        Public Sub SetΑΑΔΕτύποςΓραμμήςNull()
            Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕτύποςΓραμμήςColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow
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
    Partial Public Class ΕιδώνΛογιστικήΟμάδαRow
        Inherits Global.System.Data.DataRow

        Private tableΕιδώνΛογιστικήΟμάδα As ΕιδώνΛογιστικήΟμάδαDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕιδώνΛογιστικήΟμάδα = CType(Me.Table,ΕιδώνΛογιστικήΟμάδαDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΕιδώνΛογιστικήΟμάδα.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΕιδώνΛογιστικήΟμάδα.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕιδώνΛογιστικήΟμάδα.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΕιδώνΛογιστικήΟμάδα' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕιδώνΛογιστικήΟμάδα.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΕιδώνΛογιστικήΟμάδα.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΕιδώνΛογιστικήΟμάδα.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΕιδώνΛογιστικήΟμάδαRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΕιδώνΛογιστικήΟμάδαRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΕιδώνΛογιστικήΟμάδαRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΕιδώνΛογιστικήΟμάδαRow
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
    Partial Public Class ΜοντέλοΣύνδεσηςΜεΛογιστικήRow
        Inherits Global.System.Data.DataRow

        Private tableΜοντέλοΣύνδεσηςΜεΛογιστική As ΜοντέλοΣύνδεσηςΜεΛογιστικήDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΜοντέλοΣύνδεσηςΜεΛογιστική = CType(Me.Table,ΜοντέλοΣύνδεσηςΜεΛογιστικήDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΜοντέλοΣύνδεσηςΜεΛογιστική.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΜοντέλοΣύνδεσηςΜεΛογιστική.idColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΜοντέλοΣύνδεσηςΜεΛογιστική.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΜοντέλοΣύνδεσηςΜεΛογιστική' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΜοντέλοΣύνδεσηςΜεΛογιστική.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΜοντέλοΣύνδεσηςΜεΛογιστική.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΜοντέλοΣύνδεσηςΜεΛογιστική.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΜοντέλοΣύνδεσηςΜεΛογιστικήRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΜοντέλοΣύνδεσηςΜεΛογιστικήRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΜοντέλοΣύνδεσηςΜεΛογιστικήRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΜοντέλοΣύνδεσηςΜεΛογιστικήRow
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
    Partial Public Class ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνRow
        Inherits Global.System.Data.DataRow

        Private tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων = CType(Me.Table,ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνDataTable)
        End Sub

        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων.ΚωδικόςColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων.ΚωδικόςColumn)
        End Function

        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδων.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνΕξόδωνRow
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
    Partial Public Class ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑRow
        Inherits Global.System.Data.DataRow

        Private tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ As ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ = CType(Me.Table,ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑDataTable)
        End Sub

        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ.ΚωδικόςColumn) = value
            End Set
        End Property

        Public Property Περιγραφη() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ.ΠεριγραφηColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφη' in table 'ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ.ΠεριγραφηColumn) = value
            End Set
        End Property

        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ.ΚωδικόςColumn)
        End Function

        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφηNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ.ΠεριγραφηColumn)
        End Function

        Public Sub SetΠεριγραφηNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑ.ΠεριγραφηColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΚατηγορίαΑιτίαςΕξαίρεσηςΦΠΑRow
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
    Partial Public Class ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνRow
        Inherits Global.System.Data.DataRow

        Private tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων As ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων = CType(Me.Table,ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνDataTable)
        End Sub

        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων.ΚωδικόςColumn) = value
            End Set
        End Property

        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων.ΠεριγραφήColumn) = value
            End Set
        End Property

        Public Property Εσοδο_Εξοδο() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων.Εσοδο_ΕξοδοColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εσοδο_Εξοδο' in table 'ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων.Εσοδο_ΕξοδοColumn) = value
            End Set
        End Property

        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων.ΚωδικόςColumn)
        End Function

        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΕσοδο_ΕξοδοNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων.Εσοδο_ΕξοδοColumn)
        End Function

        Public Sub SetΕσοδο_ΕξοδοNull()
            Me(Me.tableΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδων.Εσοδο_ΕξοδοColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΚωδικόςΚατηγορίαςΧαρακτηρισμούΕσόδωνΕξόδωνRow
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
    Partial Public Class ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων = CType(Me.Table,ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνDataTable)
        End Sub

        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων.idColumn) = value
            End Set
        End Property

        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕΚατηγορίαΛοιπώνΦόρων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων.ΚωδικόςColumn) = value
            End Set
        End Property
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνRow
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
    Public Class ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνRow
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
    Public Class ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουRow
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
    Public Class ΑΑΔΕΚατηγορίαΤελώνRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΑΑΔΕΚατηγορίαΤελώνRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΑΑΔΕΚατηγορίαΤελώνRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΑΑΔΕΚατηγορίαΤελώνRow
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
    Partial Public Class ΚρατήσειςRow

        Public Property ΑΑΔΕΚωδικόςΚρατήσεων() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚρατήσεις.ΑΑΔΕΚωδικόςΚρατήσεωνColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΚωδικόςΚρατήσεων' in table 'Κρατήσεις' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚρατήσεις.ΑΑΔΕΚωδικόςΚρατήσεωνColumn) = value
            End Set
        End Property

        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΚρατήσεις.ΠεριγραφήColumn)
        End Function

        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΚρατήσεις.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΠοσοστόNull() As Boolean
            Return Me.IsNull(Me.tableΚρατήσεις.ΠοσοστόColumn)
        End Function

        Public Sub SetΠοσοστόNull()
            Me(Me.tableΚρατήσεις.ΠοσοστόColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsΑΑΔΕΚωδικόςΚρατήσεωνNull() As Boolean
            Return Me.IsNull(Me.tableΚρατήσεις.ΑΑΔΕΚωδικόςΚρατήσεωνColumn)
        End Function

        Public Sub SetΑΑΔΕΚωδικόςΚρατήσεωνNull()
            Me(Me.tableΚρατήσεις.ΑΑΔΕΚωδικόςΚρατήσεωνColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ΚρατήσειςRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ΚρατήσειςRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ΚρατήσειςRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ΚρατήσειςRow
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
