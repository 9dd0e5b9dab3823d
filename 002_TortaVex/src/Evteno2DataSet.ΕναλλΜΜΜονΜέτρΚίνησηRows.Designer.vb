Option Strict Off
Option Explicit On

Partial Public Class Evteno2DataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΕίδηBarCodesRow
        Inherits Global.System.Data.DataRow
        
        Private tableΕίδηBarCodes As ΕίδηBarCodesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetidΕίδουςNull()
            Me(Me.tableΕίδηBarCodes.idΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ΕίδηΚλάσηΦΠΑRow
        Inherits Global.System.Data.DataRow
        
        Private tableΕίδηΚλάσηΦΠΑ As ΕίδηΚλάσηΦΠΑDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕίδηΚλάσηΦΠΑ = CType(Me.Table,ΕίδηΚλάσηΦΠΑDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As System.Guid
            Get
                Return CType(Me(Me.tableΕίδηΚλάσηΦΠΑ.idColumn),System.Guid)
            End Get
            Set
                Me(Me.tableΕίδηΚλάσηΦΠΑ.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚλάσηΦΠΑ.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΕίδηΚλάσηΦΠΑ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚλάσηΦΠΑ.ΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚλάσηΦΠΑ.ΠεριγραφήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΕίδηΚλάσηΦΠΑ.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ΕίδηΕναλλΜΜRow
        Inherits Global.System.Data.DataRow
        
        Private tableΕίδηΕναλλΜΜ As ΕίδηΕναλλΜΜDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕίδηΕναλλΜΜ = CType(Me.Table,ΕίδηΕναλλΜΜDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As System.Guid
            Get
                Return CType(Me(Me.tableΕίδηΕναλλΜΜ.idColumn),System.Guid)
            End Get
            Set
                Me(Me.tableΕίδηΕναλλΜΜ.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property idΜονάδας() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΕναλλΜΜ.idΜονάδαςColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'idΜονάδας' in table 'ΕίδηΕναλλΜΜ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΕναλλΜΜ.idΜονάδαςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑναλογίαΜεΒασική() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΕναλλΜΜ.ΑναλογίαΜεΒασικήColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑναλογίαΜεΒασική' in table 'ΕίδηΕναλλΜΜ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΕναλλΜΜ.ΑναλογίαΜεΒασικήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property idΕίδους() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΕναλλΜΜ.idΕίδουςColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'idΕίδους' in table 'ΕίδηΕναλλΜΜ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΕναλλΜΜ.idΕίδουςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Βασική() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΕναλλΜΜ.ΒασικήColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Βασική' in table 'ΕίδηΕναλλΜΜ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΕναλλΜΜ.ΒασικήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριγραφήΜΜ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΕναλλΜΜ.ΠεριγραφήΜΜColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΜΜ' in table 'ΕίδηΕναλλΜΜ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΕναλλΜΜ.ΠεριγραφήΜΜColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Προτεινόμενη() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΕναλλΜΜ.ΠροτεινόμενηColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Προτεινόμενη' in table 'ΕίδηΕναλλΜΜ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΕναλλΜΜ.ΠροτεινόμενηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsidΜονάδαςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΕναλλΜΜ.idΜονάδαςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetidΜονάδαςNull()
            Me(Me.tableΕίδηΕναλλΜΜ.idΜονάδαςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑναλογίαΜεΒασικήNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΕναλλΜΜ.ΑναλογίαΜεΒασικήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑναλογίαΜεΒασικήNull()
            Me(Me.tableΕίδηΕναλλΜΜ.ΑναλογίαΜεΒασικήColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsidΕίδουςNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΕναλλΜΜ.idΕίδουςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetidΕίδουςNull()
            Me(Me.tableΕίδηΕναλλΜΜ.idΕίδουςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΒασικήNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΕναλλΜΜ.ΒασικήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΒασικήNull()
            Me(Me.tableΕίδηΕναλλΜΜ.ΒασικήColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήΜΜNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΕναλλΜΜ.ΠεριγραφήΜΜColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήΜΜNull()
            Me(Me.tableΕίδηΕναλλΜΜ.ΠεριγραφήΜΜColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠροτεινόμενηNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΕναλλΜΜ.ΠροτεινόμενηColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠροτεινόμενηNull()
            Me(Me.tableΕίδηΕναλλΜΜ.ΠροτεινόμενηColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ΕίδηΜονΜέτρRow
        Inherits Global.System.Data.DataRow
        
        Private tableΕίδηΜονΜέτρ As ΕίδηΜονΜέτρDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕίδηΜονΜέτρ = CType(Me.Table,ΕίδηΜονΜέτρDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As System.Guid
            Get
                Return CType(Me(Me.tableΕίδηΜονΜέτρ.idColumn),System.Guid)
            End Get
            Set
                Me(Me.tableΕίδηΜονΜέτρ.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΜονΜέτρ.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΕίδηΜονΜέτρ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΜονΜέτρ.ΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριγραφήΞενη() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΜονΜέτρ.ΠεριγραφήΞενηColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΞενη' in table 'ΕίδηΜονΜέτρ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΜονΜέτρ.ΠεριγραφήΞενηColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΜονΜέτρ.ΠεριγραφήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΕίδηΜονΜέτρ.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήΞενηNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΜονΜέτρ.ΠεριγραφήΞενηColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήΞενηNull()
            Me(Me.tableΕίδηΜονΜέτρ.ΠεριγραφήΞενηColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΕίδηΚίνησηRow
        Inherits Global.System.Data.DataRow
        
        Private tableΕίδηΚίνηση As ΕίδηΚίνησηDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕίδηΚίνηση = CType(Me.Table,ΕίδηΚίνησηDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠαραστατικούGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΠαραστατικούGUIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραστατικούGUID' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΠαραστατικούGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕίδουςGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΕίδουςGUIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕίδουςGUID' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΕίδουςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚωδικόςΕίδους() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΚωδικόςΕίδουςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςΕίδους' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΚωδικόςΕίδουςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριγραφήΕίδους() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΠεριγραφήΕίδουςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριγραφήΕίδους' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΠεριγραφήΕίδουςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΗμερομηνίαΠαραστατικού() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΗμερομηνίαΠαραστατικούColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΠαραστατικού' in table 'ΕίδηΚίνηση' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΗμερομηνίαΠαραστατικούColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚωδικόςΠαραστατικού() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΚωδικόςΠαραστατικούColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςΠαραστατικού' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΚωδικόςΠαραστατικούColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Παραστατικό() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΠαραστατικόColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Παραστατικό' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΠαραστατικόColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός() As Long
            Get
                Return CType(Me(Me.tableΕίδηΚίνηση.ΑριθμόςColumn),Long)
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΑριθμόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Επωνυμία() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΕπωνυμίαColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Επωνυμία' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΕπωνυμίαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕπιρεάζειΚτήσεις() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΕπιρεάζειΚτήσειςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕπιρεάζειΚτήσεις' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΕπιρεάζειΚτήσειςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Παραλήπτης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚίνηση.ΠαραλήπτηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Παραλήπτης' in table 'ΕίδηΚίνηση' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚίνηση.ΠαραλήπτηςColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
