Option Strict Off
Option Explicit On

Partial Public Class ΑΑΔΕ_πινακεςDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνRow
        Inherits Global.System.Data.DataRow
        
        Private tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων As ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων = CType(Me.Table,ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδωνDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Κωδικός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων.ΚωδικόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Κωδικός' in table 'ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων.ΚωδικόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Περιγραφή() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων.ΠεριγραφήColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Περιγραφή' in table 'ΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων.ΠεριγραφήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚωδικόςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων.ΚωδικόςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚωδικόςNull()
            Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων.ΚωδικόςColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΠεριγραφήNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων.ΠεριγραφήColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΠεριγραφήNull()
            Me(Me.tableΑΑΔΕΚωδικόςΤύπουΧαρακτηρισμούΕσόδων.ΠεριγραφήColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνRow
        Inherits Global.System.Data.DataRow
        
        Private tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων As ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων = CType(Me.Table,ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδωνDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Global.System.Guid
            Get
                Return CType(Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.idColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LastUpdate() As Date
            Get
                Return CType(Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.LastUpdateColumn),Date)
            End Get
            Set
                Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.LastUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδώνΛογιστικήΟμάδαGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΕιδώνΛογιστικήΟμάδαGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδώνΛογιστικήΟμάδαGUID' in table 'ΑΑΔΕΣυνδυασμοίΛογιστικώ"& _ 
                            "νΟμάδων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΕιδώνΛογιστικήΟμάδαGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚατηγορίαΦορολογίαςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΚατηγορίαΦορολογίαςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚατηγορίαΦορολογίαςGUID' in table 'ΑΑΔΕΣυνδυασμοίΛογιστικ"& _ 
                            "ώνΟμάδων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΚατηγορίαΦορολογίαςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜοντέλοΣύνδεσηςΓΛGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΜοντέλοΣύνδεσηςΓΛGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜοντέλοΣύνδεσηςΓΛGUID' in table 'ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμά"& _ 
                            "δων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΜοντέλοΣύνδεσηςΓΛGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΑΔΕκωδικόςΕίδουςΠαραστατικού() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕκωδικόςΕίδουςΠαραστατικούColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕκωδικόςΕίδουςΠαραστατικού' in table 'ΑΑΔΕΣυνδυασμοίΛογι"& _ 
                            "στικώνΟμάδων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕκωδικόςΕίδουςΠαραστατικούColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδων' in table 'ΑΑΔΕΣυνδυασ"& _ 
                            "μοίΛογιστικώνΟμάδων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδωνColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων' in table 'ΑΑΔΕΣυνδυασμοί"& _ 
                            "ΛογιστικώνΟμάδων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδωνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑ' in table 'ΑΑΔΕΣυνδυασμοίΛογι"& _ 
                            "στικώνΟμάδων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΑΔΕΚρατήσεις() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΚρατήσειςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΚρατήσεις' in table 'ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΚρατήσειςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΑΔΕΕπιβαρύνσεις() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΕπιβαρύνσειςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΕπιβαρύνσεις' in table 'ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΕπιβαρύνσειςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΑΔΕΧαρτόσημο() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΧαρτόσημοColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΧαρτόσημο' in table 'ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΧαρτόσημοColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΑΔΕΤέλος() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΤέλοςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΤέλος' in table 'ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΤέλοςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2' in table 'ΑΑΔΕΣυνδυασ"& _ 
                            "μοίΛογιστικώνΟμάδων' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδων2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΑΔΕτύποςΓραμμής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕτύποςΓραμμήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΑΔΕτύποςΓραμμής' in table 'ΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕτύποςΓραμμήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΕιδώνΛογιστικήΟμάδαGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΕιδώνΛογιστικήΟμάδαGUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΕιδώνΛογιστικήΟμάδαGUIDNull()
            Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΕιδώνΛογιστικήΟμάδαGUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΚατηγορίαΦορολογίαςGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΚατηγορίαΦορολογίαςGUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΚατηγορίαΦορολογίαςGUIDNull()
            Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΚατηγορίαΦορολογίαςGUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΜοντέλοΣύνδεσηςΓΛGUIDNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΜοντέλοΣύνδεσηςΓΛGUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΜοντέλοΣύνδεσηςΓΛGUIDNull()
            Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΜοντέλοΣύνδεσηςΓΛGUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑΑΔΕκωδικόςΕίδουςΠαραστατικούNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕκωδικόςΕίδουςΠαραστατικούColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑΑΔΕκωδικόςΕίδουςΠαραστατικούNull()
            Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕκωδικόςΕίδουςΠαραστατικούColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνNull()
            Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΚωδικόςΧαρακτηρισμούΕσόδωνΕξόδωνColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδωνNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδωνColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδωνNull()
            Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΤύποςΧαρακτηρισμόςΕσόδωνΕξόδωνColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑNull()
            Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΚωδικόςΑιτίαςΕξαίρεσηςΦΠΑColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsΑΑΔΕΚρατήσειςNull() As Boolean
            Return Me.IsNull(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΚρατήσειςColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetΑΑΔΕΚρατήσειςNull()
            Me(Me.tableΑΑΔΕΣυνδυασμοίΛογιστικώνΟμάδων.ΑΑΔΕΚρατήσειςColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
