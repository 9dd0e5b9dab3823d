Option Strict Off
Option Explicit On

Partial Public Class ΑΑΔΕ_πινακεςDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΤρόποιΠληρωμήςRow
        Inherits Global.System.Data.DataRow
        
        Private tableΤρόποιΠληρωμής As ΤρόποιΠληρωμήςDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΑΔΕκωδικόςΤρόπουΠληρωμής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΤρόποιΠληρωμής.ΑΑΔΕκωδικόςΤρόπουΠληρωμήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕκωδικόςΤρόπουΠληρωμής' in table 'ΤρόποιΠληρωμής' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableΤρόποιΠληρωμής.ΑΑΔΕκωδικόςΤρόπουΠληρωμήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΤρόποιΠληρωμής.ΠεριγραφήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΤρόποιΠληρωμής.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑΑΔΕκωδικόςΤρόπουΠληρωμήςNull() As Boolean
            Return Me.IsNull(Me.tableΤρόποιΠληρωμής.ΑΑΔΕκωδικόςΤρόπουΠληρωμήςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑΑΔΕκωδικόςΤρόπουΠληρωμήςNull()
            Me(Me.tableΤρόποιΠληρωμής.ΑΑΔΕκωδικόςΤρόπουΠληρωμήςColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ΑΑΔΕΤρόποιΠληρωμήςRow
        Inherits Global.System.Data.DataRow
        
        Private tableΑΑΔΕΤρόποιΠληρωμής As ΑΑΔΕΤρόποιΠληρωμήςDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΤρόποιΠληρωμής = CType(Me.Table,ΑΑΔΕΤρόποιΠληρωμήςDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΤρόποιΠληρωμής.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕΤρόποιΠληρωμής' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΤρόποιΠληρωμής.ΚωδικόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΤρόποιΠληρωμής.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΑΑΔΕΤρόποιΠληρωμής' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΤρόποιΠληρωμής.ΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΤρόποιΠληρωμής.ΚωδικόςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕΤρόποιΠληρωμής.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΤρόποιΠληρωμής.ΠεριγραφήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΑΑΔΕΤρόποιΠληρωμής.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ΕίδηΚατΦΠΑRow
        Inherits Global.System.Data.DataRow
        
        Private tableΕίδηΚατΦΠΑ As ΕίδηΚατΦΠΑDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΕίδηΚατΦΠΑ = CType(Me.Table,ΕίδηΚατΦΠΑDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As System.Guid
            Get
                Return CType(Me(Me.tableΕίδηΚατΦΠΑ.idColumn),System.Guid)
            End Get
            Set
                Me(Me.tableΕίδηΚατΦΠΑ.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣυναλΚατΦΠΑ() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚατΦΠΑ.ΣυναλΚατΦΠΑColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣυναλΚατΦΠΑ' in table 'ΕίδηΚατΦΠΑ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚατΦΠΑ.ΣυναλΚατΦΠΑColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ποσοστό() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚατΦΠΑ.ΠοσοστόColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ποσοστό' in table 'ΕίδηΚατΦΠΑ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚατΦΠΑ.ΠοσοστόColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕίδηΚλάσηΦΠΑ() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚατΦΠΑ.ΕίδηΚλάσηΦΠΑColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕίδηΚλάσηΦΠΑ' in table 'ΕίδηΚατΦΠΑ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚατΦΠΑ.ΕίδηΚλάσηΦΠΑColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΑΔΕΚατηγορίαΦΠΑ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚατΦΠΑ.ΑΑΔΕΚατηγορίαΦΠΑColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΚατηγορίαΦΠΑ' in table 'ΕίδηΚατΦΠΑ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚατΦΠΑ.ΑΑΔΕΚατηγορίαΦΠΑColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΣυναλΚατΦΠΑNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚατΦΠΑ.ΣυναλΚατΦΠΑColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΣυναλΚατΦΠΑNull()
            Me(Me.tableΕίδηΚατΦΠΑ.ΣυναλΚατΦΠΑColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠοσοστόNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚατΦΠΑ.ΠοσοστόColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠοσοστόNull()
            Me(Me.tableΕίδηΚατΦΠΑ.ΠοσοστόColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΕίδηΚλάσηΦΠΑNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚατΦΠΑ.ΕίδηΚλάσηΦΠΑColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΕίδηΚλάσηΦΠΑNull()
            Me(Me.tableΕίδηΚατΦΠΑ.ΕίδηΚλάσηΦΠΑColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑΑΔΕΚατηγορίαΦΠΑNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚατΦΠΑ.ΑΑΔΕΚατηγορίαΦΠΑColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑΑΔΕΚατηγορίαΦΠΑNull()
            Me(Me.tableΕίδηΚατΦΠΑ.ΑΑΔΕΚατηγορίαΦΠΑColumn) = Global.System.Convert.DBNull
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
        Public Property ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΕίδηΚλάσηΦΠΑ.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ' in table 'ΕίδηΚλάσηΦΠΑ' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΕίδηΚλάσηΦΠΑ.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑColumn) = value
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑNull() As Boolean
            Return Me.IsNull(Me.tableΕίδηΚλάσηΦΠΑ.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑNull()
            Me(Me.tableΕίδηΚλάσηΦΠΑ.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ΣυναλΚατΦΠΑRow
        Inherits Global.System.Data.DataRow
        
        Private tableΣυναλΚατΦΠΑ As ΣυναλΚατΦΠΑDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΣυναλΚατΦΠΑ = CType(Me.Table,ΣυναλΚατΦΠΑDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As System.Guid
            Get
                Return CType(Me(Me.tableΣυναλΚατΦΠΑ.idColumn),System.Guid)
            End Get
            Set
                Me(Me.tableΣυναλΚατΦΠΑ.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΣυναλΚατΦΠΑ.ΠεριγραφήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΣυναλΚατΦΠΑ.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ΑΑΔΕΚατηγορίαΦΠΑRow
        Inherits Global.System.Data.DataRow
        
        Private tableΑΑΔΕΚατηγορίαΦΠΑ As ΑΑΔΕΚατηγορίαΦΠΑDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΚατηγορίαΦΠΑ = CType(Me.Table,ΑΑΔΕΚατηγορίαΦΠΑDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΦΠΑ.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕΚατηγορίαΦΠΑ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΦΠΑ.ΚωδικόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριπτώσειςΠοσοστούΦΠΑ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΦΠΑ.ΠεριπτώσειςΠοσοστούΦΠΑColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριπτώσειςΠοσοστούΦΠΑ' in table 'ΑΑΔΕΚατηγορίαΦΠΑ' is DBNull."& _ 
                            "",  e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΦΠΑ.ΠεριπτώσειςΠοσοστούΦΠΑColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠοσοστόΦΠΑ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΦΠΑ.ΠοσοστόΦΠΑColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠοσοστόΦΠΑ' in table 'ΑΑΔΕΚατηγορίαΦΠΑ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΦΠΑ.ΠοσοστόΦΠΑColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΦΠΑ.ΚωδικόςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΦΠΑ.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριπτώσειςΠοσοστούΦΠΑNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΦΠΑ.ΠεριπτώσειςΠοσοστούΦΠΑColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριπτώσειςΠοσοστούΦΠΑNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΦΠΑ.ΠεριπτώσειςΠοσοστούΦΠΑColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠοσοστόΦΠΑNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΦΠΑ.ΠοσοστόΦΠΑColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠοσοστόΦΠΑNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΦΠΑ.ΠοσοστόΦΠΑColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
