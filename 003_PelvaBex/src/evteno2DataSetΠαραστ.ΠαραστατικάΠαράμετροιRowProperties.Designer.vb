Option Strict Off
Option Explicit On

Partial Public Class evteno2DataSetΠαραστ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ΠαραστατικάΠαράμετροιRow
        Inherits Global.System.Data.DataRow
        
        Private tableΠαραστατικάΠαράμετροι As ΠαραστατικάΠαράμετροιDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Αντίγραφα() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑντίγραφαColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Αντίγραφα' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑντίγραφαColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΟμάδαΠαραστατικώνGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΟμάδαΠαραστατικώνGUID' in table 'ΠαραστατικάΠαράμετροι' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕπιρεάζειGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕπιρεάζειGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕπιρεάζειGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕπιρεάζειGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣκοπόςΔιακίνησης() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΣκοπόςΔιακίνησηςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣκοπόςΔιακίνησης' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΣκοπόςΔιακίνησηςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητεςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητες' in table 'ΠαραστατικάΠαράμ"& _ 
                            "ετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΦόρμαΕκτύπωσης_Τυπώνει_ΜόνοΠοσότητεςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΔιαγραφήΕνδιάμεσου() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΔιαγραφήΕνδιάμεσουColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΔιαγραφήΕνδιάμεσου' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΔιαγραφήΕνδιάμεσουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Εκκρεμότητα() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕκκρεμότηταColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Εκκρεμότητα' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕκκρεμότηταColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΚωδικόςΑριθμητήΑκυρωτικούGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήΑκυρωτικούGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΚωδικόςΑριθμητήΑκυρωτικούGUID' in table 'ΠαραστατικάΠαράμετρο"& _ 
                            "ι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήΑκυρωτικούGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕκτύπωσηΣεΤαμειακή() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηΣεΤαμειακήColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕκτύπωσηΣεΤαμειακή' in table 'ΠαραστατικάΠαράμετροι' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕκτύπωσηΣεΤαμειακήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠελάτηςΛιανικήςGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠελάτηςΛιανικήςGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠελάτηςΛιανικήςGUID' in table 'ΠαραστατικάΠαράμετροι' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠελάτηςΛιανικήςGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρησημοποιείΤιμήΛιανικής() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρησημοποιείΤιμήΛιανικήςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρησημοποιείΤιμήΛιανικής' in table 'ΠαραστατικάΠαράμετροι' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρησημοποιείΤιμήΛιανικήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑρχείοΤαμειακής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑρχείοΤαμειακήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑρχείοΤαμειακής' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑρχείοΤαμειακήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΦορητόΤερματικόGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΦορητόΤερματικόGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΦορητόΤερματικόGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΦορητόΤερματικόGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕίσπραξηGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕίσπραξηGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕίσπραξηGUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕίσπραξηGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤρόποςΠληρωμήςΓιαΜετρητάGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΜετρητάGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤρόποςΠληρωμήςΓιαΜετρητάGUID' in table 'ΠαραστατικάΠαράμετροι"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΜετρητάGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUID' in table 'ΠαραστατικάΠαρ"& _ 
                            "άμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΤρόποςΠληρωμήςΓιαΕπιΠιστώσειΕίσπραξηGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑΠΧ_GUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑΠΧ_GUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑΠΧ_GUID' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑΠΧ_GUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηΑπόPOS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΑπόPOSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΑπόPOS' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΑπόPOSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Συστήματος() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΣυστήματοςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Συστήματος' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΣυστήματοςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΥπολογισμόςΑπόΤελικήΑξίαΓραμμήςColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΥπολογισμόςΑπόΤελικήΑξίαΓραμμής' in table 'ΠαραστατικάΠαράμετρ"& _ 
                            "οι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΥπολογισμόςΑπόΤελικήΑξίαΓραμμήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΧρήσηΑπόPDAWiFi() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΑπόPDAWiFiColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΧρήσηΑπόPDAWiFi' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΧρήσηΑπόPDAWiFiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΗμερολόγιοΛογιστικής() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΗμερολόγιοΛογιστικήςColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΗμερολόγιοΛογιστικής' in table 'ΠαραστατικάΠαράμετροι' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΗμερολόγιοΛογιστικήςColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΛογαριασμόςΤαμείου() As String
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΛογαριασμόςΤαμείουColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΛογαριασμόςΤαμείου' in table 'ΠαραστατικάΠαράμετροι' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΛογαριασμόςΤαμείουColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΜοντέλοΣύνδεσηςΓΛGUID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΜοντέλοΣύνδεσηςΓΛGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΜοντέλοΣύνδεσηςΓΛGUID' in table 'ΠαραστατικάΠαράμετροι' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΜοντέλοΣύνδεσηςΓΛGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΣύνδεσηΜεΛογιστική() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΣύνδεσηΜεΛογιστικήColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΣύνδεσηΜεΛογιστική' in table 'ΠαραστατικάΠαράμετροι' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΣύνδεσηΜεΛογιστικήColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕνεργοποίησηMarkup() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕνεργοποίησηMarkupColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕνεργοποίησηMarkup' in table 'ΠαραστατικάΠαράμετροι' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕνεργοποίησηMarkupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΑποστολήSN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΑποστολήSNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΑποστολήSN' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΑποστολήSNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΠαραλαβήSN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραλαβήSNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΠαραλαβήSN' in table 'ΠαραστατικάΠαράμετροι' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΠαραλαβήSNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ΕνδοδιακίνησηSN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableΠαραστατικάΠαράμετροι.ΕνδοδιακίνησηSNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ΕνδοδιακίνησηSN' in table 'ΠαραστατικάΠαράμετροι' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableΠαραστατικάΠαράμετροι.ΕνδοδιακίνησηSNColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
