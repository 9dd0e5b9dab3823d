Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΣυναλλασσόμενοιRow
        Inherits Global.System.Data.DataRow
        
        Private tableΣυναλλασσόμενοι As ΣυναλλασσόμενοιDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤρόποςΠληρωμήςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΤρόποςΠληρωμήςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤρόποςΠληρωμήςGUID' in table 'Συναλλασσόμενοι' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΤρόποςΠληρωμήςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠωλητήςID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΠωλητήςIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠωλητήςID' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΠωλητήςIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ποσοστό() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΠοσοστόColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ποσοστό' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΠοσοστόColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΛογαριασμόςΓενΛογΩςΠελάτης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΛογαριασμόςΓενΛογΩςΠελάτηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛογαριασμόςΓενΛογΩςΠελάτης' in table 'Συναλλασσόμενοι'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΛογαριασμόςΓενΛογΩςΠελάτηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΛογαριασμόςΓενΛογΩςΠρομηθευτής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛογαριασμόςΓενΛογΩςΠρομηθευτής' in table 'Συναλλασσόμεν"& _ 
                            "οι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΛογαριασμόςΓενΛογΩςΠρομηθευτήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΗμερομηνίαΜεταβολής() As Date
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΗμερομηνίαΜεταβολήςColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερομηνίαΜεταβολής' in table 'Συναλλασσόμενοι' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΗμερομηνίαΜεταβολήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤιμοκατάλογοςΠωλGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΤιμοκατάλογοςΠωλGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤιμοκατάλογοςΠωλGUID' in table 'Συναλλασσόμενοι' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΤιμοκατάλογοςΠωλGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤιμοκατάλογοςΑγοGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΤιμοκατάλογοςΑγοGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤιμοκατάλογοςΑγοGUID' in table 'Συναλλασσόμενοι' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΤιμοκατάλογοςΑγοGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕξαιρείταιΚΕΠΥΟ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΕξαιρείταιΚΕΠΥΟColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕξαιρείταιΚΕΠΥΟ' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΕξαιρείταιΚΕΠΥΟColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚινητόΤηλ() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΚινητόΤηλColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚινητόΤηλ' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΚινητόΤηλColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ομάδα1() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Ομάδα1Column),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ομάδα1' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Ομάδα1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Νομός() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΝομόςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Νομός' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΝομόςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property email() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.emailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'email' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.emailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕιδικόςΤιμοκατάλογος() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΕιδικόςΤιμοκατάλογοςColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕιδικόςΤιμοκατάλογος' in table 'Συναλλασσόμενοι' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΕιδικόςΤιμοκατάλογοςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΟριοΠίστωσης() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΟριοΠίστωσηςColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΟριοΠίστωσης' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΟριοΠίστωσηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕλεγχοςΠλαφόν() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΕλεγχοςΠλαφόνColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕλεγχοςΠλαφόν' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΕλεγχοςΠλαφόνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣτοιχείαΤραπεζών() As String
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.ΣτοιχείαΤραπεζώνColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣτοιχείαΤραπεζών' in table 'Συναλλασσόμενοι' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.ΣτοιχείαΤραπεζώνColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αριθμός1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableΣυναλλασσόμενοι.Αριθμός1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αριθμός1' in table 'Συναλλασσόμενοι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΣυναλλασσόμενοι.Αριθμός1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
