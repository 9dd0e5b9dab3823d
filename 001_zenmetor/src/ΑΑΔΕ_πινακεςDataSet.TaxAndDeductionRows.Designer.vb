Option Strict Off
Option Explicit On

Partial Public Class ΑΑΔΕ_πινακεςDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνRow
        Inherits Global.System.Data.DataRow
        
        Private tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων As ΑΑΔΕΚατηγορίαΛοιπώνΦόρωνDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριπτώσειςΛοιπώνΦόρων() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων.ΠεριπτώσειςΛοιπώνΦόρωνColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριπτώσειςΛοιπώνΦόρων' in table 'ΑΑΔΕΚατηγορίαΛοιπώνΦόρων' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων.ΠεριπτώσειςΛοιπώνΦόρωνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠοσοστόΛοιπώνΦόρων() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων.ΠοσοστόΛοιπώνΦόρωνColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠοσοστόΛοιπώνΦόρων' in table 'ΑΑΔΕΚατηγορίαΛοιπώνΦόρων' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων.ΠοσοστόΛοιπώνΦόρωνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων.ΚωδικόςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριπτώσειςΛοιπώνΦόρωνNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων.ΠεριπτώσειςΛοιπώνΦόρωνColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριπτώσειςΛοιπώνΦόρωνNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων.ΠεριπτώσειςΛοιπώνΦόρωνColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠοσοστόΛοιπώνΦόρωνNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων.ΠοσοστόΛοιπώνΦόρωνColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠοσοστόΛοιπώνΦόρωνNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΛοιπώνΦόρων.ΠοσοστόΛοιπώνΦόρωνColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνRow
        Inherits Global.System.Data.DataRow
        
        Private tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων As ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων = CType(Me.Table,ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρωνDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων.ΚωδικόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριπτώσειςΠοσοστούΠαρακράτησηςΦόρου() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων.ΠεριπτώσειςΠοσοστούΠαρακράτησηςΦόρουColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριπτώσειςΠοσοστούΠαρακράτησηςΦόρου' in table 'ΑΑΔΕΚατηγορίαΠα"& _ 
                            "ρακρατούμενωνΦόρων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων.ΠεριπτώσειςΠοσοστούΠαρακράτησηςΦόρουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠοσοστόΠαρακράτησηςΦόρου() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων.ΠοσοστόΠαρακράτησηςΦόρουColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠοσοστόΠαρακράτησηςΦόρου' in table 'ΑΑΔΕΚατηγορίαΠαρακρατούμ"& _ 
                            "ενωνΦόρων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων.ΠοσοστόΠαρακράτησηςΦόρουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων.ΚωδικόςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριπτώσειςΠοσοστούΠαρακράτησηςΦόρουNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων.ΠεριπτώσειςΠοσοστούΠαρακράτησηςΦόρουColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριπτώσειςΠοσοστούΠαρακράτησηςΦόρουNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων.ΠεριπτώσειςΠοσοστούΠαρακράτησηςΦόρουColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠοσοστόΠαρακράτησηςΦόρουNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων.ΠοσοστόΠαρακράτησηςΦόρουColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠοσοστόΠαρακράτησηςΦόρουNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΠαρακρατούμενωνΦόρων.ΠοσοστόΠαρακράτησηςΦόρουColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουRow
        Inherits Global.System.Data.DataRow
        
        Private tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου As ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου = CType(Me.Table,ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμουDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου.ΚωδικόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριπτώσειςΠοσοστώνΧαρτοσήμων() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου.ΠεριπτώσειςΠοσοστώνΧαρτοσήμωνColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριπτώσειςΠοσοστώνΧαρτοσήμων' in table 'ΑΑΔΕΚατηγορίαΣυντε"& _ 
                            "λεστήΧαρτοσήμου' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου.ΠεριπτώσειςΠοσοστώνΧαρτοσήμωνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠοσοστόΧαρτ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου.ΠοσοστόΧαρτColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠοσοστόΧαρτ' in table 'ΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου.ΠοσοστόΧαρτColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου.ΚωδικόςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριπτώσειςΠοσοστώνΧαρτοσήμωνNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου.ΠεριπτώσειςΠοσοστώνΧαρτοσήμωνColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριπτώσειςΠοσοστώνΧαρτοσήμωνNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου.ΠεριπτώσειςΠοσοστώνΧαρτοσήμωνColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠοσοστόΧαρτNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου.ΠοσοστόΧαρτColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠοσοστόΧαρτNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΣυντελεστήΧαρτοσήμου.ΠοσοστόΧαρτColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ΑΑΔΕΚατηγορίαΤελώνRow
        Inherits Global.System.Data.DataRow
        
        Private tableΑΑΔΕΚατηγορίαΤελών As ΑΑΔΕΚατηγορίαΤελώνDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΚατηγορίαΤελών = CType(Me.Table,ΑΑΔΕΚατηγορίαΤελώνDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΤελών.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΤελών.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΤελών.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕΚατηγορίαΤελών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΤελών.ΚωδικόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠεριπτώσειςΠοσοστώνΤελών() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΤελών.ΠεριπτώσειςΠοσοστώνΤελώνColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠεριπτώσειςΠοσοστώνΤελών' in table 'ΑΑΔΕΚατηγορίαΤελών' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΤελών.ΠεριπτώσειςΠοσοστώνΤελώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠοσοστόΤελών() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚατηγορίαΤελών.ΠοσοστόΤελώνColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠοσοστόΤελών' in table 'ΑΑΔΕΚατηγορίαΤελών' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚατηγορίαΤελών.ΠοσοστόΤελώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΤελών.ΚωδικόςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΤελών.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριπτώσειςΠοσοστώνΤελώνNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΤελών.ΠεριπτώσειςΠοσοστώνΤελώνColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριπτώσειςΠοσοστώνΤελώνNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΤελών.ΠεριπτώσειςΠοσοστώνΤελώνColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠοσοστόΤελώνNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚατηγορίαΤελών.ΠοσοστόΤελώνColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠοσοστόΤελώνNull()
            Me(Me.tableΑΑΔΕΚατηγορίαΤελών.ΠοσοστόΤελώνColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΚρατήσειςRow
        Inherits Global.System.Data.DataRow
        
        Private tableΚρατήσεις As ΚρατήσειςDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΚρατήσεις = CType(Me.Table,ΚρατήσειςDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΚρατήσεις.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΚρατήσεις.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΚρατήσεις.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'Κρατήσεις' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚρατήσεις.ΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ποσοστό() As Single
            Get
                Try 
                    Return CType(Me(Me.tableΚρατήσεις.ΠοσοστόColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ποσοστό' in table 'Κρατήσεις' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΚρατήσεις.ΠοσοστόColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
